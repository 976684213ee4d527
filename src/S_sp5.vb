''' <summary>
''' Settings form for a preview image, a sound file and a numeric time value, with a scaled preview
''' box. Load reads the stored settings, sizes the preview to the GAM_W:GAM_H ratio and fills the
''' controls through DL_DATA. The file buttons and the test button act at once: the file buttons
''' update the shared file names, and the test button plays or stops the sound through MCI under the
''' alias MySound. Saving copies the controls back through up_data, calls KanSet8 and closes the
''' form. Closing stops any sound still playing.
''' </summary>
Public Class S_sp5

    ''' <summary>
    ''' Logical preview size, set in Load: the width is fixed at 480 and the height keeps the
    ''' GAM_W:GAM_H ratio.
    ''' </summary>
    Dim PicWW As Single
    Dim PicHH As Single
    Dim PicLeft As Integer
    Dim PicTop As Integer

    ''' <summary>
    ''' Preview pixels per screen unit, PicWW / GAM_W. For example, with a GAM_W of 960 it is 0.5.
    ''' </summary>
    Dim GKeisuu As Single

    ''' <summary>
    ''' True from the moment MySound is opened until it is stopped and closed. FormClosing reads it
    ''' so a running test is not left open.
    ''' </summary>
    Dim TstR1 As Boolean

    ''' <summary>
    ''' Toggles between playing and stopping. Both branches address the sound by the alias MySound,
    ''' so the open and close commands must stay paired.
    ''' </summary>
    Private Sub CmdTst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdTst.Click
        Dim WaitFnm As String
        Dim KekaSTR As String

        If TstR1 = False Then
            TstR1 = True
            CmdTst.Text = "STOP"
            'ウエイットサウンド
            WaitFnm = String.Format("open ""{0}"" alias MySound", WaitSndFnm)
            KekaSTR = ""
            mciSendString(WaitFnm, KekaSTR, 0, 0)
            KekaSTR = "play MySound"
            WaitFnm = ""
            mciSendString(KekaSTR, WaitFnm, 0, 0)
        Else
            TstR1 = False
            CmdTst.Text = "テスト"

            KekaSTR = "stop MySound"
            WaitFnm = ""
            mciSendString(KekaSTR, WaitFnm, 0, 0)

            ' Closing frees the alias, so the next test can open MySound again.
            KekaSTR = "close MySound"
            WaitFnm = ""
            mciSendString(KekaSTR, WaitFnm, 0, 0)

        End If
    End Sub


    Private Sub S_sp5_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' If a test is still running, the sound is stopped and closed the same way as the second press
    ''' of the test button.
    ''' </summary>
    Private Sub S_sp5_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim WaitFnm As String
        Dim KekaSTR As String
        If TstR1 = True Then
            KekaSTR = "stop MySound"
            WaitFnm = ""
            mciSendString(KekaSTR, WaitFnm, 0, 0)
            KekaSTR = "close MySound"
            WaitFnm = ""
            mciSendString(KekaSTR, WaitFnm, 0, 0)
        End If

    End Sub

    Private Sub S_sp5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Const PicWV As Long = 480

        ' Any exception below shows the LOAD ERR message, and the rest of the loading is skipped.
        Try

            TstR1 = False

            KanRead8()
            KanReadG()

            ' The box and its outline RC1 take the GAM_W:GAM_H aspect ratio. For example, a
            ' 480-wide box with 800×600 gives a height of 360.
            PIC1.Height = PIC1.Width * (GAM_H) / GAM_W
            RC1.Left = PIC1.Left
            RC1.Top = PIC1.Top
            RC1.Width = PIC1.Width
            RC1.Height = PIC1.Height

            PicWW = PicWV
            PicHH = (PicWV * GAM_H) / GAM_W

            ' The original position is kept here because PIC1_Paint moves the box relative to it.
            PicLeft = PIC1.Left
            PicTop = PIC1.Top

            GKeisuu = PicWW / GAM_W

            Gamen_Set()

            DL_DATA()
            PIC1.Refresh()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
            Exit Sub
        End Try


    End Sub

    Private Sub Gamen_Set()

        Dim F1 As Long

    End Sub

    ''' <summary>
    ''' Copies the shared settings into the controls. When the image option is on, it also loads the
    ''' preview and its information line.
    ''' </summary>
    Private Sub DL_DATA()

        If (TkGamUse = True) Then
            OP1.Checked = True
            PIC1.Image = New Bitmap(Image.FromFile(TkGamFnm.Replace("\", "/")))
            PICT_CAL1()
        Else
            OP2.Checked = True
            PIC1.Image = Nothing
        End If

        If WaitSndUse = True Then
            OP3.Checked = True
        Else
            OP4.Checked = True
        End If

        ' A time below 1 is replaced by 3 in the shared value itself, not only in the display.
        If TkTime < 1 Then
            TkTime = 3
        End If
        NUM1.Text = TkTime

        TXT1.Text = TkGamFnm
        TXT2.Text = WaitSndFnm

    End Sub

    ''' <summary>
    ''' Reverses DL_DATA by writing the control states back into the shared settings.
    ''' </summary>
    Private Sub up_data()

        If OP1.Checked = True Then
            TkGamUse = True
        Else
            TkGamUse = False
        End If

        If OP3.Checked = True Then
            WaitSndUse = True
        Else
            WaitSndUse = False
        End If

        ' NUM1.Text is converted implicitly and feeds both TkTime and WaitTime. Text that is not a
        ' number raises an error, which reaches Err_1 in CmdUpd_Click.
        TkTime = NUM1.Text

        TkGamFnm = TXT1.Text
        WaitSndFnm = TXT2.Text
        WaitTime = NUM1.Text

    End Sub

    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        Dim NetA As Long

        On Error GoTo Err_1
        ' The style 36 is a Yes/No question box (4 + 32). Any answer other than Yes leaves the
        ' form untouched.
        NetA = MsgBox("設定を登録しますか？", 36, "確認")
        If NetA <> vbYes Then Exit Sub

        Call up_data()
        Call KanSet8()

        NetA = MsgBox("登録しました。", MsgBoxStyle.OkOnly)

        ' The form closes whether saving succeeded or failed.
        Call Me.Close()
        Exit Sub

Err_1:
        NetA = MsgBox("データが不正です。", MsgBoxStyle.Exclamation, "登録エラー")

        Call Me.Close()
        Exit Sub
    End Sub

    Private Sub TXT1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT1.KeyDown
        ' Enter or Down jumps to the save button, and Handled suppresses the text box's own
        ' handling of the key.
        If e.KeyCode = Keys.Return Or e.KeyCode = Keys.Down Then
            e.Handled = True
            CmdUpd.Focus()
        End If
    End Sub

    Private Sub CmdS2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdS2.Click
        Dim FileDlg As New OpenFileDialog()
        With FileDlg
            .InitialDirectory = DirOf(WaitSndFnm)
            .Filter = "ｻｳﾝﾄﾞﾌｧｲﾙ(MIDI/MP3)|*.mid;*.MP3|すべてのﾌｧｲﾙ(*.*)|*.*"
            .FilterIndex = 1
            .RestoreDirectory = True
        End With
        ' The shared file name changes right away, before saving. Cancel leaves it unchanged.
        If FileDlg.ShowDialog() = DialogResult.OK Then
            'OKボタンがクリックされたとき
            WaitSndFnm = FileDlg.FileName
            TXT2.Text = WaitSndFnm
        End If
        FileDlg = Nothing
    End Sub

    Private Sub CmdS1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdS1.Click
        Dim FileDlg As New OpenFileDialog()
        With FileDlg
            .InitialDirectory = DirOf(TkGamFnm)
            .Filter = "画像ﾌｧｲﾙ(BMP/GIF/JPG/PNG)|*.BMP;*.GIF;*.JPG;*.PNG|すべてのファイル(*.*)|*.*"
            .FilterIndex = 1
            .RestoreDirectory = True
        End With

        If FileDlg.ShowDialog() = DialogResult.OK Then
            'OKボタンがクリックされたとき
            TkGamFnm = FileDlg.FileName
            TXT1.Text = TkGamFnm
            ' The preview and its information line are refreshed from the newly chosen image.
            PIC1.Image = New Bitmap(Image.FromFile(TkGamFnm.Replace("\", "/")))
            PICT_CAL1()
        End If
        FileDlg = Nothing
    End Sub

    ''' <summary>
    ''' Reads the image size and disposes the image straight after, then builds the info line: file
    ''' size with thousands separators, size in dots and stretch factors. For example, with a GAM_W
    ''' of 1024 and a 512-wide image, the factor is 2.00.
    ''' </summary>
    Private Sub PICT_CAL1()

        Dim PicW1 As Long
        Dim PicH1 As Long

        Dim KeisuKi As Single
        Dim KeisuYo As Single

        Dim Str1 As String
        Dim Str2 As String
        Dim Str3 As String
        Dim Pico As Image

        Pico = Image.FromFile(TkGamFnm.Replace("\", "/"))
        PicW1 = Pico.Width
        PicH1 = Pico.Height
        Pico.Dispose()
        Str1 = "ファイルサイズ : " & Format(FileLen(TkGamFnm), "#,###") & " Byte"
        Str2 = " 画像サイズ : " & PicW1 & "×" & PicH1 & " DOT"

        ' A zero width or height leaves that factor at 0 instead of dividing by zero.
        If PicW1 >= 1 Then
            KeisuKi = GAM_W / PicW1
        End If

        If PicH1 >= 1 Then
            KeisuYo = GAM_H / PicH1
        End If

        Str3 = "伸縮率 : " & Format(KeisuKi, "0.00") & "×" & Format(KeisuYo, "0.00") & " (倍)"

        LL2.Text = Str1 & "  " & Str2 & "  " & Str3

    End Sub

    Private Sub GroupBox6_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox6.Enter

    End Sub

    Private Sub OP1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OP1.CheckedChanged

    End Sub

    Private Sub PIC1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PIC1.Click

    End Sub

    Private Sub PIC1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PIC1.Paint
        Dim DrmPL As Single
        Dim DrmPW As Single
        Dim DrmPH As Single

        Dim BairituW As Single
        Dim BairituH As Single

        BairituH = PicHH / GAM_H
        BairituW = PicWW / GAM_W
        DrmPH = BairituH * ((DrmSizeValue) + (DrmSizeValue / 2))    '高さ
        DrmPW = BairituW * DrmSizeValue         '幅

        DrmPL = BairituH * (DrmPlaceY)
        DrmPW = BairituW * (DrmPlaceX)

        ' The box is scaled to the form size. For example, with PicWW at 480 and FormSizeX at half
        ' of GAM_W, the width becomes 240.
        If FormSizeA = False Then

            PIC1.Width = CInt(PicWW * FormSizeX / GAM_W)
            PIC1.Height = CInt(PicHH * FormSizeY / GAM_H)

        End If

        ' The form position is converted to preview pixels through GKeisuu and added to the origin
        ' saved in Load.
        PIC1.Left = (PicLeft + GKeisuu * FormPlaceX)
        PIC1.Top = (PicTop + GKeisuu * FormPlaceY)

        ' The outline RC1 shows only when the box is smaller than the full screen and FormSizeA is
        ' off.
        If FormSizeA = True Or (FormSizeX = GAM_W And FormSizeY = GAM_H) Then
            RC1.Visible = False
        Else
            RC1.Visible = True
        End If
    End Sub
End Class
