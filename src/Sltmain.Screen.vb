Option Strict Off
Option Explicit On

''' <summary>
''' The lottery screen's own handlers, start routine and screen set-up, after SltMainDisp and
''' SltDrmSp; the spin, reach, draw and stop routines are in Sltmain.Spin, .ReachStops, .Draw and
''' .RecordsAndFrame.
''' </summary>
Partial Public Class Sltmain

    Private Sub Sltmain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim CHk As Long
        Dim flen As Long
        Dim j As Integer

        Me.KeyPreview = True
        Me.DoubleBuffered = True
        PtFlg = 0

        Try
            ' Found by name while the drums are still the form's own children.
            For j = 0 To 2
                DRMG(j) = Me.Controls.Item("Drmg" & j)
            Next
            Drmg0.Parent = PicBack
            Drmg1.Parent = PicBack
            Drmg2.Parent = PicBack

            FcEnd = False
            HonEnd = False
            MltGoSuu = 1
            Data_Init()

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
            ' DRM_Stop writes KAKURND2 back, so both files are read first.
            RndSetRead()
            UsrRndRead()

            ' FormClosed makes the matching call.
            If マウス使用 = False Then CHk = ShowCursor(0)

            Me.Text = SlotFormName
            TMR_BK3.Interval = DINT9 * 10

            If FormSizeA = False Then       'ディスプレイを優先する場合
                GAM_W2 = FormSizeX
                GAM_H2 = FormSizeY
            Else
                GAM_W2 = GAM_W
                GAM_H2 = GAM_H
            End If

            If DrmSizeA = False Then
                DRM_W = DrmSizeValue
                DRM_H = DrmSizeValue
            End If

            If TopHyo = True Then Me.TopMost = True

            If TrsDrmflg = True Then            '背景色設定時に枠も消す
                抽選背景色 = DrmColorTrs("DRM_COLOR")
                WakuUse = False
                ドラム枠色 = 抽選背景色
                停止枠色 = 抽選背景色
            End If

            If TrsFlg = True Then
                アタリ表示 = False
                ハズレ表示 = False
                終了表示 = False
                本数表示 = False
                MsAreLmt = False
                TkGamUse = False
                MltUse = 0
            End If

            ' A missing drmwork.bmp throws into the Catch below.
            flen = FileLen(My.Application.Info.DirectoryPath & "\" & "drmwork.bmp")
            If DrmUse3 = True Then
                If Dir(My.Application.Info.DirectoryPath & "\drmwork2.bmp", FileAttribute.Normal) <> "drmwork2.bmp" Then
                    CHk = MsgBox("ドラム中の画像がセットされていません！", MsgBoxStyle.Critical)
                    FcEnd = True
                ElseIf flen <> FileLen(My.Application.Info.DirectoryPath & "\" & "drmwork2.bmp") Then
                    CHk = MsgBox("ドラム中の画像が不正です！", MsgBoxStyle.Critical)
                    FcEnd = True
                End If
                If Dir(My.Application.Info.DirectoryPath & "\drmwork3.bmp", FileAttribute.Normal) <> "drmwork3.bmp" Then
                    CHk = MsgBox("ドラム右の画像がセットされていません！", MsgBoxStyle.Critical)
                    FcEnd = True
                ElseIf flen <> FileLen(My.Application.Info.DirectoryPath & "\" & "drmwork3.bmp") Then
                    CHk = MsgBox("ドラム右の画像が不正です！", MsgBoxStyle.Critical)
                    FcEnd = True
                End If
            End If

            GAMEN_SET_MAIN()
            GamenSet_BOX()
            TEST_cnt = 0
            ImgSetInit()

            If BorderCHG = True Then Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable

            StartLockReady = False
            OutReady = False
            If TkGamUse = True Then WaitTmr.Enabled = True
            If OutOpx = True Then OutTmr.Enabled = True
            G_SndCutLV = SndCutLV
            If StopHow = 2 Then SndTmr.Enabled = True

        Catch e1 As Exception
            MsgBox(e1.Message, vbExclamation + vbOKOnly, Title:="LOAD ERR")
        End Try
    End Sub

    Private Sub Data_Init()
        Dim DNum As Integer
        DRMACT = False
        DRMSTR = 0
        REACH_STP = False
        回転時間 = 0
        NTopAdd1 = 0
        NTopAdd2 = 0
        NTopAdd3 = 0
        A_main.MltAtaSuu = 0
        For DNum = 0 To 100
            A_main.AtaMlt(DNum) = 0
        Next DNum
    End Sub

    ''' <summary>
    ''' Sizes the form, heading, start button, key guide, drum window, masks, frame and trial
    ''' banner, as SltMainDisp and SltDrmSp do.
    ''' </summary>
    Private Sub GAMEN_SET_MAIN()
        Dim HYO1W As Integer
        Dim PYM As Single
        Dim TX1, BtnX, LYM As Integer
        Dim wk1 As Single
        Dim AspectRate As Double

        GamenHWChek()
        Me.Height = GAM_H2
        Me.Width = GAM_W2
        ' The form stands where it is placed here: Mono centres a CenterScreen form after Load.
        Me.StartPosition = FormStartPosition.Manual
        If FormSizeA = False Then
            Me.Top = FormPlaceY
            Me.Left = FormPlaceX
        Else
            Me.Top = 0
            Me.Left = 0
        End If

        PIC1.Top = 0
        PIC1.Left = 0
        PIC1.Height = Me.Height
        PIC1.Width = Me.Width

        PicBack.Width = 3 * DRM_W + 1
        PicBack.Height = DRM_H + DRM_H / 2
        If DrmPlaceA = False Then
            PicBack.Top = DrmPlaceY
            PicBack.Left = DrmPlaceX
            DrmPlaceY2 = DrmPlaceY
            DrmPlaceX2 = DrmPlaceX
        Else
            PicBack.Top = (GAM_H2 - PicBack.Height) / 2
            PicBack.Left = (GAM_W2 - (3 * DRM_W)) / 2
            DrmPlaceY2 = PicBack.Top
            DrmPlaceX2 = PicBack.Left
        End If

        ' The heading font is 7% of a tenth, ninth or eighth of the screen height, by aspect.
        AspectRate = GAM_H2 / GAM_W2
        If AspectRate < 0.7 Then
            PYM = 7 * (GAM_H2 / 10) / 10
            TX1 = Int(AspectRate / 0.75 * (30 * GAM_W2 / 32) / 3)
        Else
            TX1 = Int(30 * GAM_W2 / 32 / 3)
        End If
        If 0.7 <= AspectRate And AspectRate < 0.775 Then PYM = 7 * (GAM_H2 / 9) / 10
        If 0.775 <= AspectRate Then PYM = 7 * (GAM_H2 / 8) / 10
        BtnX = (GAM_H2 - (TX1 + TX1 / 2)) / 2

        LB1.Font = New Font(見出FONT, PYM, LB1.Font.Style)
        If 見出BOLD = True Then LB1.Font = New Font(見出FONT, LB1.Font.Size, LB1.Font.Style Or FontStyle.Bold)
        If 見出ITALIC = True Then LB1.Font = New Font(見出FONT, LB1.Font.Size, LB1.Font.Style Or FontStyle.Italic)
        LB1.ForeColor = ColorTranslator.FromWin32(見出文字色)
        LB1.BackColor = ColorTranslator.FromWin32(見出背景色)
        LB1.AutoSize = True
        LB1.Text = 見出文字
        LYM = LB1.Height
        LB1.AutoSize = False
        LB1.Top = (BtnX - LYM) / 2
        LB1.Left = GAM_W2 / 24
        LB1.Width = 22 * GAM_W2 / 24
        LB1.Height = LYM

        ' BOT1 sits as far above the bottom edge as LB1 sits below the top.
        BOT1.Top = GAM_H2 - LB1.Top - LB1.Height
        BOT1.Left = LB1.Left
        BOT1.Width = LB1.Width
        BOT1.Height = LB1.Height
        BOT1.Font = New Font(SBFONT, PYM, BOT1.Font.Style)
        If SBBOLD Then BOT1.Font = New Font(SBFONT, PYM, BOT1.Font.Style Or FontStyle.Bold)
        If SBITALIC Then BOT1.Font = New Font(SBFONT, PYM, BOT1.Font.Style Or FontStyle.Italic)
        BOT2.Font = BOT1.Font
        BOT2.Height = BOT1.Height

        If TrsDrmflg = True Then            'DRMの背景を透過にする場合
            LMASK1.Visible = True
            LMASK2.Visible = True
            LMASK1.Text = ""
            LMASK1.Left = PicBack.Left
            LMASK1.Top = PicBack.Top
            LMASK1.Width = PicBack.Width
            LMASK1.Height = DRM_H / 4 + 1
            LMASK1.BackColor = ColorTranslator.FromWin32(抽選背景色)
            LMASK2.Text = ""
            LMASK2.Left = PicBack.Left
            LMASK2.Top = PicBack.Top + DRM_H + DRM_H / 4
            LMASK2.Width = LMASK1.Width
            LMASK2.Height = DRM_H / 4 + 1
            LMASK2.BackColor = ColorTranslator.FromWin32(抽選背景色)
        Else
            LMASK1.Visible = False
            LMASK2.Visible = False
        End If

        ' The frame width is rounded down to an even number, half of it on each side.
        HYO1W = Int(WakuW / 2)
        WakuW = 2 * HYO1W
        wkx1 = PicBack.Left - HYO1W
        wky1 = PicBack.Top - HYO1W
        wkx2 = PicBack.Width + WakuW
        wky2 = PicBack.Height + WakuW

        Me.BackColor = ColorTranslator.FromWin32(抽選背景色)
        If TrsFlg = True Then TransparencyKey = ColorTranslator.FromWin32(抽選背景色)
        BOTHYO("スタート")

        If KEY説明 = True And BackBtHyo = False Then
            LB2.Font = New Font(LB2.Font.Name, BOT1.Font.Size / 5, LB2.Font.Style)
            LB2.ForeColor = ColorTranslator.FromWin32(見出文字色)
            If マウス使用 = True Then
                LB2.Text = "マウスの左ボタンでスタート！"
            Else
                LB2.Text = "Space-状況  Enter-スタート"
            End If
            LB2.Top = GAM_H2 - LB2.Height - LB2.Height / 5
            LB2.Left = GAM_W2 - LB2.Width - LB2.Height / 5
        Else
            LB2.Visible = False
        End If

        If BackGamUse = True Then
            Me.BackgroundImageLayout = ImageLayout.Stretch
            Me.BackgroundImage = New Bitmap(Image.FromFile(BackGamFNM.Replace("\", "/")))
        End If

        Select Case BackMiSyu
            Case 0      '背景色使用時
                LB1.BorderStyle = BorderStyle.Fixed3D
            Case 1      '背景画像使用時
                LB1.BorderStyle = BorderStyle.Fixed3D
                LB1.BackColor = Color.Transparent
            Case Else
                LB1.BorderStyle = BorderStyle.None
                LB1.BackColor = Color.Transparent
        End Select
        LB1.Visible = BackMiHyo
        Select Case BackBtSyu
            Case 0
                BOT1.BorderStyle = BorderStyle.Fixed3D
            Case 1
                BOT1.BorderStyle = BorderStyle.Fixed3D
                BOT1.BackColor = Color.Transparent
            Case Else
                BOT1.BorderStyle = BorderStyle.None
                BOT1.BackColor = Color.Transparent
        End Select
        BOT1.Visible = (ストップ使用 = True And BackBtHyo = True)

        If IDnum = False Then       '登録されていない場合
            CmdSample.Width = wkx2
            CmdSample.Left = wkx1
            CmdSample.Visible = True
            CmdSample.Height = DRM_H / 5
            CmdSample.Top = DrmPlaceY2 + ((3 * DRM_H) / 5)
            wk1 = ((DRM_H - 6) / 8)
            CmdSample.Font = New Font(SBFONT, wk1, CmdSample.Font.Style)
        Else
            CmdSample.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Puts the drum strips into the drums (drmwork.bmp, or drmwork2/3 for the other drums with
    ''' DrmUse3) and sets the speeds and stop positions.
    ''' </summary>
    Private Sub GamenSet_BOX()
        Dim I As Short
        Dim Strip() As String = {"drmwork.bmp", "drmwork.bmp", "drmwork.bmp"}
        If DrmUse3 = True Then Strip = New String() {"drmwork.bmp", "drmwork2.bmp", "drmwork3.bmp"}

        For I = 0 To 2
            ' Two cells longer than one turn, so the 1.5-cell window stays covered near -HeGK.
            DRMG(I).Height = DRM_H * (Drm_suu + 2)
            DRMG(I).Width = DRM_W
            DRMG(I).BackgroundImageLayout = ImageLayout.Stretch
            ' A copy, so the file is not kept open while S_rnd3 may write it again.
            Using FS As New System.IO.FileStream(My.Application.Info.DirectoryPath & "\" & Strip(I), System.IO.FileMode.Open, System.IO.FileAccess.Read)
                DRMG(I).Image = New Bitmap(Image.FromStream(FS))
            End Using
            DRMG(I).Top = 0
            DRMG(I).Left = I * DRM_W
        Next

        HeGK = DRM_H * Drm_suu
        HeSig = DRM_H
        TopSpeed1 = Int(10 * HeSig / 最高速度1)
        TopSpeed2 = Int(10 * HeSig / 最高速度2)
        TopSpeed3 = Int(10 * HeSig / 最高速度3)
        TopINC = 加速度
        TopDEC = 減速度
        If TopINC = 0 Then TopINC = 1
        If TopDEC = 0 Then TopDEC = 1

        ' Symbol k rests at Top = -(k-1) * DRM_H + DRM_H / 4; symbol 1 uses the copy one turn lower.
        For I = 1 To Drm_suu - 1
            Vdat(I + 1) = (-DRM_H * I) + (DRM_H / 4)
        Next
        Vdat(1) = (-DRM_H * Drm_suu) + (DRM_H / 4)
        For I = 1 To Drm_suu
            Hdat(I) = (-DRM_H * (I - 1))
        Next
    End Sub

    Private Sub ImgSetInit()
        Dim HH1, HH2, HH3 As Integer
        Dim ANS As Long
        On Error GoTo DRMLIM

        Randomize()
        HH1 = Int(Drm_suu * Rnd()) + 1
        HH2 = Int(Drm_suu * Rnd()) + 1
        HH3 = Int(Drm_suu * Rnd()) + 1
        NTop1 = Vdat(HH1)
        NTop2 = Vdat(HH2)
        NTop3 = Vdat(HH3)
        DRMG(0).Top = NTop1
        DRMG(1).Top = NTop2
        DRMG(2).Top = NTop3
        Exit Sub
DRMLIM:
        ANS = MsgBox("ドラムデータ異常です。" & vbCrLf & "ドラムデータを再登録してください。", MsgBoxStyle.Exclamation)
        End
    End Sub

    ''' <summary>
    ''' One whole draw: the checks, the spin, any reach effect, and DRM_Stop's result, counts, log
    ''' and output. It returns when the draw is over.
    ''' </summary>
    Private Sub DRM_Start()
        Dim tmp As Integer
        Dim ANS As Long

        If DRMACT = True Then Exit Sub
        If StartLock >= 1 And StartLockReady = False Then Exit Sub
        If OutOpx = True And OutStartSyu = 1 And OutReady = False Then Exit Sub
        If CHECK_END("") = True Then Exit Sub
        If MltGoSuu >= 2 And CHECK_MLT("") = True Then Exit Sub

        WaitTmr.Enabled = False
        OutTmr.Enabled = False
        BOTHYO("加速")
        WaitCnt = 0
        Randomize()

        ' Trial count: a warning on the 70th start, and the screen closes on the 101st.
        If IDnum = False Then TEST_cnt = TEST_cnt + 1
        If TEST_cnt = 70 Then
            ANS = MsgBox("試用版の連続使用はできません。ご使用になりたい場合は商品をご購入してください。 " & vbCrLf &
                         "商品の購入方法はヘルプをご覧ください。" & vbCrLf &
                         "使用しない場合はソフトを消去してください。",
                         vbExclamation, "試用版の制限")
        End If
        If TEST_cnt > 100 Then
            ANS = MsgBox("試用版の連続使用はできません。ご使用になりたい場合は商品をご購入してください。 " & vbCrLf &
                         "使用しない場合はソフトを消去してください。" & vbCrLf &
                         "処理を終了します。",
                         vbCritical, "試用版の制限")
            Me.Close()
            Exit Sub
        End If

        ' RollSyu: 0 down, 1 up, 2 alternating each spin, 3 random.
        If RollSyu = 0 Then DrmForw = 0
        If RollSyu = 1 Then DrmForw = 1
        If RollSyu = 2 Then DrmForw = 1 - DrmForw
        If RollSyu = 3 Then
            If Rnd() < 0.5 Then DrmForw = 0 Else DrmForw = 1
        End If

        Data_Init()
        Data_cr()
        If HonEnd = True Then Exit Sub

        ' The hit picture is loaded before the spin so the flashing in DRM_Stop has it ready.
        If StpFrsh = True Then
            If SD1 = SD2 And SD2 = SD3 Then
                If AtaGamUse(SD1 - 1) = True And Trim(AtaGam(SD1 - 1)) <> "" Then
                    PIC1.Image = New Bitmap(Image.FromFile(AtaGam(SD1 - 1).Replace("\", "/")))
                Else
                    PIC1.Image = Nothing
                End If
            End If
        End If

        開始 = timeGetTime()
        DRMACT = True

        ' Type 15: the drums first land on symbol Drm_suu, and DRM_RCHSTP7 restores PreSD1 to 3.
        If StopPT = 15 Then
            If SD1 = Drm_suu Then
                StopPT = 1
            Else
                PreSD1 = SD1
                PreSD2 = SD2
                PreSD3 = SD3
                SD1 = Drm_suu
                SD2 = Drm_suu
                SD3 = Drm_suu
            End If
        End If
        ' Type 16: drums 1 and 2 stop one symbol short of SD3, and DRM_RCHSTP8 moves them onto it.
        If StopPT = 16 Then
            PreSD1 = SD1
            PreSD2 = SD2
            PreSD3 = SD3
            If DrmForw = 0 Then
                tmp = SD3 - 1
                If tmp = 0 Then tmp = Drm_suu
            Else
                tmp = SD3 + 1
                If tmp > Drm_suu Then tmp = 1
            End If
            SD1 = tmp
            SD2 = tmp
        End If

        DrmMovAct()

        If REACH_STP = True Then
            Select Case StopPT
                Case 1, 2
                    DRM_RCHSTP1()
                Case 11
                    DRM_RCHSTP2()
                Case 21
                    ' SD3 becomes the symbol after SD2 in the travel direction.
                    If DrmForw = 0 Then
                        SD3 = SD2 + 1
                        If SD3 > Drm_suu Then SD3 = 1
                    Else
                        SD3 = SD2 - 1
                        If SD3 = 0 Then SD3 = Drm_suu
                    End If
                    DRM_RCHSTP3()
                Case 12, 22
                    DRM_RCHSTP4PRE()
                    DRM_RCHSTP4()
                Case 13, 23
                    DRM_RCHSTP4PRE()
                    DRM_RCHSTP5()
                Case 14, 24
                    DRM_RCHSTP4PRE()
                    DRM_RCHSTP6()
                Case 15
                    DRM_RCHSTP4PRE()
                    DRM_RCHSTP7()
                Case 16
                    DRM_RCHSTP4PRE()
                    DRM_RCHSTP8()
            End Select
        End If

        DRM_Stop()
        ' The stock is spent: the start button comes back in place of the stock label.
        If BOT2.Visible Then BOT2.Visible = False : BOT1.Visible = (ストップ使用 = True And BackBtHyo = True)

        ' Escape during the spin sets FcEnd; the screen closes once the spin has unwound.
        If FcEnd = True Then Me.Close()
    End Sub

    ''' <summary>
    ''' Idle: Enter starts, Escape closes, Space shows the prize counts, → adds a stock with MltKey
    ''' 2. Spinning: Enter is the stop press, one drum at a time with StopHow 1, and Escape asks
    ''' before ending the spin.
    ''' </summary>
    Private Sub Sltmain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim RES As Long

        If DRMACT = False Then
            If e.KeyCode = Keys.Enter Then DRM_Start()
            If e.KeyCode = Keys.Escape Then Me.Close()
            If e.KeyCode = Keys.Space And 本数表示 = True Then Ata_hyo.ShowDialog()
            If e.KeyCode = Keys.Right And MltUse >= 1 And MltKey = 2 Then
                If MltGoSuu < MltMax Then MltGoSuu = MltGoSuu + 1
                LBSTOCKHYO(MltGoSuu)
            End If
            Exit Sub
        End If

        If e.KeyCode = Keys.Enter Then
            STOP_PRESS()
            Exit Sub
        End If

        If e.KeyCode = Keys.Escape Then
            RES = MsgBox("強制終了しますか？", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "確認")
            If RES = vbYes Then FcEnd = True
        End If
    End Sub

    ''' <summary>The stop press: DRMSTP, then DRMSTP2, then DRMSTP3 when each drum stops on its own.</summary>
    Private Sub STOP_PRESS()
        If BotNow <> ストップ文字 Then Exit Sub
        If StopHow = 1 And DRMSTP = True And DRMSTP2 = True Then
            DRMSTP3 = True
        ElseIf StopHow = 1 And DRMSTP = True Then
            DRMSTP2 = True
        Else
            DRMSTP = True
        End If
    End Sub

    ''' <summary>
    ''' Left button starts or stops as Enter does. Right and middle release StartLock 1 and 2, and
    ''' add a stock when multi-draw uses that button (MltKey 0 right, 1 middle).
    ''' </summary>
    Private Sub Sltmain_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown, LB1.MouseDown, Drmg0.MouseDown, Drmg1.MouseDown, Drmg2.MouseDown
        If e.Button = MouseButtons.Left Then
            If DRMACT = False Then DRM_Start() Else STOP_PRESS()
            Exit Sub
        End If
        If DRMACT = True Then Exit Sub

        If (e.Button = MouseButtons.Right And StartLock = 1) Or (e.Button = MouseButtons.Middle And StartLock = 2) Then
            StartLockReady = True
            BOTHYO("スタート")
        End If
        If MltUse >= 1 And ((e.Button = MouseButtons.Right And MltKey = 0) Or (e.Button = MouseButtons.Middle And MltKey = 1)) Then
            If MltGoSuu < MltMax Then MltGoSuu = MltGoSuu + 1
            LBSTOCKHYO(MltGoSuu)
        End If
    End Sub

    Private Sub PicBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicBack.Click
        Dim Me1 As MouseEventArgs = TryCast(e, MouseEventArgs)
        If Me1 Is Nothing Then Me1 = New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)
        Sltmain_MouseDown(sender, Me1)
    End Sub

    ''' <summary>Keeps the mouse in a strip across the lower part of the screen (MsAreLmt).</summary>
    Private Sub Sltmain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If MsAreLmt = False Then Exit Sub
        Cursor.Clip = New Rectangle(CLng(GAM_W2 / 20), CLng(9 * GAM_H2 / 10), CLng(9 * GAM_W2 / 10), CLng(0.5 * GAM_H2 / 10))
    End Sub

    Private Sub Sltmain_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim P1 As New Pen(ColorTranslator.FromWin32(ドラム枠色), WakuW)
        e.Graphics.DrawRectangle(P1, wkx1, wky1, wkx2, wky2)
        P1.Dispose()
    End Sub

    Private Sub Sltmain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        FcEnd = True
        WaitTmr.Enabled = False
        OutTmr.Enabled = False
        WakuTmr.Enabled = False
        TMR_BK3.Enabled = False
        SndTmr.Enabled = False
        If TstFlg = True Then EndRec()
        For j As Integer = 0 To 2
            If DRMG(j) IsNot Nothing Then DRMG(j).Image = Nothing
        Next
    End Sub

    Private Sub Sltmain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim CHk As Long
        If WaitSndUse = True Or 音使用 = True Then SndSTP()
        ' Restores the cursor count lowered in Load.
        If マウス使用 = False Then CHk = ShowCursor(-1)
        Cursor.Clip = New Rectangle(0, 0, 0, 0)
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Flashes the hit picture until アタリ静止時間 seconds after 開始9, then hides it and stops, which
    ''' ends the wait loop in DRM_Stop.
    ''' </summary>
    Private Sub TMR_BK3_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TMR_BK3.Tick
        停止9 = timeGetTime()
        経過9 = (停止9 - 開始9) / 1000
        If (経過9 >= アタリ静止時間) Then
            TMR_BK3.Enabled = False
            PIC1.Visible = False
        Else
            PIC1.Visible = Not PIC1.Visible
        End If
    End Sub

    ''' <summary>
    ''' Starts the draw over as 新規ゲーム does for the counts, once every ticket has been drawn.
    ''' </summary>
    Private Sub RndDataInit()
        For i As Integer = 0 To 15
            A_main.ATASUU(i) = 0
            If A_main.ZENSUU >= 1 Then A_main.KAK_P1(i) = A_main.HONSUU(i) / A_main.ZENSUU
        Next
        A_main.KAK_OUT2 = 0
        If A_main.ZENSUU >= 1 Then A_main.KAK_OUT3 = A_main.KAK_OUT1 / A_main.ZENSUU
        A_main.残本数 = A_main.ZENSUU
        RndRelWrite_MAIN()
    End Sub

    ''' <summary>
    ''' External operation: writes this draw as record 1 of OutFlName, an OTDATA record with the Ot*
    ''' fields in order. OtFlg "1" says a result waits; the external side changes it when it has
    ''' taken the result (OutAnswered).
    ''' </summary>
    Private Sub OutDatWrite()
        Dim Rec As New A_main.OTDATA
        Dim FNO As Integer = FreeFile()
        Dim RT As Long
        OtFlg = "1"
        OtDeJun = A_string.Right("00" & Trim(Str(MltGoSuu)), 2)       '抽選数
        OtDrm1 = A_string.Right("00" & Trim(Str(SD1)), 2)
        OtDrm2 = A_string.Right("00" & Trim(Str(SD2)), 2)
        OtDrm3 = A_string.Right("00" & Trim(Str(SD3)), 2)
        OtDate = Format(Now, "yyyyMMdd")
        OtTime = Format(Now, "HH:mm:ss")
        OtResult = A_string.Right("00" & Trim(Str(WIN_NO)), 2)       '1-16 当り, 17 リーチ外れ, 18 外れ
        OtReJun = If(REACH_STP, "1", "0")
        OtSirial = A_string.Right("000000" & Trim(Str(TyuNum)), 6)   '抽選番号
        OtNiniData = If(WIN_NO >= 1 And WIN_NO <= 18, TONMX(WIN_NO - 1), "")
        Rec.DOR1 = OtFlg : Rec.DOR2 = OtDeJun : Rec.DOR3 = OtDrm1 : Rec.DOR4 = OtDrm2
        Rec.DOR5 = OtDrm3 : Rec.DOR6 = OtDate : Rec.DOR7 = OtTime : Rec.DOR8 = OtResult
        Rec.DOR9 = OtReJun : Rec.DORA = OtSirial : Rec.DORB = OtNiniData
        Try
            FileClose(FNO)
            FileOpen(FNO, OutFlName, OpenMode.Random, , , Len(Rec))
            FilePut(FNO, Rec, 1)
            FileClose(FNO)
        Catch ex As Exception
            FileClose(FNO)
            RT = MsgBox("外部出力ファイルに書けません！" & vbCrLf & OutFlName, vbCritical, "保存時のｴﾗｰ")
        End Try
    End Sub

    ''' <summary>True once the external side has changed the flag of OutFlName's record.</summary>
    Friend Function OutAnswered() As Boolean
        Dim Rec As New A_main.OTDATA
        Dim FNO As Integer = FreeFile()
        Try
            If System.IO.File.Exists(OutFlName) = False Then Return False
            FileClose(FNO)
            FileOpen(FNO, OutFlName, OpenMode.Random, OpenAccess.Read, OpenShare.Shared, Len(Rec))
            FileGet(FNO, Rec, 1)
            FileClose(FNO)
            Return Rec.DOR1 <> "1"
        Catch ex As Exception
            FileClose(FNO)
            Return False
        End Try
    End Function

    Private Sub OutTmr_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles OutTmr.Tick
        If OutAnswered() = False Then Exit Sub
        OutTmr.Enabled = False
        OutReady = True
        If DRMACT = False Then BOTHYO("スタート")
    End Sub

    ''' <summary>
    ''' Microphone stop (StopHow 2), after S_rnd7's test: while the drums spin with the stop button
    ''' showing, each run of 10 ticks records one second to WaveFLnam; a level past SndGoLV acts as
    ''' the stop press, else it records again.
    ''' </summary>
    Private Sub SndTmr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SndTmr.Tick
        ' A tick that arrives while the previous one still runs is dropped.
        If TstDo = True Then Exit Sub
        TstDo = True
        If MkuActive = True And DRMACT = True And BotNow = ストップ文字 Then
            If TstFlg = False Then
                StartRec()
                TmCnt = 0
            End If
            TmCnt = TmCnt + 1
            ' The default Interval of 100 ms makes 10 ticks the 1000 ms of the recording.
            If TmCnt >= 10 Then
                EndRec()
                If VoiceAnz() > SndGoLV Then STOP_PRESS()
            End If
        ElseIf TstFlg = True Then
            EndRec()
        End If
        TstDo = False
    End Sub

    Private Sub StartRec()
        Dim cbytespersec As Integer = _BitperSample * _Channels * _SampleRate / 8
        Dim calignment As Integer = _BitperSample * _Channels / 8
        mciSendString("open new type waveaudio alias file", "", 0, 0)
        mciSendString("set file time format milliseconds channels " & _Channels & " samplespersec " & _SampleRate & _
                      " bytespersec " & cbytespersec & " alignment " & calignment & " bitspersample " & _BitperSample, "", 0, 0)
        mciSendString("record file from 0 to 1000 overwrite", "", 0, 0)
        TstFlg = True
        If VoiceHyo = True Then SndLLL.BackColor = Color.Red
    End Sub

    ''' <summary>Stops the recording, saves it to WaveFLnam and frees the alias.</summary>
    Private Sub EndRec()
        mciSendString("stop file", "", 0, 0)
        mciSendString("save file " & Chr(34) & WaveFLnam & Chr(34), "", 0, 0)
        mciSendString("close file", "", 0, 0)
        TstFlg = False
        If VoiceHyo = True Then SndLLL.BackColor = Color.Blue
    End Sub

    ''' <summary>
    ''' The level of the recording, as S_rnd7 measures it: the sum of the deviations from 128 that
    ''' pass 128 × SndCutLV / 100, over the samples after the header (at most 6400). VoiceHyo
    ''' shows it on the monitor controls.
    ''' </summary>
    Private Function VoiceAnz() As Long
        Dim buff() As Byte
        Dim I As Integer
        Dim GG1, MAX1 As Long
        Dim LMT1 As Integer = Int(128 * G_SndCutLV / 100)
        Try
            buff = System.IO.File.ReadAllBytes(WaveFLnam)
        Catch ex As Exception
            Return 0
        End Try
        If buff.Length - 1 < 6445 Then DDMAX = buff.Length - 1 Else DDMAX = 6445
        For I = 46 To DDMAX
            DDV(I - 45) = buff(I)
            GG1 = Math.Abs(buff(I) - 128)
            If GG1 > LMT1 Then MAX1 = MAX1 + GG1
        Next
        If VoiceHyo = True Then
            SndLLL.Visible = True
            DMLB1.Visible = True
            DMLB2.Visible = True
            DMLB1.Text = Format(MAX1, "0")
            DMLB2.Text = If(MAX1 > SndGoLV, "ＧＯ！", "***")
        End If
        Return MAX1
    End Function

End Class
