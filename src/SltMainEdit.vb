' Shows a form sized GAM_W by GAM_H at the screen's top left, with a frame (PicBack) holding three
' reel picture boxes, and lets the user move or resize that frame by dragging on PIC1. Load wires
' the controls, runs the settings readers and bitmap checks, then calls GAMEN_SET_MAIN,
' GamenSet_BOX and ImgSetInit in that order, each using values the one before sets. While no
' button is held, PIC1_MouseMove asks CSSet which corner (1 to 4) or the interior (5) the cursor
' is over and keeps that code in SZFLG. MouseDown starts a drag only when SZFLG is at least 1,
' Paint draws the preview from wakuRect, and MouseUp applies the same case to x1, y1, w1 and h1
' and moves PicBack. These fields, SZFLG, isMouseDown and wkx1 to wky2 are the state the mouse
' handlers share.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.PowerPacks

Public Class SltMainEdit
    ' グラフィックスパスを格納するリスト
    Dim paths As New List(Of System.Drawing.Drawing2D.GraphicsPath)
    ' スタート座標を記録する
    Dim msStartP As Point
    ' ドラッグ開始時のマウス座標
    Dim mouseDownPosition As System.Drawing.Point
    'ドラッグ中のマウス座標
    Dim mouseDragPosition As System.Drawing.Point
    'マウスのボタンが押されているかどうかの値(ドラッグ中か否か)
    Dim isMouseDown As Boolean
    ' 選択オブジェクトを表す枠を描画するペン
    Dim selectPen As Pen
    ''' <summary>
    ''' Red solid pen made in Shown; Paint draws the drag preview rectangle with it.
    ''' </summary>
    Dim DrPen As Pen
    Dim MainPen As Pen
    '枠の描画矩形
    Dim x1 As Integer, y1 As Integer, w1 As Integer, h1 As Integer
    ''' <summary>
    ''' Hit code from CSSet: 0 outside, 1 to 4 for the upper-left, upper-right, lower-left and
    ''' lower-right corners, 5 for the interior. It is not recomputed while a drag is under way.
    ''' </summary>
    Dim SZFLG As Integer
    Dim wakuPosition As Point
    Dim MoveFlg As Boolean
    Dim SizeFLg As Boolean
    ''' <summary>
    ''' The reels Drmg0 to Drmg2, found by name in Load; index 0 sits at Left 0, 1 at DRM_W and 2 at
    ''' 2 * DRM_W.
    ''' </summary>
    Private DRMG(2) As PictureBox
    Private TyuNum As Long
    Private REACH_STP As Boolean
    Private SD1 As Integer
    Private SD2 As Integer
    Private SD3 As Integer
    Private SX1 As Integer
    Private SX2 As Integer
    Private SX3 As Integer
    Private SDnum As Integer
    Private SDD1 As Integer
    Private SDD2 As Integer
    Private SDD3 As Integer
    Private WaitDM As Double
    Private NTop1 As Long
    Private NTop2 As Long
    Private NTop3 As Long
    Private NTopAdd1 As Single
    Private NTopAdd2 As Single
    Private NTopAdd3 As Single
    Private HeGK As Long
    Private HeSig As Single
    Private NextDrmMovCnt As Integer
    Private TopSH As Integer
    Private TopINC As Single
    Private TopDEC As Single
    ''' <summary>
    ''' Vdat holds reel Top offsets for stops 1 to Drm_suu, filled in GamenSet_BOX and read by
    ''' ImgSetInit; both arrays stop at index 16, so Drm_suu must not exceed 16.
    ''' </summary>
    Private Vdat(0 To 16) As Long
    Private Hdat(0 To 16) As Long
    Private DrmActLevel As Integer
    Private StopPT As Integer
    Private RealSD As Integer
    Private DummySD As Integer
    Private FcEnd As Boolean
    Private PreSD1 As Integer
    Private PreSD2 As Integer
    Private PreSD3 As Integer
    Private HonEnd As Boolean
    Private WakuCnt As Integer
    Private WakuFLG As Integer
    Private SndWait As Integer
    Private DrmForw As Integer
    ''' <summary>
    ''' Outline drawn by PIC1_Paint: wkx1 and wky1 are its corner, wkx2 and wky2 its width and
    ''' height, each widened by WakuW around PicBack.
    ''' </summary>
    Private wkx1 As Single
    Private wkx2 As Single
    Private wky1 As Single
    Private wky2 As Single
    Private PtFlg As Int16
    Private Const PI3 As Double = 3.141592
    ''' <summary>
    ''' With MsAreLmt set, every activation clips the cursor to a band near the bottom. For GAM_W
    ''' 1000 and GAM_H 800 the band is Rectangle(50, 720, 900, 40).
    ''' </summary>
    Private Sub SltMainEdit_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If MsAreLmt = False Then Exit Sub
        Dim L As Long
        Dim T As Long
        Dim W As Long
        Dim H As Long
        L = CLng(GAM_W / 20)
        T = CLng(9 * GAM_H / 10)
        W = CLng(9 * GAM_W / 10)
        H = CLng(0.5 * GAM_H / 10)
        Dim rect As New Rectangle(L, T, W, H)
        'マウスカーソルの移動できる範囲を制限する
        System.Windows.Forms.Cursor.Clip = rect
    End Sub
    ''' <summary>
    ''' An empty rectangle given to Cursor.Clip removes the limit set in Activated.
    ''' </summary>
    Private Sub SltMainEdit_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Dim rect As Rectangle = New Rectangle(0, 0, 0, 0)
        'マウスカーソルの移動できる範囲の制限を解除する
        System.Windows.Forms.Cursor.Clip = rect
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Clears each reel image and refreshes the box so it repaints with no image before the form
    ''' goes away.
    ''' </summary>
    Private Sub SltMainEdit_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        DRMG(0).Image = Nothing
        DRMG(1).Image = Nothing
        DRMG(2).Image = Nothing
        DRMG(0).Refresh()
        DRMG(1).Refresh()
        DRMG(2).Refresh()
    End Sub
    ''' <summary>
    ''' Walks the control tree depth first and hooks AllControl_MouseDown onto every descendant of
    ''' ctrl but not ctrl itself, each control after its own children. A second call would add the
    ''' handler again.
    ''' </summary>
    Private Sub SetAll_MouseDown(ByVal ctrl As Control)
        Dim ch As Control
        '子コントロールがある時は、再帰処理する
        If ctrl.HasChildren Then
            For Each ch In ctrl.Controls
                SetAll_MouseDown(ch)
                AddHandler ch.MouseDown, AddressOf AllControl_MouseDown
            Next ch
        End If
    End Sub

    ''' <summary>
    ''' Only the reels and LB1 go on to the break, and only under a debugger. Any other control
    ''' returns at once.
    ''' </summary>
    Public Sub AllControl_MouseDown(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.MouseEventArgs)
        Select Case CType(sender, Control).Name
            Case "Drmg0", "Drmg1", "Drmg2"
            Case "LB1"
            Case Else
                Exit Sub
        End Select
        If Debugger.IsAttached Then Debugger.Break()
    End Sub
    Private Sub Data_Init()

    End Sub
    Private Sub DRMG_MouseClick(sender As Object, e As MouseEventArgs)
        Dim Index As Integer
        Index = CtrlArr.GetIndex(sender, DRMG)
    End Sub
    ''' <summary>
    ''' Sizes the form and PIC1 to the screen values, then PicBack to three reels wide plus one
    ''' pixel and one and a half reels tall; DRM_W and DRM_H of 200 give 601 by 300.
    ''' </summary>
    Private Sub GAMEN_SET_MAIN()
        GamenHWChek()
        Me.Height = GAM_H
        Me.Width = GAM_W
        Me.Top = 0
        Me.Left = 0
        PIC1.Left = 0
        PIC1.Top = 0
        PIC1.Width = GAM_W
        PIC1.Height = GAM_H
        'ドラム枠
        '----------------------------------------------------------------
        Dim ZAHY As Single
        Dim XHAN As Integer
        Dim YHAN As Integer
        Dim SaA As Double
        SaA = GAM_H / GAM_W
        '①ﾄﾞﾗﾑ枠とドラムサイズを設定してから配置する場合
        PicBack.Width = 3 * DRM_W + 1
        PicBack.Height = DRM_H + (DRM_H / 2)
        YHAN = CSng((GAM_H - PicBack.Height) / 2)
        If DrmPlaceA = False Then
            PicBack.Top = DrmPlaceX
            PicBack.Left = DrmPlaceY
        Else
            ' Centred placement: for GAM_H 800 and a 300-high frame Top is 250; for GAM_W 1000 and
            ' DRM_W 200 Left is (1000 - 600) / 2 = 200.
            PicBack.Top = YHAN
            PicBack.Left = (GAM_W - (3 * DRM_W)) / 2
        End If
        'ﾄﾞﾗﾑその他パーツの大きさを合わせる
        If SaA < 0.7 Then
            '横長 398*3
            ZAHY = 7 * (GAM_H / 10) / 10
            XHAN = CInt(Int(SaA / 0.75 * (30 * GAM_W / 32) / 3))
        Else
            XHAN = CInt(Int(30 * GAM_W / 32 / 3))
        End If
        If 0.7 <= SaA And SaA < 0.775 Then ZAHY = 7 * (GAM_H / 9) / 10
        If 0.775 <= SaA Then ZAHY = 7 * (GAM_H / 8) / 10
        YHAN = CInt((GAM_H - (XHAN + (XHAN / 2))) / 2)

        'ﾄﾞﾗﾑ枠表示位置の微調整
        If DrmPlaceA = False Then
            PicBack.Left = DrmPlaceX
            PicBack.Top = DrmPlaceY
        End If
        ' WakuW is rounded down to an even number so half of it is a whole pixel offset; 5 becomes
        ' 4 with WSA 2.
        Dim WSA As Int32
        WSA = CInt(Int(WakuW / 2))
        WakuW = 2 * WSA


        ' With PicBack at (200, 250), 601 by 300, and WakuW 4, the outline is at (198, 248), 605
        ' by 304, so the inner edge of the 4-pixel pen meets PicBack's edge.
        wkx1 = PicBack.Left - WSA
        wky1 = PicBack.Top - WSA
        wkx2 = PicBack.Width + WakuW
        wky2 = PicBack.Height + WakuW

        Me.BackColor = ColorTranslator.FromWin32(抽選背景色)
        ' With TrsFlg the background colour is also the transparency key, so areas painted in it
        ' show what lies behind the form.
        If TrsFlg = True Then Me.TransparencyKey = ColorTranslator.FromWin32(抽選背景色)
        If BackGamUse = True Then
            PIC1.SizeMode = PictureBoxSizeMode.CenterImage
            ' Backslashes in the path become forward slashes before loading, and the loaded image
            ' is copied into a new Bitmap shown centred.
            PIC1.Image = New Bitmap(Image.FromFile(BackGamFNM.Replace("\", "/")))
        End If

    End Sub

    ''' <summary>
    ''' Each reel box is one symbol wide and Drm_suu + 2 symbols tall, stretched background. With
    ''' DrmUse3 each reel reads its own strip file; otherwise all three decode drmwork.bmp.
    ''' </summary>
    Private Sub GamenSet_BOX()
        Dim NumA As Int16
        Dim NumB As Int16
        Dim NumC As Int16
        Dim fs As System.IO.FileStream
        For NumA = 0 To 2
            With DRMG(NumA)
                .Height = DRM_H * (Drm_suu + 2)
                .Width = DRM_W
                .BackgroundImageLayout = ImageLayout.Stretch
            End With
        Next
        If DrmUse3 = True Then
            fs = New System.IO.FileStream(My.Application.Info.DirectoryPath & "\drmwork.bmp", IO.FileMode.Open)
            DRMG(0).Image = Image.FromStream(fs)
            fs.Close()
            fs = New System.IO.FileStream(My.Application.Info.DirectoryPath & "\drmwork2.bmp", IO.FileMode.Open)
            DRMG(1).Image = Image.FromStream(fs)
            fs.Close()
            fs = New System.IO.FileStream(My.Application.Info.DirectoryPath & "\drmwork3.bmp", IO.FileMode.Open)
            DRMG(2).Image = Image.FromStream(fs)
            fs.Close()
        Else
            fs = New System.IO.FileStream(My.Application.Info.DirectoryPath & "\drmwork.bmp", IO.FileMode.Open)
            DRMG(0).Image = Image.FromStream(fs)
            ' Each decode reads the strip again from its start.
            fs.Position = 0
            DRMG(1).Image = Image.FromStream(fs)
            fs.Position = 0
            DRMG(2).Image = Image.FromStream(fs)
            fs.Close()
        End If
        DRMG(0).Top = 0
        DRMG(1).Top = 0
        DRMG(2).Top = 0
        DRMG(0).Left = 0
        DRMG(1).Left = DRM_W
        DRMG(2).Left = 2 * DRM_W
        DRMG(0).Width = DRM_W
        DRMG(1).Width = DRM_W
        DRMG(2).Width = DRM_W
        '=== 加速ドラムの初期表示位置計算
        HeGK = DRM_H * Drm_suu
        HeSig = DRM_H
        TopINC = Int(HeSig / 200)
        TopDEC = Int(HeSig / 500)
        If TopINC = 0 Then TopINC = 1
        If TopDEC = 0 Then TopDEC = 1
        ' Vdat(n) for n from 2 to Drm_suu is -DRM_H * (n - 1) + DRM_H / 4, and Vdat(1) is one full
        ' strip up. With DRM_H 200 and Drm_suu 8, Vdat(2) is -150, Vdat(8) is -1350 and Vdat(1) is
        ' -1550.
        For NumB = 1 To Drm_suu - 1
            Vdat(NumB + 1) = -DRM_H * NumB + (DRM_H / 4)
        Next

        Vdat(1) = -DRM_H * Drm_suu + (DRM_H / 4)
        For NumC = 1 To Drm_suu
            ' Hdat(n) is -DRM_H * (n - 1): 0, -200, -400 and so on for DRM_H 200.
            Hdat(NumC) = -DRM_H * (NumC - 1)
        Next

    End Sub
    ''' <summary>
    ''' 各レーンにランダムに画像を設定する
    ''' </summary>
    Private Sub ImgSetInit()
        Dim Num1 As Integer
        Dim Num2 As Integer
        Dim Num3 As Integer
        On Error GoTo ER_RTN
        Randomize()
        ' Rnd lies in [0, 1), so each pick is 1 to Drm_suu; with Drm_suu 8 and Rnd 0.5, Int(4) + 1
        ' gives stop 5.
        Num1 = CInt(Int(Drm_suu * Rnd()) + 1)
        Num2 = CInt(Int(Drm_suu * Rnd()) + 1)
        Num3 = CInt(Int(Drm_suu * Rnd()) + 1)
        NTop1 = Vdat(Num1)
        NTop2 = Vdat(Num2)
        NTop3 = Vdat(Num3)
        DRMG(0).Left = 0
        DRMG(1).Left = DRM_W
        DRMG(2).Left = 2 * DRM_W
        DRMG(0).Top = CInt(NTop1)
        DRMG(1).Top = CInt(NTop2)
        DRMG(2).Top = CInt(NTop3)
        ' Leaves before the error block so a normal run never reaches ER_RTN.
        Return
ER_RTN:
        Dim RC&
        RC& = MsgBox("ドラムデータ異常です。" & vbCrLf & "ドラムデータを再登録してください。", vbCritical + vbExclamation, MAIN_TITLE)
        End
    End Sub
    Private Sub SltMainEdit_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub SltMainEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' KeyPreview lets the form's KeyDown see Escape even when a child control has focus.
        Me.KeyPreview = True
        PtFlg = 0
        SetAll_MouseDown(Me)
        Me.DoubleBuffered = True ' <-----ちらつき防止
        Dim Bf&
        Dim DrmCtrlName As String
        Dim Num As Int32
        Dim DrmSiz As Long
        Bf& = ShowCursor(-1) 'マウスカーソル表示 0:非表示 -1:表示
        Bf& = ShowCursor(0)  'マウスカーソル非表示 0:非表示 -1:表示
        Try
            'リールコントロール配列化
            For Num = 0 To 2
                DrmCtrlName = "Drmg" & CStr(Num)
                DRMG(Num) = Me.Controls(DrmCtrlName)
            Next
            For Num = 0 To 2
                AddHandler DRMG(Num).MouseClick, _
                    New MouseEventHandler(AddressOf Me.DRMG_MouseClick)
            Next
            ' After reparenting, reel positions are relative to PicBack and PicBack's to PIC1, the
            ' space PIC1's mouse handlers and PicBack.SetBounds use.
            Drmg0.Parent = PicBack
            Drmg1.Parent = PicBack
            Drmg2.Parent = PicBack
            PicBack.Parent = PIC1
            ' The frame and the reels cover the frame body, so their mouse events go on to PIC1's
            ' handlers, in PIC1's coordinates.
            For Each ctl As Control In New Control() {PicBack, Drmg0, Drmg1, Drmg2}
                AddHandler ctl.MouseMove, Sub(s As Object, ev As MouseEventArgs) PIC1_MouseMove(PIC1, ToPic1(s, ev))
                AddHandler ctl.MouseDown, Sub(s As Object, ev As MouseEventArgs) PIC1_MouseDown(PIC1, ToPic1(s, ev))
                AddHandler ctl.MouseUp, Sub(s As Object, ev As MouseEventArgs) PIC1_MouseUp(PIC1, ToPic1(s, ev))
            Next
            ' FcEnd records a failed bitmap check; this method still goes on to the setup calls
            ' below.
            FcEnd = False
            HonEnd = False
            MltGoSuu = 1
            Call Data_Init()
            ' These calls run before the sizing code, which reads DrmSizeA, DrmSizeValue, TopHyo,
            ' DrmUse3 and the placement globals.
            KanriRead()
            KanRead1()
            KanRead2()
            KanRead3()
            KanRead4()
            KanRead5()
            KanRead6()
            KanRead7()
            KanRead8()
            KanRead9()
            KanReadA()
            KanReadB()
            KanReadD()
            KanReadF()
            KanReadG()
            KanReadH()
            ' When DrmSizeA is False the reels are square, DrmSizeValue on each side.
            If DrmSizeA = False Then
                DRM_W = DrmSizeValue
                DRM_H = DrmSizeValue
            End If
            If TopHyo = True Then Me.TopMost = True
            '=== ドラム汎用化
            DrmSiz = FileLen(My.Application.Info.DirectoryPath & "\drmwork.bmp")
            If DrmUse3 = True Then
                If Dir$(My.Application.Info.DirectoryPath & "\drmwork2.bmp") <> "drmwork2.bmp" Then
                    Bf& = MsgBox("ドラム中の画像がセットされていません！", vbCritical)
                    FcEnd = True
                End If
                If Dir$(My.Application.Info.DirectoryPath & "\drmwork3.bmp") <> "drmwork3.bmp" Then
                    Bf& = MsgBox("ドラム右の画像がセットされていません！", vbCritical)
                    FcEnd = True
                End If
                If DrmSiz <> FileLen(My.Application.Info.DirectoryPath & "\drmwork2.bmp") Then
                    Bf& = MsgBox("ドラム中の画像が不正です！", vbCritical)
                    FcEnd = True
                End If
                If DrmSiz <> FileLen(My.Application.Info.DirectoryPath & "\drmwork3.bmp") Then
                    Bf& = MsgBox("ドラム右の画像が不正です！", vbCritical)
                    FcEnd = True
                End If
            End If
            GAMEN_SET_MAIN()
            GamenSet_BOX()
            ImgSetInit()
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "LOAD ERR")
        End Try
    End Sub
    ''' <summary>
    ''' Picks a quadrant by comparing the point with the rectangle's centre and returns that
    ''' quadrant's number only if the point lies within Sb5 of its corner on both axes, setting a
    ''' resize cursor; otherwise the arrow and 0. A point more than Sb5 inside every edge returns 5.
    ''' For rectangle (100, 100, 600, 300) and Sb5 5: (103, 98) gives 1, (400, 250) gives 5, (400,
    ''' 102) gives 0.
    ''' </summary>
    Private Function CSSet(X5 As Int32, Y5 As Int32, XB5 As Int32, YB5 As Int32, Sb5 As Int32, W5 As Integer, H5 As Integer) As Integer
        Dim XSUB As Boolean
        Dim YSUB As Boolean
        Dim XYFG As Integer
        Dim Judge As Integer


        Dim KX1 As Integer
        Dim KY1 As Integer
        Dim KX2 As Integer
        Dim KY2 As Integer
        Dim RX1 As Integer
        Dim RY1 As Integer
        Dim RX2 As Integer
        Dim RY2 As Integer


        If X5 < (XB5 + (W5 / 2)) Then
            XSUB = True
        Else
            XSUB = False
        End If
        If Y5 < (YB5 + (H5 / 2)) Then
            YSUB = True
        Else
            YSUB = False
        End If

        XYFG = 0
        If XSUB = True And YSUB = True Then XYFG = 1 '左上面
        If XSUB = False And YSUB = True Then XYFG = 2 '右上面
        If XSUB = True And YSUB = False Then XYFG = 3 '左下面
        If XSUB = False And YSUB = False Then XYFG = 4 '右下面

        KX1 = Math.Abs(XB5 - X5)
        KY1 = Math.Abs(YB5 - Y5)
        KX2 = Math.Abs(XB5 + W5 - X5)
        RY1 = KY1
        RX1 = Math.Abs(XB5 - X5)
        RY2 = Math.Abs(YB5 + H5 - Y5)
        RX2 = Math.Abs(XB5 + W5 - X5)
        KY2 = Math.Abs(YB5 + H5 - Y5)


        Judge = 0 '範囲外

        Select Case XYFG
            Case 1
                If KX1 <= Sb5 And KY1 <= Sb5 Then
                    Me.Cursor = Cursors.SizeNWSE
                    Judge = XYFG
                Else
                    Me.Cursor = Cursors.Arrow
                End If
            Case 2
                If KX2 <= Sb5 And RY1 <= Sb5 Then
                    Me.Cursor = Cursors.SizeNESW
                    Judge = XYFG
                Else
                    Me.Cursor = Cursors.Arrow
                End If
            Case 3
                If RX1 <= Sb5 And RY2 <= Sb5 Then
                    Me.Cursor = Cursors.SizeNESW
                    Judge = XYFG
                Else
                    Me.Cursor = Cursors.Arrow
                End If
            Case 4
                If RX2 <= Sb5 And KY2 <= Sb5 Then
                    Me.Cursor = Cursors.SizeNWSE
                    Judge = XYFG
                Else
                    Me.Cursor = Cursors.Arrow
                End If
        End Select
        If (XB5 + Sb5) < X5 And X5 < (XB5 + W5 - Sb5) Then
            If (YB5 + Sb5) < Y5 And Y5 < (YB5 + H5 - Sb5) Then
                XYFG = 5
                Judge = 5
            End If
        End If
        LB1.Text = CStr(KX2) & " " & CStr(RY1) & " " & CStr(XYFG) & " " & CStr(Judge) & " " & CStr(msStartP.X) & " " & CStr(msStartP.Y)
        Return Judge
    End Function
    ''' <summary>
    ''' For corners 1 to 4 the opposite corner stays where x1, y1, w5 and h5 put it and the dragged
    ''' corner follows EndP; for 5 the whole rectangle shifts by EndP - StartP. With x1 100, y1 100,
    ''' 600 by 300, SZFLG 4 and EndP (800, 450) the result is (100, 100, 700, 350). Dragging past
    ''' the opposite corner gives a negative size, and other codes give an empty rectangle.
    ''' </summary>
    Private Function wakuRect(ByVal StartP As Point, ByVal EndP As Point, w5 As Integer, h5 As Integer) As Rectangle
        Dim MR As Rectangle
        MR = New Rectangle
        Select Case SZFLG
            Case 1
                MR.X = EndP.X
                MR.Y = EndP.Y
                MR.Width = x1 + w5 - EndP.X
                MR.Height = y1 + h5 - EndP.Y
            Case 2
                MR.X = x1
                MR.Y = EndP.Y
                MR.Width = EndP.X - x1
                MR.Height = y1 + h5 - EndP.Y
            Case 3
                MR.X = EndP.X
                MR.Y = y1
                MR.Width = x1 + w5 - EndP.X
                MR.Height = EndP.Y - y1
            Case 4
                MR.X = x1
                MR.Y = y1
                MR.Width = EndP.X - x1
                MR.Height = EndP.Y - y1
            Case 5
                MR.X = x1 + (EndP.X - StartP.X)
                MR.Y = y1 + (EndP.Y - StartP.Y)
                MR.Width = w5
                MR.Height = h5
            Case Else
                Exit Select
        End Select
        Return MR
    End Function
    Private Function WakuBaseRect(x5 As Int32, y5 As Int32, w5 As Int32, h5 As Int32) As System.Drawing.Rectangle
        Dim bRect As Rectangle = New Rectangle
        bRect.X = x5
        bRect.Y = y5
        bRect.Width = w5
        bRect.Height = h5
        Return bRect
    End Function
    ''' <summary>
    ''' Maps the location from the sender's client space through screen space into PIC1's, keeping
    ''' button, clicks and delta.
    ''' </summary>
    Private Function ToPic1(sender As Object, e As MouseEventArgs) As MouseEventArgs
        Dim P As Point = PIC1.PointToClient(CType(sender, Control).PointToScreen(e.Location))
        Return New MouseEventArgs(e.Button, e.Clicks, P.X, P.Y, e.Delta)
    End Function
    Private Sub PIC1_MouseDown(sender As Object, e As MouseEventArgs) Handles PIC1.MouseDown
        ' マウスボタンを押されたときの座標を記録
        mouseDownPosition = e.Location
        ' A drag starts only if the last move left SZFLG at 1 to 5; PicBack and the reels inside
        ' it are hidden so the preview on PIC1 shows.
        If SZFLG >= 1 Then
            msStartP = e.Location
            isMouseDown = True
            PicBack.Visible = False
        End If
    End Sub
    Private Sub PIC1_MouseMove(sender As Object, e As MouseEventArgs) Handles PIC1.MouseMove
        Dim ABX As Int32
        Dim ABY As Int32
        Dim KARIABX As Boolean
        mouseDragPosition = e.Location
        ABX = e.X
        ABY = e.Y
        ' Bounds and hit code are refreshed only while no drag is under way, so wakuRect and
        ' MouseUp work from the bounds at drag start, with a 5-pixel corner tolerance.
        If isMouseDown = False Then
            x1 = PicBack.Left
            y1 = PicBack.Top
            w1 = PicBack.Width
            h1 = PicBack.Height
            SZFLG = CSSet(ABX, ABY, x1, y1, 5, w1, h1)
        End If
        LB2.Text = CStr(ABX) & " " & CStr(ABY) & " " & CStr(x1) & " " & CStr(y1) & " " & CStr(w1) & " " & CStr(h1) & " " & CStr(SZFLG)
        ' XYSabun runs only for corner drags; the cursor moves to a point it works out from the
        ' pointer and the frame.
        If isMouseDown = True And SZFLG <= 4 Then
            KARIABX = XYSabun(ABX, ABY, x1, y1, w1, h1, SZFLG)
        End If
        ' Every move invalidates PIC1 so Paint redraws the preview.
        PIC1.Invalidate()
    End Sub
    ''' <summary>
    ''' Keeps x and sets y on a line through the chosen corner, moving half a pixel vertically per
    ''' pixel of horizontal distance. For corner 4 with frame (100, 100, 600, 300) and x 720, KY1 is
    ''' -10 and the point is (720, 410), which is assigned to Cursor.Position. The result is always
    ''' True.
    ''' </summary>
    Private Function XYSabun(x As Int32, y As Int32, x1 As Int32, y1 As Int32, w1 As Int32, h1 As Int32, Xflg As Int32) As Boolean
        Dim KY1 As Single
        Dim CurX As Int32
        Dim CurY As Int32
        Dim NewX As Int32
        Dim NewY As Int32
        Dim CurP As System.Drawing.Point
        Dim RX As Boolean
        RX = False
        Select Case Xflg
            Case 1
                KY1 = (x1 - x) / 2
                CurX = x
                CurY = y1 - Int(KY1)
            Case 2
                KY1 = (x1 + w1 - x) / 2
                CurX = x
                CurY = y1 + Int(KY1)
            Case 3
                KY1 = (x1 - x) / 2
                CurX = x
                CurY = y1 + h1 + Int(KY1)
            Case 4
                KY1 = (x1 + w1 - x) / 2
                CurX = x
                CurY = y1 + h1 - Int(KY1)
        End Select
        CurP = New System.Drawing.Point(CurX, CurY)
        System.Windows.Forms.Cursor.Position = CurP

        RX = True
        Return RX
    End Function
    Private Sub PIC1_Paint(sender As Object, e As PaintEventArgs) Handles PIC1.Paint

        Dim newPen As Pen

        ' The outline is drawn on every paint in ドラム枠色 at width WakuW; the preview follows only
        ' while the left button is held during a drag.
        newPen = New Pen(ColorTranslator.FromWin32(ドラム枠色))
        newPen.Width = WakuW
        e.Graphics.DrawRectangle(newPen, wkx1, wky1, wkx2, wky2)
        newPen.Dispose()

        If MouseButtons <> Windows.Forms.MouseButtons.Left Then
            Exit Sub
        End If
        If isMouseDown = False Then
            Exit Sub
        End If
        Dim rect As Rectangle
        rect = wakuRect(mouseDownPosition, mouseDragPosition, w1, h1)
        e.Graphics.DrawRectangle(DrPen, rect)
    End Sub
    ''' <summary>
    ''' Pens are created here; DrPen draws the drag preview in Paint.
    ''' </summary>
    Private Sub SltMainEdit_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        selectPen = New Pen(Color.Blue, 1)
        selectPen.DashStyle = Drawing2D.DashStyle.Dot
        DrPen = New Pen(Color.Red, 1)
        MainPen = New Pen(Color.Black, 3)
        DrPen.DashStyle = Drawing2D.DashStyle.Solid

    End Sub
    Private Sub PIC1_Click(sender As Object, e As EventArgs) Handles PIC1.Click

    End Sub
    Private Sub PIC1_MouseUp(sender As Object, e As MouseEventArgs) Handles PIC1.MouseUp
        ' ドラッグ終了
        If isMouseDown = True Then
            isMouseDown = False
            ' ドラッグ中に非表示にしたドラム枠を再表示する
            PicBack.Visible = True
            ' この処理は位置・大きさを決定する為の処理である
            Select Case SZFLG
                ' 左上の角を動かした時
                Case 1
                    ' Top-left example: frame (100, 100, 600, 300) released at (80, 90) becomes
                    ' (80, 90, 620, 310).
                    w1 = x1 + w1 - e.X
                    h1 = y1 + h1 - e.Y
                    x1 = e.X
                    y1 = e.Y
                ' 右上の角を動かした時
                Case 2
                    w1 = e.X - x1
                    h1 = y1 + h1 - e.Y
                    x1 = x1
                    y1 = e.Y
                ' 左下の角を動かした時
                Case 3
                    w1 = x1 + w1 - e.X
                    h1 = e.Y - y1
                    x1 = e.X
                    y1 = y1
                ' 右下の角を動かした時
                Case 4
                    w1 = e.X - x1
                    h1 = e.Y - y1
                    x1 = x1
                    y1 = y1
                ' OBJECT移動処理
                Case 5
                    ' 大きさの変更は無し
                    w1 = w1
                    h1 = h1
                    ' 位置の移動
                    x1 = x1 + (e.X - mouseDownPosition.X)
                    y1 = y1 + (e.Y - mouseDownPosition.Y)
                Case Else
                    Exit Select
            End Select
            ' The frame and its outline take the new place and size, as GAMEN_SET_MAIN sets them.
            PicBack.SetBounds(x1, y1, w1, h1)
            ' WakuW was made even in GAMEN_SET_MAIN, so WakuW / 2 is a whole pixel here.
            wkx1 = x1 - WakuW / 2
            wky1 = y1 - WakuW / 2
            wkx2 = w1 + WakuW
            wky2 = h1 + WakuW

        End If

        ' isMouseDown is now False, so this repaint draws the outline at its new place with no
        ' preview.
        PIC1.Invalidate()
    End Sub
End Class
