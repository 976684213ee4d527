' Settings form for a preview of the draw screen. PIC1 stands in for the whole screen at a width
' of 480, so screen coordinates are scaled by 480 / GAM_W. Load sizes the preview, calls the Kan*
' read routines and then DL_DATA, which copies the shared setting variables into the radio
' buttons. Setting Checked there fires the same CheckedChanged handlers the user triggers; they
' write the shared variables at once and call Gamen_LBL to restyle LB7 and LB8. CmdUpd_Click
' gathers every option through up_data and calls KanSet7; if the drum transparency flag changed,
' it reopens S_rnd3 once per drum. PIC1_Paint draws the three-column drum frame and moves and
' resizes PIC1 to match the form settings.
Imports Microsoft.VisualBasic.PowerPacks

Public Class S_sp4
    ''' <summary>
    ''' Size of the preview in pixels: always 480 wide, with a height that keeps the GAM_W:GAM_H
    ''' aspect ratio.
    ''' </summary>
    Private PicWW, PicHH As Single
    ''' <summary>
    ''' Designer position of PIC1, kept so PIC1_Paint can shift the box from a fixed origin instead
    ''' of from where it was last moved.
    ''' </summary>
    Private PicLeft, PicTop As Integer
    ''' <summary>
    ''' Factor from screen pixels to preview pixels. For example, GAM_W = 1920 gives 0.25.
    ''' </summary>
    Private GKeisuu As Single
    ''' <summary>
    ''' Full path of trans7.png in the application directory, shown in PIC1 while transparent mode
    ''' is on.
    ''' </summary>
    Dim TransFlname As String
    ''' <summary>
    ''' TrsDrmflg as it was when the form loaded. CmdUpd_Click compares against it to decide whether
    ''' the reels must be rebuilt.
    ''' </summary>
    Private PreTrsDrmFlg As Boolean
    Private Sub S_sp4_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub S_sp4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' PIC1 keeps its designer width and takes its height from the screen aspect ratio. For
            ' example, width 480 at 1920×1080 gives height 270.
            PIC1.Height = PIC1.Width * GAM_H / GAM_W
            Me.RC1.Left = Me.PIC1.Left : Me.RC1.Top = Me.PIC1.Top
            Me.RC1.Width = Me.PIC1.Width : Me.RC1.Height = Me.PIC1.Height

            ' For 1920×1080: PicHH = 480 × 1080 / 1920 = 270 and GKeisuu = 0.25.
            PicWW = 480 : PicHH = 480 * GAM_H / GAM_W
            PicLeft = PIC1.Left : PicTop = PIC1.Top
            GKeisuu = PicWW / GAM_W
            ' Making PIC1 the parent puts the label coordinates relative to the picture box. It
            ' also lets a Transparent back colour show PIC1's image instead of the form.
            Me.LB7.Parent = Me.PIC1 : Me.LB8.Parent = Me.PIC1 : Me.LB9.Parent = Me.PIC1

            Me.LB101.Text = "画面解像度 : " & GAM_W & "×" & GAM_H

            TransFlname = My.Application.Info.DirectoryPath & "\trans7.png"
            ' The read calls must finish before DL_DATA, which turns the shared values they leave
            ' into radio button states.
            KanriRead() '管理設定レジストリの読み込み
            KanRead1() ' 環境設定レジストリの読み込み
            KanRead2() ' 環境設定レジストリの読み込み
            KanRead7() ' 環境設定レジストリの読み込み
            KanReadG() ' 環境設定レジストリの読み込み
            Call DL_DATA() '----１データ読込み
            Call Gamen_Set()
            Call Gamen_LBL() '--ラベルの設定
            Me.PIC1.Refresh()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try

    End Sub
    Private Sub Gamen_Set()
        ' Any failing statement, such as a bad font name, is skipped and the rest of the layout
        ' still runs.
        On Error Resume Next
        Dim Buff As Long
        Dim KI As Integer

        KI = 11
        LB9.ForeColor = ColorTranslator.FromWin32(見出文字色)
        ' LB9 shows only when KEY説明 is on and the start label is off, so the two never share the
        ' bottom of the preview.
        If KEY説明 = True And BackBtHyo = False Then 'スタート釦非表示
          LB9.Visible = True
        Else
          LB9.Visible = False
        End If


        Buff = GAM_W / 16 + GAM_W / 4 : Buff = Int(Buff)
        PIC1.Height = PIC1.Width * GAM_H / GAM_W
        ' RC1 is placed at a fixed 20,40 with the full preview size. It outlines the whole screen
        ' while PIC1 is shrunk to the form size.
        Me.RC1.Left = 20 : Me.RC1.Top = 40
        Me.RC1.Width = 480 : Me.RC1.Height = 480 * GAM_H / GAM_W
        LB9.Top = PIC1.Height - (PIC1.Height / 12)
        LB7.Font = New Font(見出FONT, KI, FontStyle.Regular)
        If 見出BOLD = True Then '-- ボールドスタイル
            LB7.Font = New Font(見出FONT, KI, LB7.Font.Style Or FontStyle.Bold)
        End If
        If 見出ITALIC = True Then '-- アイタリックスタイル
            LB7.Font = New Font(見出FONT, 11, LB7.Font.Style Or FontStyle.Italic)
        End If
        LB8.Font = New Font(SBFONT, KI, FontStyle.Regular)
        If SBBOLD = True Then
            LB8.Font = New Font(SBFONT, KI, LB9.Font.Style Or FontStyle.Bold)
        End If
        If SBITALIC = True Then
            LB8.Font = New Font(SBFONT, KI, LB9.Font.Style Or FontStyle.Italic)
        End If

        ' LB7 is always centred horizontally. With the stop button on, LB7 sits 1/16 of the height
        ' from the top and LB8 lines up with its left edge near the bottom. For a 270-high
        ' preview, LB7.Top ≈ 16.9 and LB8.Top = 270 − LB7.Height − 22.5.
        If ストップ使用 = True Then
            LB7.Left = (PIC1.Width - LB7.Width) / 2
            LB7.Top = PIC1.Height / 16
            LB8.Left = LB7.Left
            LB8.Top = PIC1.Height - LB7.Height - (PIC1.Height / 12)
            If BackBtHyo = True Then
                LB8.Visible = True
            Else
                LB8.Visible = False
            End If
        Else
            LB7.Left = (PIC1.Width - LB7.Width) / 2
            ' Without the stop button, LB7 moves higher (1/24 of the height) and is stretched to
            ' 1/7 of the height, e.g. 11.25 and about 38.6 for height 270.
            LB7.Top = PIC1.Height / 24
            LB7.Height = PIC1.Height / 7
            LB8.Visible = False
        End If

    End Sub
    Private Sub Gamen_LBL()
        Dim Pc As Color

        ' The BackColor set here matters only for style 0. The Select below sets BackColor again
        ' for every style.
        If BackMiHyo = True Then
            LB7.Visible = True : LB7.ForeColor = ColorTranslator.FromWin32(見出文字色) : LB7.BackColor = ColorTranslator.FromWin32(見出背景色)
        Else
            LB7.Visible = False
        End If
        ' Style codes shared with DL_DATA and up_data: 0 gives a 3D border on the stored
        ' background colour, 1 a 3D border on a transparent background, and any other value no
        ' border and no background.
        Select Case BackMiSyu
            Case 0 '--不透明
                LB7.BorderStyle = BorderStyle.Fixed3D : LB7.BackColor = ColorTranslator.FromWin32(見出背景色)
            Case 1 '--透明
                LB7.BorderStyle = BorderStyle.Fixed3D : LB7.BackColor = Color.Transparent
            Case Else '---なし
                LB7.BorderStyle = BorderStyle.None : LB7.BackColor = Color.Transparent
        End Select

        ' The start label shows only when both the stop button and BackBtHyo are on. BackBtHyo
        ' alone is not enough.
        If ストップ使用 = True And BackBtHyo = True Then
            LB8.Visible = True : LB8.ForeColor = ColorTranslator.FromWin32(スタート文字色) : LB8.BackColor = ColorTranslator.FromWin32(スタート背景色)
        Else
            LB8.Visible = False
        End If
        Select Case BackBtSyu
            Case 0 '--不透明
                LB8.BorderStyle = BorderStyle.Fixed3D : LB8.BackColor = ColorTranslator.FromWin32(スタート背景色)
            Case 1 '--透明
                LB8.BorderStyle = BorderStyle.Fixed3D : LB8.BackColor = Color.Transparent
            Case Else '---なし
                LB8.BorderStyle = BorderStyle.None : LB8.BackColor = Color.Transparent
        End Select

    End Sub
    Private Sub OPX1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OPX1.CheckedChanged
        If OPX1.Checked = True Then
            BackMiHyo = True
        Else
            BackMiHyo = False
        End If
        Call Gamen_LBL() '見出ラベル再表示
    End Sub

    ''' <summary>
    ''' Pushes the shared variables into the radio buttons. Each Checked assignment fires that
    ''' button's CheckedChanged handler, so the handlers also run during load.
    ''' </summary>
    Private Sub DL_DATA()
        Try
            ' Transparent mode loads trans7.png into the preview. Checking OPA1 here also runs
            ' OPA1_CheckedChanged, which switches the background, title and stop options off.
            If TrsFlg = True Then ' 透明
                Me.OPA1.Checked = True
                PIC1.Image = System.Drawing.Image.FromFile(TransFlname.Replace("\", "/"))
            Else
                Me.OPA2.Checked = True
            End If

            If TrsDrmflg = True Then
                Me.OPD1.Checked = True
            Else
                OPD2.Checked = True
            End If
            ' Baseline captured after the radio buttons are set; CmdUpd_Click reads it after
            ' saving.
            PreTrsDrmFlg = TrsDrmflg

            If TopHyo = True Then ' 最
                Me.OPB1.Checked = True
            Else
                Me.OPB2.Checked = True
            End If

            If GamHyoCtl = True Then
                Me.OPC1.Checked = True
            Else
                Me.OPC2.Checked = True
            End If

            If BackMiHyo = True Then
                OPX1.Checked = True
            Else
                OPX2.Checked = True
            End If

            Select Case BackMiSyu
                Case 0 '--不透明
                    OPX3.Checked = True
                Case 1 '--透明
                    OPX4.Checked = True
                Case Else '---なし
                    OPX5.Checked = True
            End Select

            If BackBtHyo = True Then
                Me.OPZ1.Checked = True
            Else
                Me.OPZ2.Checked = True
            End If

            Select Case BackBtSyu
                Case 0 '--不透明
                    OPZ3.Checked = True
                Case 1 '--透明
                    OPZ4.Checked = True
                Case Else '---なし
                    OPZ5.Checked = True
            End Select

            TXT1.Text = BackGamFNM
            If BackGamUse = True Then
                OP1.Checked = True
                ' FromFile raises an error for a missing or unreadable file. The Catch below then
                ' reports it, and the remaining statements in this method are skipped.
                PIC1.Image = New Bitmap(System.Drawing.Image.FromFile(BackGamFNM.Replace("\", "/")))
            Else
                OP2.Checked = True
                PIC1.Invalidate()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try

    End Sub
    ''' <summary>
    ''' Copies every radio button state back into the shared variables just before they are saved.
    ''' </summary>
    Private Sub up_data()
        Dim Buff As Long
        If OP1.Checked = True Then
            BackGamUse = True ' 表示
        Else
            BackGamUse = False ' しない
        End If
        If OPX1.Checked = True Then
            BackMiHyo = True
        Else
            BackMiHyo = False
        End If
        ' When none of OPX3 to OPX5 is checked, BackMiSyu keeps its earlier value. BackBtSyu below
        ' behaves the same way.
        If OPX3.Checked = True Then BackMiSyu = 0
        If OPX4.Checked = True Then BackMiSyu = 1
        If OPX5.Checked = True Then BackMiSyu = 2
        If OPA1.Checked = True Then
            TrsFlg = True
        Else
            TrsFlg = False
        End If

        If OPD1.Checked = True Then
            TrsDrmflg = True
        Else
            TrsDrmflg = False
        End If


        ' The display control can only be on together with transparency. If OPC1 is checked
        ' without it, the user is told and the flag is stored as off.
        If OPC1.Checked = True Then
            If TrsFlg = False Then
                Buff = MsgBox("表示コントロールは透過時のみ設定可能です。", MsgBoxStyle.Information, "制限")
                GamHyoCtl = False
            Else
                GamHyoCtl = True
            End If
        Else
            GamHyoCtl = False
        End If


        ' LB9 is hidden first and reappears only when the start label is off and KEY説明 is set,
        ' matching the rule in Gamen_Set.
        LB9.Visible = False
        If OPZ1.Checked = True Then
            BackBtHyo = True
        Else
            BackBtHyo = False
            If KEY説明 = True Then LB9.Visible = True
        End If
        If OPZ3.Checked = True Then BackBtSyu = 0
        If OPZ4.Checked = True Then BackBtSyu = 1
        If OPZ5.Checked = True Then BackBtSyu = 2
    End Sub

    ''' <summary>
    ''' Also clears OPX1 explicitly, so the title flag and its two buttons stay in step even if they
    ''' are not grouped together.
    ''' </summary>
    Private Sub OPX2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OPX2.CheckedChanged
        If OPX2.Checked = True Then
            BackMiHyo = False : OPX1.Checked = False
        End If
        Call Gamen_LBL() '見出ラベル再表示
    End Sub

    Private Sub OPX3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OPX3.CheckedChanged
        If OPX3.Checked = True Then BackMiSyu = 0
        Call Gamen_LBL() '見出ラベル再表示
    End Sub

    Private Sub OPX4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OPX4.CheckedChanged
        If OPX4.Checked = True Then BackMiSyu = 1
        Call Gamen_LBL() '見出ラベル再表示
    End Sub

    Private Sub OPZ1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OPZ1.CheckedChanged
        If OPZ1.Checked = True Then BackBtHyo = True
        Call Gamen_LBL() '釦ラベル再表示
    End Sub

    Private Sub OPZ2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OPZ2.CheckedChanged
        If OPZ2.Checked = True Then
            BackBtHyo = False : OPZ1.Checked = False
        End If
        Call Gamen_LBL() '釦ラベル再表示
    End Sub

    Private Sub OPZ3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OPZ3.CheckedChanged
        If OPZ3.Checked = True Then BackBtSyu = 0
        Call Gamen_LBL() '釦ラベル再表示
    End Sub

    Private Sub OPZ4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OPZ4.CheckedChanged
        If OPZ4.Checked = True Then BackBtSyu = 1
        Call Gamen_LBL() '釦ラベル再表示
    End Sub


    Private Sub OP1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OP1.CheckedChanged
        If OP1.Checked = True Then ' 表示
            BackGamUse = True
            ' The image is reloaded from BackGamFNM every time OP1 becomes checked, and PICT_CAL1
            ' refreshes the size line.
            PIC1.Image = New Bitmap(System.Drawing.Image.FromFile(BackGamFNM.Replace("\", "/")))
            Call PICT_CAL1() ' 画像サイズの解析
        End If

    End Sub

    Private Sub OP2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OP2.CheckedChanged
        ' Errors are ignored here, so unchecking OP1 or clearing the image can never stop the
        ' switch to no background.
        On Error Resume Next
        If OP2.Checked = True Then 'しない
            BackGamUse = False
            PIC1.Image = Nothing
            OP1.Checked = False
            PIC1.Invalidate()
        End If
    End Sub

    Private Sub CmdS0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdS0.Click
        Dim oFileDialog As OpenFileDialog
        Dim Buff As Long
        ' No background file can be chosen while transparency is on, because the preview then
        ' shows trans7.png instead.
        If TrsFlg = True Then '透過が設定されている場合
            Buff = MsgBox("透過設定になっています。", MsgBoxStyle.Information, "指定不可")
            Exit Sub
        End If

        oFileDialog = New OpenFileDialog
        With oFileDialog
            ' The dialog opens in the folder of the current background file.
            .InitialDirectory = DirOf(BackGamFNM)
            .Filter = "画像ﾌｧｲﾙ(BMP/GIF/JPG/PNG)|*.BMP;*.GIF;*.JPG;*.PNG|すべてのファイル(*.*)|*.*"
            .FilterIndex = 1
            .RestoreDirectory = True
            If oFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                BackGamFNM = oFileDialog.FileName
                Me.TXT1.Text = BackGamFNM
                Me.PIC1.Image = New Bitmap(System.Drawing.Image.FromFile(BackGamFNM.Replace("\", "/")))
                Call PICT_CAL1()
            End If
        End With
    End Sub
    ''' <summary>
    ''' Builds the status line in LL1 from the file size, the pixel size and the stretch factors
    ''' needed to fill the screen.
    ''' </summary>
    Private Sub PICT_CAL1()
        Const Keisu As Single = 1.05
        Dim Pic As Image
        Dim PicW, PicH As Long
        Dim Bairitu1, Bairitu2 As Single
        Dim Moji1, Moji2, Moji3 As String

        Pic = Image.FromFile(BackGamFNM.Replace("\", "/")) ' PICT FLE 決定
        PicW = Pic.Width : PicH = Pic.Height
        ' Only the dimensions are needed. Disposing releases the file that Image.FromFile keeps
        ' open.
        Pic.Dispose()

        Moji1 = "ファイルサイズ : " & Format(FileLen(BackGamFNM), "#,###") & " Byte"
        Moji2 = " 画像サイズ : " & PicW & "×" & PicH & " DOT"

        ' A zero width or height leaves the factor at 0, which shows as 0.00. For example, a
        ' 960×540 image on a 1920×1080 screen gives 2.00×2.00.
        If PicW >= 1 Then Bairitu1 = GAM_W / PicW
        If PicH >= 1 Then Bairitu2 = GAM_H / PicH
        Moji3 = "伸縮率 : " & Format(Bairitu1, "0.00") & "×" & Format(Bairitu2, "0.00") & " (倍)"

        Me.LL1.Text = Moji1 & "  " & Moji2 & "  " & Moji3

    End Sub

    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        Dim Buff As Long
        ' Any error in saving or in the rebuild dialogs lands at ERRSYORI, which reports it and
        ' closes the form.
        On Error GoTo ERRSYORI
        Buff = MsgBox("設定を登録しますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        If Buff <> MsgBoxResult.Yes Then Exit Sub
        ' up_data must run before KanSet7 so that the values being saved are the ones on screen.
        Call up_data()
        Call KanSet7() ' レジストレーション

        If TrsDrmflg <> PreTrsDrmFlg Then ' 透過要素の設定の変更がある場合
            Buff = MsgBox("ドラム透過が変更になりました。" & vbCrLf & "リールを再作成します。", MsgBoxStyle.Information, "リールの作成")
            ' With three drums, S_rnd3 is shown modally once per drum (DrmSetFlg 0, 1, 2) with
            ' DrmSizeCHG set each time. Otherwise it is shown once for drum 0.
            If DrmUse3 Then '３ドラムの場合
                DrmSizeCHG = True : DrmSetFlg = 0 '' 変更をある場合にはリールを再作成する。
                S_rnd3.ShowDialog()
                DrmSizeCHG = True : DrmSetFlg = 1 '' 変更をある場合にはリールを再作成する。
                S_rnd3.ShowDialog()
                DrmSizeCHG = True : DrmSetFlg = 2 '' 変更をある場合にはリールを再作成する。
                S_rnd3.ShowDialog()
            Else
                DrmSizeCHG = True : DrmSetFlg = 0 '' 変更をある場合にはリールを再作成する。
                S_rnd3.ShowDialog()
            End If
        End If
        Buff = MsgBox("登録しました。")
        Me.Close()

        Exit Sub
ERRSYORI:
        Buff = MsgBox("データが不正です。(Update)", MsgBoxStyle.Exclamation)
        Me.Close()
    End Sub

    Private Sub PIC1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PIC1.Paint
        Dim DrmW, DrmH, BairitsuH, BairitsuW As Single
        Dim Pen As Pen
        Dim Buff1, Buff2 As Single

        ' In transparent mode nothing is drawn, and PIC1 keeps its current size and position.
        If TrsFlg = True Then '透過が設定されている場合
            Exit Sub
        End If

        If BackGamUse = False Then
            PIC1.BackColor = ColorTranslator.FromWin32(抽選背景色)
        End If
        ' Scale from screen to preview, e.g. 270/1080 = 0.25 on both axes for 1920×1080.
        BairitsuH = PicHH / GAM_H
        BairitsuW = PicWW / GAM_W

        ' Each drum cell is DrmSizeValue wide and 1.5 × DrmSizeValue high. For DrmSizeValue 200 at
        ' scale 0.25: DrmW = 50, DrmH = 75, and the frame is 150 wide, split by lines at +50 and
        ' +100.
        DrmH = BairitsuH * ((DrmSizeValue + DrmSizeValue / 2))
        DrmW = BairitsuW * (DrmSizeValue)
        Buff2 = BairitsuH * DrmPlaceY
        Buff1 = BairitsuW * DrmPlaceX
        Pen = New Pen(ColorTranslator.FromWin32(ドラム枠色))
        Pen.Width = 1

        e.Graphics.DrawRectangle(Pen, Buff1, Buff2, DrmW * 3, DrmH)
        e.Graphics.DrawLine(Pen, Buff1 + DrmW, Buff2, Buff1 + DrmW, Buff2 + DrmH)
        e.Graphics.DrawLine(Pen, Buff1 + DrmW * 2, Buff2, Buff1 + DrmW * 2, Buff2 + DrmH)

        Pen.Dispose()

        ' Unless FormSizeA is set, PIC1 shrinks to the form size. For example, FormSizeX = 960 on
        ' a 1920 screen gives a width of 240.
        If FormSizeA = False Then
            PIC1.Width = PicWW * FormSizeX / GAM_W
            PIC1.Height = PicHH * FormSizeY / GAM_H
        End If


        ' The form position is scaled from the saved origin, e.g. FormPlaceX = 400 × 0.25 moves
        ' PIC1 100 pixels right.
        PIC1.Left = PicLeft + (GKeisuu * FormPlaceX)
        PIC1.Top = PicTop + (GKeisuu * FormPlaceY)
        ' The full-screen outline RC1 is needed only when the preview is smaller than the whole
        ' screen.
        If FormSizeA = True Or (FormSizeX = GAM_W And FormSizeY = GAM_H) Then
            RC1.Visible = False
        Else
            RC1.Visible = True
        End If

    End Sub


    Private Sub OPX5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OPX5.CheckedChanged
        If OPX5.Checked = True Then BackMiSyu = 2
        Call Gamen_LBL() '見出ラベル再表示
    End Sub

    Private Sub OPZ5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OPZ5.CheckedChanged
        If OPZ5.Checked = True Then BackBtSyu = 2
        Call Gamen_LBL() '釦ラベル再表示
    End Sub

    Private Sub OPA1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OPA1.CheckedChanged
        ' The options are switched off before the image is loaded, because checking OP2 runs
        ' OP2_CheckedChanged, which clears PIC1.Image. Loading trans7.png last keeps it on screen.
        If OPA1.Checked = True Then ' 透過する
            TrsFlg = True ' 透過するをセットする
            OP1.Checked = False ' 背景表示をオフに
            OPX1.Checked = False ' 抽選表題をオフに
            OPZ1.Checked = False ' 停止文字をオフに
            OP2.Checked = True ' 背景非表示をオン
            OPX2.Checked = True ' 表題非表示をオン
            OPZ2.Checked = True ' 停止文字非表示をオン

            PIC1.Image = System.Drawing.Image.FromFile(TransFlname.Replace("\", "/"))
        End If
    End Sub

    Private Sub OPA2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OPA2.CheckedChanged
        ' There is no Checked test, so this resets TrsFlg, clears the image and moves the drum
        ' option to OPD2 whenever OPA2 changes state in either direction.
        TrsFlg = False
        PIC1.Image = Nothing
        OPD1.Checked = False : OPD2.Checked = True
    End Sub

    ''' <summary>
    ''' Like OPB2's handler, this sets TopHyo on any change of the button, whether it became checked
    ''' or unchecked.
    ''' </summary>
    Private Sub OPB1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OPB1.CheckedChanged
        TopHyo = True
    End Sub

    Private Sub OPB2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OPB2.CheckedChanged
        TopHyo = False
    End Sub
    ''' <summary>
    ''' In transparent mode this only shows a notice. Otherwise it forces OP1 on and OP2 off.
    ''' </summary>
    Private Sub OP1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OP1.Click
        Dim Buff As Long
        If TrsFlg = True Then '透過状態だった場合
            Buff = MsgBox("透過設定になっています。", MsgBoxStyle.Information, "指定不可")
        Else
            OP1.Checked = True : OP2.Checked = False
        End If
    End Sub
    Private Sub OPX1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OPX1.Click
        Dim Buff As Long
        If TrsFlg = True Then '透過状態だった場合
            Buff = MsgBox("透過設定になっています。", MsgBoxStyle.Information, "指定不可")
        Else
            OPX1.Checked = True : OPX2.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The start label needs both transparency off and the stop button in use. Each failed
    ''' condition shows its own notice.
    ''' </summary>
    Private Sub OPZ1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OPZ1.Click
        Dim Buff As Long
        If TrsFlg = True Then '透過状態だった場合
            Buff = MsgBox("透過設定になっています。", MsgBoxStyle.Information, "指定不可")
            Exit Sub
        End If
        If ストップ使用 = False Then
            Buff = MsgBox("ストップボタンを使用するにしないと利用できません！", MsgBoxStyle.Information, "指定不可")
        Else
            OPZ1.Checked = True : OPZ2.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Drum transparency can only be chosen while transparency is on.
    ''' </summary>
    Private Sub OPD1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OPD1.Click
        Dim Buff As Long
        If TrsFlg = False Then '透過状態でない場合
            Buff = MsgBox("透過設定になっていません。", MsgBoxStyle.Information, "指定不可")
        Else
            OPD1.Checked = True : OPD2.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Turning drum transparency off is always allowed.
    ''' </summary>
    Private Sub OPD2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OPD2.Click
        OPD1.Checked = False : OPD2.Checked = True
    End Sub

End Class
