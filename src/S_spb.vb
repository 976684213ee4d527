''' <summary>
''' Lets the user preview and edit the size, screen position and border option of a form, drawing a
''' scaled copy of the screen (GAM_W × GAM_H) in a 480-pixel-wide PictureBox PIC1. Load reads the
''' stored settings through the KanRead calls, derives the preview scale, pushes the values into the
''' controls with DL_DATA, then lays out and styles the overlay labels LB7, LB8 and LB9. The option
''' buttons, numeric boxes and preset buttons write straight into the shared settings (FormSizeA,
''' FormSizeX, FormSizeY, FormPlaceX, FormPlaceY) and repaint PIC1, which resizes itself to match.
''' CmdUpd asks for confirmation, copies the controls back in up_data and then calls KanSetG.
''' </summary>
Public Class S_spb
    ''' <summary>
    ''' Set in Load to the smaller of GAM_W / 3 and GAM_H / 1.5.
    ''' </summary>
    Dim Nmax As Integer
    ''' <summary>
    ''' Preview frame size: 480 wide, with the height scaled to the screen's aspect, e.g. 480 × 1080
    ''' / 1920 = 270.
    ''' </summary>
    Dim PicWW, PicHH As Single
    ''' <summary>
    ''' Top-left of the preview frame on the form (16, 38), the same spot as RC1.
    ''' </summary>
    Dim PicLeft, PicTop As Integer

    ''' <summary>
    ''' Preview pixels per screen pixel, PicWW / GAM_W, e.g. 480 / 1920 = 0.25.
    ''' </summary>
    Dim GKeisuu As Single
    ''' <summary>
    ''' Cnt5 is the size preset index, kept in 0 to 4 by BT1 and BT2. Cnt6 is the corner index,
    ''' cycled 0 to 3 by BT3.
    ''' </summary>
    Dim Cnt5, Cnt6 As Integer

#Region "画面表示"
    ''' <summary>
    ''' Picks the label heights from the screen aspect FB1 = GAM_H / GAM_W. For example, 1920×1080
    ''' gives 0.5625, so LB7 gets a tenth of the height, while 1280×1024 gives 0.8, so LB7 gets an
    ''' eighth. LB9 is always a tenth.
    ''' </summary>
    Private Sub Gamen_Set()
        Dim i As Long
        Dim PH As Single
        Dim FB1 As Single

        PH = PIC1.Height

        FB1 = CSng(GAM_H / GAM_W)

        If FB1 < 0.7 Then
            LB7.Height = PH / 10
            LB9.Height = PH / 10
        End If
        If 0.7 <= FB1 And FB1 < 0.775 Then
            LB7.Height = PH / 9
            LB9.Height = PH / 10
        End If
        If 0.775 <= FB1 Then
            LB7.Height = PH / 8
            LB9.Height = PH / 10
        End If

        LB9.ForeColor = ColorTranslator.FromWin32(見出文字色)
        If KEY説明 = True And BackBtHyo = False Then
            LB9.Visible = True
        Else
            LB9.Visible = False
        End If

        i = Int((GAM_W / 16) + (GAM_W / 4))

        LB7.Top = PIC1.Height / 36
        LB7.Left = PIC1.Width / 24
        LB7.Width = (22 * PIC1.Width) / 24
        ' LB8 copies LB7's size and is placed so that its bottom margin equals LB7's top margin.
        LB8.Top = PIC1.Height - LB7.Top - LB7.Height

        LB8.Left = LB7.Left
        LB8.Width = LB7.Width
        LB8.Height = LB7.Height

        ' LB9 sits in the last twelfth of the picture height.
        LB9.Top = PIC1.Height - (PIC1.Height / 12)

        If ストップ使用 = True Then
            If BackBtHyo = True Then
                LB8.Visible = True
            Else
                LB8.Visible = False
            End If
        Else
            LB8.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Sets visibility and colours for LB7 and LB8, then applies the border style codes. Code 0
    ''' gives a 3D border on the solid colour, 1 gives a 3D border on a transparent back, and any
    ''' other value gives no border and a transparent back. The Select runs after the If, so its
    ''' BackColor replaces the one set above.
    ''' </summary>
    Private Sub Gamen_LBL()

        If BackMiHyo = True Then
            LB7.Visible = True
            LB7.ForeColor = ColorTranslator.FromWin32(見出文字色)
            LB7.BackColor = ColorTranslator.FromWin32(見出背景色)
        Else
            LB7.Visible = False
        End If

        Select Case BackMiSyu
            Case 0
                LB7.BorderStyle = BorderStyle.Fixed3D
                LB7.BackColor = ColorTranslator.FromWin32(見出背景色)
            Case 1
                LB7.BorderStyle = BorderStyle.Fixed3D
                LB7.BackColor = System.Drawing.Color.Transparent
            Case Else
                LB7.BorderStyle = BorderStyle.None
                LB7.BackColor = System.Drawing.Color.Transparent
        End Select


        If ストップ使用 = True And BackBtHyo = True Then
            LB8.Visible = True
            LB8.ForeColor = ColorTranslator.FromWin32(スタート文字色)
            LB8.BackColor = ColorTranslator.FromWin32(スタート背景色)
        Else
            LB8.Visible = False
        End If

        Select Case BackBtSyu
            Case 0
                LB8.BorderStyle = BorderStyle.Fixed3D
                LB8.BackColor = ColorTranslator.FromWin32(スタート背景色)
            Case 1
                LB8.BorderStyle = BorderStyle.Fixed3D
                LB8.BackColor = System.Drawing.Color.Transparent
            Case Else
                LB8.BorderStyle = BorderStyle.None
                LB8.BackColor = System.Drawing.Color.Transparent
        End Select

    End Sub

    ''' <summary>
    ''' Draws the drum frame to scale. It is three cells wide and 1.5 × DrmSizeValue tall, at
    ''' DrmPlaceX, DrmPlaceY. For example, at 1920×1080 with DrmSizeValue 200: PIC = 0.25, wid = 50
    ''' and hei = 75, giving a 150×75 box with two dividers.
    ''' </summary>
    Private Sub PIC1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PIC1.Paint
        Dim PIC As Single          'ピクチャ縮尺
        Dim hei As Single          'Ｙ長さ
        Dim wid As Single          '1ドラムのSizeX
        Dim TggY As Single          'ドラムのプレースY

        Dim DRWpen As Pen
        Dim DRWbrush As SolidBrush
        Dim StaP As Single          'ドラムのプレースX

        PIC = PicHH / GAM_H
        hei = PIC * (DrmSizeValue + DrmSizeValue / 2)

        wid = PicWW / GAM_W * DrmSizeValue

        TggY = PIC * DrmPlaceY

        StaP = PicWW / GAM_W * DrmPlaceX

        ' The solid fill is drawn only when no background image is used. Otherwise the image in
        ' PIC1.Image shows through.
        If BackGamUse = False Then
            DRWbrush = New SolidBrush(ColorTranslator.FromWin32(抽選背景色))
            e.Graphics.FillRectangle(DRWbrush, 0, 0, PIC1.Width, PIC1.Height)
        End If

        DRWpen = New Pen(ColorTranslator.FromWin32(ドラム枠色))
        DRWpen.Width = 1
        e.Graphics.DrawRectangle(DRWpen, StaP, TggY, 3 * wid, hei)
        e.Graphics.DrawLine(DRWpen, StaP + wid, TggY, StaP + wid, TggY + hei)
        e.Graphics.DrawLine(DRWpen, StaP + 2 * wid, TggY, StaP + 2 * wid, TggY + hei)
        DRWpen.Dispose()

        '-----枠線表示------
        If FormSizeA = True Then
            ' A full-screen form keeps the preview at frame size. A smaller form shrinks it, e.g.
            ' FormSizeX 960 of 1920 gives a width of 240.
            PIC1.Width = PicWW
            PIC1.Height = PicHH
        Else
            PIC1.Width = PicWW * FormSizeX / GAM_W
            PIC1.Height = PicHH * FormSizeY / GAM_H
        End If

        ' RC1 marks the full-screen outline, so it is shown only when the preview is smaller than
        ' the frame.
        If FormSizeA = True Or (FormSizeX = GAM_W And FormSizeY = GAM_H) Then
            RC1.Visible = False
        Else
            RC1.Visible = True
        End If

        ' Shows the current size values and both preset counters.
        LB111.Text = CStr(FormSizeX) & "  " & CStr(FormSizeY) & "  " & CStr(FormSizeA) & "  cnt5:" & CStr(Cnt5) & "  cnt6:" & CStr(Cnt6)

    End Sub
#End Region

#Region "データ表示"
    ''' <summary>
    ''' Copies the shared settings into the controls. Each change fires that control's handler.
    ''' Checking OPD1 resets the position to 0, and checking OPD2 clears BackMiHyo, BackBtHyo and
    ''' KEY説明. On Error Resume Next skips any assignment that fails, such as a value above a
    ''' NumericUpDown's Maximum.
    ''' </summary>
    Private Sub DL_DATA()
        On Error Resume Next

        If FormSizeA = True Then
            OPD1.Checked = True
        Else
            OPD2.Checked = True
        End If

        If BorderCHG = True Then
            OPC1.Checked = True
        Else
            OPC2.Checked = True
        End If

        ' NUM3 holds the height and NUM4 the width.
        NUM3.Value = FormSizeY
        NUM4.Value = FormSizeX

        NUM5.Value = FormPlaceX
        NUM6.Value = FormPlaceY

        TXT1.Text = SlotFormName


        'ドラムのサイズと位置
        If DrmSizeA = True Then
            LB1.Text = "自動"
        Else
            LB1.Text = "任意"
        End If
        ' Drum size and position are only displayed here, never edited.
        LB2.Text = CStr(DrmSizeValue) & "DOT"
        LB3.Text = "X : " & CStr(DrmPlaceX) & " / " & "Y : " & CStr(DrmPlaceY)



    End Sub
#End Region

#Region "登録処理"
    ''' <summary>
    ''' Anything other than Yes leaves without calling up_data or KanSetG. The numeric and option
    ''' handlers have already written the shared settings while the form was in use, though. Any
    ''' error in up_data or KanSetG jumps to ErrorProgress, which reports it and closes the form.
    ''' </summary>
    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        Dim KanCnt As Single


        On Error GoTo ErrorProgress

        '登録処理
        KanCnt = MsgBox("設定を登録しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "確認")
        If KanCnt <> vbYes Then Exit Sub
        up_data()
        KanSetG()


        KanCnt = MsgBox("登録しました。")
        Me.Close()
        Exit Sub

ErrorProgress:
        KanCnt = MsgBox("データが不正です。(Update)", MsgBoxStyle.Exclamation)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies the controls into the shared settings. Auto size forces the full screen size.
    ''' </summary>
    Private Sub up_data()
        Dim RET As Long

        If OPD1.Checked = True Then
            FormSizeA = True
            FormSizeX = GAM_W
            FormSizeY = GAM_H

        Else
            FormSizeA = False
            FormSizeX = NUM4.Value
            FormSizeY = NUM3.Value
        End If

        FormPlaceX = NUM5.Value
        FormPlaceY = NUM6.Value

        If OPC1.Checked = True Then
            BorderCHG = True
        Else
            BorderCHG = False
        End If

        ' The border style change is forced off whenever auto size is chosen, with a notice to the
        ' user.
        If FormSizeA = True Then
            RET = MsgBox("フォームが最大の時はスタイル変更を設定できません。", MsgBoxStyle.Information, "制限")
            BorderCHG = False
        End If

        SlotFormName = TXT1.Text


    End Sub
    ''' <summary>
    ''' Full screen: the position resets to 0,0 and the numeric boxes are locked. Setting NUM5 and
    ''' NUM6 fires their handlers, which move PIC1 back to the frame origin.
    ''' </summary>
    Private Sub OPD1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPD1.CheckedChanged

        If OPD1.Checked = True Then
            FormSizeA = True
            FormSizeX = GAM_W
            FormSizeY = GAM_H

            FormPlaceX = 0
            FormPlaceY = 0

            NUM3.Enabled = False
            NUM4.Enabled = False
            NUM5.Enabled = False
            NUM6.Enabled = False

            NUM3.Value = GAM_H
            NUM4.Value = GAM_W

            NUM5.Value = 0
            NUM6.Value = 0

            PIC1.Refresh()
        End If


    End Sub
    ''' <summary>
    ''' Manual size clears the heading, start button and key help flags, and Gamen_LBL then hides
    ''' LB7 and LB8.
    ''' </summary>
    Private Sub OPD2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPD2.CheckedChanged

        If OPD2.Checked = True Then
            FormSizeA = False
            BackMiHyo = False
            BackBtHyo = False
            KEY説明 = False
            Gamen_LBL()
            NUM3.Enabled = True
            NUM4.Enabled = True
            NUM5.Enabled = True
            NUM6.Enabled = True

        End If
    End Sub


    ''' <summary>
    ''' The preview left is PicLeft plus floor(GKeisuu × X), e.g. 16 + floor(0.25 × 960) = 256. It
    ''' moves only while that stays within the frame's right edge, 16 + 480.
    ''' </summary>
    Private Sub NUM5_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUM5.ValueChanged
        Dim A As Integer

        FormPlaceX = NUM5.Value

        A = CInt(PicLeft + Int(GKeisuu * FormPlaceX))
        If A <= PicLeft + PicWW Then
            PIC1.Left = CInt(PicLeft + Int(GKeisuu * FormPlaceX))
        End If

    End Sub

    ''' <summary>
    ''' Same mapping as NUM5 for the vertical axis, bounded by the frame's bottom edge.
    ''' </summary>
    Private Sub NUM6_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUM6.ValueChanged
        Dim A As Integer

        FormPlaceY = NUM6.Value

        A = CInt(PicTop + Int(GKeisuu * FormPlaceY))
        If A <= PicTop + PicHH Then
            PIC1.Top = CInt(PicTop + Int(GKeisuu * FormPlaceY))
        End If


    End Sub


#End Region

    Private Sub S_spb_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
    Private Sub S_spb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim A, B As Integer
        '=====
        Cnt5 = 0
        Cnt6 = 0
        '=====
        Try
            ' Settings must be read first, because everything below uses GAM_W and GAM_H.
            KanriRead()
            KanRead1()
            KanRead2()
            KanRead7()      '抽選画面のドラム枠色・スタートストップ使用
            KanReadG()      'フォームサイズ・位置

            ' Caps the size boxes at the screen size before DL_DATA fills them.
            NUM3.Maximum = GAM_H
            NUM4.Maximum = GAM_W

            ' Makes PIC1 match the screen aspect, and gives RC1 the same bounds.
            PIC1.Height = (PIC1.Width * GAM_H) / GAM_W       'PicBox
            RC1.Left = 16
            RC1.Top = 38
            RC1.Width = PIC1.Width
            RC1.Height = PIC1.Height

            PicWW = 480                         '枠の幅
            PicHH = (480 * GAM_H) / GAM_W       '枠の高さ

            PicLeft = 16
            PicTop = 38

            GKeisuu = PicWW / GAM_W

            '================================================================================================================================================
            A = GAM_W / 3
            B = GAM_H / 1.5

            ' For example, at 1920×1080: A = 640 and B = 720, so Nmax = 640.
            If A < B Then
                Nmax = A
            Else
                Nmax = B
            End If
            '================================================================================================================================================================================================

            LB7.Parent = PIC1
            ' With PIC1 as their parent, LB7 to LB9 use picture coordinates, and a Transparent
            ' back shows the picture behind them.
            LB8.Parent = PIC1
            LB9.Parent = PIC1

            LB101.Text = "画面解像度 : " & CStr(GAM_W) & "×" & CStr(GAM_H)

            ' DL_DATA runs before the layout calls, because its option handlers can change the
            ' flags those calls read.
            DL_DATA()
            Gamen_Set()         '画面サイズ、位置・大きさ、フォント
            Gamen_LBL()

            If BackGamUse = True Then
                ' Any failure here or above is caught and shown, leaving the form partly set up.
                PIC1.Image = New Bitmap(Image.FromFile(BackGamFNM.Replace("\", "/")))
            Else
                PIC1.Image = Nothing

            End If
            PIC1.Refresh()
            '================================================================================================================================================
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try

    End Sub

    ''' <summary>
    ''' Width edits update the setting at once and repaint, which resizes the preview.
    ''' </summary>
    Private Sub NUM4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUM4.ValueChanged
        FormSizeX = NUM4.Value
        PIC1.Refresh()
    End Sub

    Private Sub NUM3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUM3.ValueChanged
        FormSizeY = NUM3.Value
        PIC1.Refresh()
    End Sub

    Private Sub BT1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT1.Click
        If Cnt5 > 0 Then
            Cnt5 = Cnt5 - 1
        End If
        GamenCal_MaxMin()

    End Sub

    Private Sub BT2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT2.Click
        If Cnt5 < 4 Then
            Cnt5 = Cnt5 + 1
        End If
        GamenCal_MaxMin()

    End Sub
    Private Sub BT3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT3.Click
        If Cnt6 < 3 Then
            Cnt6 = Cnt6 + 1
        Else
            Cnt6 = 0
        End If
        GamenCal_itch()
    End Sub
    ''' <summary>
    ''' Size preset 0 selects full screen and returns early, because OPD1's handler sets the values.
    ''' Presets 1 to 4 divide the screen by Cnt5 + 1, e.g. Cnt5 = 2 at 1920×1080 gives 640×360.
    ''' Checking OPD2 also clears the overlay flags.
    ''' </summary>
    Private Sub GamenCal_MaxMin()
        Select Case Cnt5
            Case 0
                OPD1.Checked = True
                Exit Sub
            Case 1
                OPD2.Checked = True
                FormSizeA = False
                FormSizeX = GAM_W / 2
                FormSizeY = GAM_H / 2

            Case 2
                OPD2.Checked = True
                FormSizeA = False
                FormSizeX = GAM_W / 3
                FormSizeY = GAM_H / 3

            Case 3
                OPD2.Checked = True
                FormSizeA = False
                FormSizeX = GAM_W / 4
                FormSizeY = GAM_H / 4

            Case 4
                OPD2.Checked = True
                FormSizeA = False
                FormSizeX = GAM_W / 5
                FormSizeY = GAM_H / 5
        End Select
        NUM4.Value = FormSizeX
        NUM3.Value = FormSizeY
        PIC1.Refresh()

    End Sub
    ''' <summary>
    ''' Corners are 0 top-left, 1 top-right, 2 bottom-right and 3 bottom-left, using the current
    ''' size. For example, a width of 640 on a 1920 screen gives X = 1280 for the right-hand
    ''' corners.
    ''' </summary>
    Private Sub GamenCal_itch()
        Select Case Cnt6
            Case 0
                FormPlaceX = 0
                FormPlaceY = 0
            Case 1
                FormPlaceX = GAM_W - FormSizeX
                FormPlaceY = 0
            Case 2
                FormPlaceX = GAM_W - FormSizeX
                FormPlaceY = GAM_H - FormSizeY
            Case 3
                FormPlaceX = 0
                FormPlaceY = GAM_H - FormSizeY
        End Select
        NUM5.Value = FormPlaceX
        NUM6.Value = FormPlaceY
        PIC1.Refresh()

    End Sub

    Private Sub LB2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB2.Click


    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub
End Class
