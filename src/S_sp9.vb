Public Class S_sp9
    ''' <summary>
    ''' Drum height captured at load; CmdUpd_Click compares the final DRM_H against it to decide
    ''' whether the reels must be rebuilt through S_rnd3.
    ''' </summary>
    Dim PreDrm_H As Long
    ''' <summary>
    ''' Upper bound for NUM1, the smaller of GAM_W/3 and GAM_H/1.5, so the three-column drum block
    ''' (3 sizes wide, 1.5 sizes tall) cannot exceed the screen in either direction.
    ''' </summary>
    Dim Nmax As Integer
    ''' <summary>
    ''' Preview scale: PicWW is fixed at 480 and PicHH keeps the screen's aspect ratio, so both axes
    ''' share one factor; Gamen_Set declares locals with the same names that hide these fields.
    ''' </summary>
    Dim PicWW As Single
    Dim PicHH As Single
    Dim PicLeft As Integer
    Dim PicTop As Integer
    ''' <summary>
    ''' Preview pixels per screen pixel; for a 1920×1080 screen it is 480/1920 = 0.25 and PicHH is
    ''' 270.
    ''' </summary>
    Dim GKeisuu As Single

    Private Sub S_sp9_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dispose()
    End Sub

    Private Sub S_sp9_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MM4 As Integer, MM5 As Integer
        Try
            Call KanriRead()
            Call KanRead1()
            Call KanRead2()
            Call KanRead7()
            Call KanReadG()

            ' Snapshot taken after the reads above, before any control event can change DRM_H.
            PreDrm_H = DRM_H
            'フォームサイズ・位置

            PIC1.Height = PIC1.Width * GAM_H / GAM_W
            ' RC1 keeps PIC1's original full-screen bounds, so it can outline the whole screen
            ' once PIC1 is shrunk to a smaller form size in PIC1_Paint.
            RC1.Left = PIC1.Left
            RC1.Top = PIC1.Top
            RC1.Width = PIC1.Width
            RC1.Height = PIC1.Height
            PicWW = 480
            PicHH = (480 * GAM_H) / GAM_W
            PicLeft = PIC1.Left
            PicTop = PIC1.Top
            GKeisuu = PicWW / GAM_W

            ' Assigning a Double to Integer rounds to nearest; for 1920×1080, MM4 = 640 and MM5 =
            ' 720, so Nmax = 640.
            MM4 = GAM_W / 3
            MM5 = GAM_H / 1.5

            If MM4 < MM5 Then
                Nmax = MM4
            Else
                Nmax = MM5
            End If
            NUM1.Minimum = 32
            NUM1.Maximum = Nmax
            NUM2.Maximum = GAM_W
            NUM3.Maximum = GAM_H

            ' With PIC1 as parent, the labels are positioned relative to the preview, and a
            ' Transparent BackColor shows the picture behind them.
            LB7.Parent = PIC1
            LB8.Parent = PIC1
            LB9.Parent = PIC1
            LB101.Text = "画面解像度 : " & CStr(GAM_W) & "×" & CStr(GAM_H)
            ' DL_DATA sets the option buttons and numeric controls, which fires their change
            ' handlers; these write back into the globals and repaint before the labels are laid
            ' out.
            Call DL_DATA()
            Call Gamen_Set()
            Call Gamen_LBL()
            If BackGamUse = True Then
                ' Backslashes in the stored path are converted to forward slashes before the file
                ' is opened; the loaded image is copied into a new Bitmap.
                PIC1.Image = New Bitmap(Image.FromFile(BackGamFNM.Replace("\", "/")))
            Else
                PIC1.Image = Nothing
            End If
            PIC1.Refresh()

        Catch ex As Exception
            ' Any exception ends the remaining load steps, and the form stays open in whatever
            ' state it reached.
            MsgBox(ex.Message, vbExclamation, "LOAD ERR")
        End Try
    End Sub
    '-    'ドラム設定計算１(サイズ)
    Sub Cal_AutoDrm1()
        'ドラムサイズ
        Dim nGx As Integer, nGy As Integer
        Dim Gx As Single
        ' Screen aspect ratio (height/width) chooses between the two formulas below.
        Gx = GAM_H / GAM_W
        If Gx < 0.7 Then
            DRM_W = Int(Gx / 0.75 * (30 * GAM_W / 32) / 3)
            DRM_H = DRM_W
        Else
            DRM_W = Int((30 * GAM_W / 32) / 3)
            DRM_H = DRM_W
        End If
        ' Whichever branch ran above, DRM_W is replaced here by the smaller of a quarter of the
        ' width and 40% of the height; for 1920×1080 that is min(480, 432) = 432.
        nGx = Int(GAM_W / 4)
        nGy = Int(0.4 * GAM_H)
        If nGx > nGy Then
            DRM_W = nGy
        Else
            DRM_W = nGx
        End If
        DRM_H = DRM_W
        DrmSizeValue = DRM_H
        ' Setting NUM1 raises NUM1_ValueChanged, which repositions the drum when placement is
        ' automatic. The value stays under Nmax because W/4 < W/3 and 0.4H < H/1.5, but it must
        ' also be at least NUM1.Minimum.
        NUM1.Value = DrmSizeValue
    End Sub
    '-    'ドラム設定計算２(位置)
    Sub Cal_AutoDrm2()

        ' Centers a block 3 sizes wide and 1.5 sizes tall; with size 432 on 1920×1080, X =
        ' (1920−1296)/2 = 312 and Y = (1080−648)/2 = 216.
        DrmPlaceY = (GAM_H - (3 * NUM1.Value) / 2) / 2
        DrmPlaceX = (GAM_W - 3 * NUM1.Value) / 2
        ' These assignments raise NUM2/NUM3 handlers that copy the values back to DrmPlaceX/Y and
        ' repaint.
        NUM2.Value = DrmPlaceX
        NUM3.Value = DrmPlaceY

    End Sub
    '-    '画面変数セット("LB7,LB8,LB9")
    Private Sub Gamen_Set()
        Dim PicWW As Single
        Dim PicHH As Single
        Dim Gx As Single
        Dim KK1 As Long

        PicHH = PIC1.Height
        Gx = GAM_H / GAM_W
        ' Header height grows for taller aspect bands; 1080/1920 = 0.5625 falls in the first band,
        ' giving PicHH/10.
        If Gx < 0.7 Then
            LB7.Height = PicHH / 10
            LB9.Height = PicHH / 10
        End If
        If 0.7 <= Gx And Gx < 0.775 Then
            LB7.Height = PicHH / 9
            LB9.Height = PicHH / 10
        End If
        If 0.775 <= Gx Then
            LB7.Height = PicHH / 8
            LB9.Height = PicHH / 10
        End If

        LB9.ForeColor = ColorTranslator.FromWin32(見出文字色)
        ' The key-help label shows only when help is enabled and the start button is not shown,
        ' since both sit near the bottom.
        If KEY説明 = True And BackBtHyo = False Then
            LB9.Visible = True
        Else
            LB9.Visible = False
        End If
        KK1 = Int(GAM_W / 16 + GAM_W / 4)
        LB7.Top = PIC1.Height / 36
        LB7.Left = PIC1.Width / 24
        LB7.Width = 22 * PIC1.Width / 24
        ' LB8 mirrors LB7: same size, with the same margin from the bottom edge as LB7 has from
        ' the top.
        LB8.Top = PIC1.Height - LB7.Top - LB7.Height
        LB8.Left = LB7.Left
        LB8.Width = LB7.Width
        LB8.Height = LB7.Height
        LB9.Top = PIC1.Height - PIC1.Height / 12

        If ストップ使用 = True Then
            If BackBtHyo = True Then
                LB8.Visible = True
            Else
                LB8.Visible = False
            End If
        Else
            LB8.Visible = False
        End If
        LB105.Text = "(設定範囲 " & "64-" & CStr(Nmax) & ")"
        If FormSizeA = True Then
            LB1.Text = "最大"
        Else
            LB1.Text = "任意"
        End If
        LB2.Text = "幅 : " & CStr(FormSizeX) & "DOT / 高 : " & CStr(FormSizeY) & "DOT"
        LB3.Text = "X : " & CStr(FormPlaceX) & " / Y : " & CStr(FormPlaceY)


    End Sub
    Private Sub Gamen_LBL()
        ' BackColor set here is overwritten by the Select Case below, which alone decides the
        ' final header background.
        If BackMiHyo = True Then '見出し
            LB7.Visible = True
            LB7.ForeColor = ColorTranslator.FromWin32(見出文字色)
            LB7.BackColor = ColorTranslator.FromWin32(見出背景色)
        Else
            LB7.Visible = False
        End If
        Select Case BackMiSyu
            Case 0 '一般
                LB7.BorderStyle = BorderStyle.Fixed3D
                LB7.BackColor = ColorTranslator.FromWin32(見出背景色)
            Case 1 '透過           
                LB7.BorderStyle = BorderStyle.Fixed3D
                LB7.BackColor = Color.Transparent
            Case Else '透過
                LB7.BorderStyle = BorderStyle.None
                LB7.BackColor = Color.Transparent
        End Select
        ' Same visibility rule as in Gamen_Set, applied again together with the start-button
        ' colors.
        If ストップ使用 = True And BackBtHyo = True Then
            LB8.Visible = True
            LB8.ForeColor = ColorTranslator.FromWin32(スタート文字色)
            LB8.BackColor = ColorTranslator.FromWin32(スタート背景色)
        Else
            LB8.Visible = False
        End If
        Select Case BackBtSyu
            Case 0 '一般
                LB8.BorderStyle = BorderStyle.Fixed3D
                LB8.BackColor = ColorTranslator.FromWin32(スタート背景色)
                'コマンド色
            Case 1 '透過
                LB8.BorderStyle = BorderStyle.Fixed3D
                LB8.BackColor = Color.Transparent
            Case Else '透過
                LB8.BorderStyle = BorderStyle.None
                LB8.BackColor = Color.Transparent
        End Select

    End Sub

    Private Sub PIC1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PIC1.Paint
        Dim Direct_X As Single
        Dim Direct_Y As Single
        Dim KW As Single
        Dim KH As Single
        Dim DRWW As Single
        Dim DRWH As Single
        Dim DrawPEN As Pen
        Dim HBrush As SolidBrush

        ' KH and KW are equal because PicHH = 480·GAM_H/GAM_W; at 1920 wide both are 0.25.
        KH = PicHH / GAM_H
        KW = PicWW / GAM_W

        ' Each drum column is one size wide and 1.5 sizes tall; size 432 gives DRWW 108 and DRWH
        ' 162, drawn at (78, 54) with total width 324.
        DRWH = KH * (DrmSizeValue + DrmSizeValue / 2)  '幅をグラフィック解像度に換算
        DRWW = KW * (DrmSizeValue * 1)  '幅をグラフィック解像度に換算
        Direct_Y = KH * DrmPlaceY
        Direct_X = KW * DrmPlaceX

        ' With a background image the picture shows through, so the solid fill is skipped.
        If BackGamUse <> True Then
            HBrush = New SolidBrush(ColorTranslator.FromWin32(抽選背景色))
            e.Graphics.FillRectangle(HBrush, 0, 0, PIC1.Width, PIC1.Height)
        End If
        DrawPEN = New Pen(ColorTranslator.FromWin32(ドラム枠色))
        DrawPEN.Width = 1
        ' The outer box spans three columns; the two lines below split it into three equal drums.
        e.Graphics.DrawRectangle(DrawPEN, Direct_X, Direct_Y, 3 * DRWW, DRWH)
        e.Graphics.DrawLine(DrawPEN, Direct_X + DRWW, Direct_Y, Direct_X + DRWW, Direct_Y + DRWH)
        e.Graphics.DrawLine(DrawPEN, Direct_X + 2 * DRWW, Direct_Y, Direct_X + 2 * DRWW, Direct_Y + DRWH)

        DrawPEN.Dispose()
        ' In non-maximized mode the preview is resized to the form's size in the same scale, and
        ' it is moved by the scaled form position.
        If FormSizeA <> True Then
            PIC1.Width = PicWW * FormSizeX / GAM_W
            PIC1.Height = PicHH * FormSizeY / GAM_H
        End If
        PIC1.Left = PicLeft + GKeisuu * FormPlaceX
        PIC1.Top = PicTop + GKeisuu * FormPlaceY

        ' RC1 outlines the full screen only when the form is smaller than the screen.
        If FormSizeA = True Or (FormSizeX = GAM_W And FormSizeY = GAM_H) Then
            RC1.Visible = False
        Else
            RC1.Visible = True
        End If
        LB111.Text = CStr(FormSizeX) & "  " & CStr(FormSizeY) & "  " & CStr(FormSizeA)

    End Sub

    Private Sub DL_DATA()
        ' Errors such as a stored value outside a control's range are skipped, leaving that
        ' control at its previous value.
        On Error Resume Next
        'サイズ
        If DrmSizeA = True Then
            ' Checking either option fires its CheckedChanged handler, so auto mode recalculates
            ' the size immediately.
            OPA1.Checked = True
        Else
            OPA2.Checked = True
        End If        '位置
        If DrmPlaceA = True Then
            OPB1.Checked = True
        Else
            OPB2.Checked = True
        End If
        'サイズ
        NUM1.Value = DrmSizeValue
        'X座標
        NUM2.Value = DrmPlaceX
        'Y座標
        NUM3.Value = DrmPlaceY
    End Sub

    Private Sub OPA1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPA1.CheckedChanged
        If OPA1.Checked = True Then
            DrmSizeA = True
            NUM1.Enabled = False
        End If
        ' This runs whether OPA1 became checked or unchecked, so switching to manual also resets
        ' NUM1 to the computed size.
        Call Cal_AutoDrm1()
    End Sub

    Private Sub OPB1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OPB1.CheckedChanged
        If OPB1.Checked = True Then
            DrmPlaceA = True
            NUM2.Enabled = False
            NUM3.Enabled = False
        End If
        ' Likewise runs on both check and uncheck, recentering the drum either way.
        Cal_AutoDrm2()
    End Sub

    Private Sub NUM1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUM1.ValueChanged
        ' DRM_H follows NUM1 so the update check sees the new size.
        DrmSizeValue = NUM1.Value
        DRM_H = NUM1.Value
        DRM_W = NUM1.Value
        If DrmPlaceA = True Then
            Call Cal_AutoDrm2()
        End If
        PIC1.Refresh()
    End Sub

    Private Sub NUM3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUM3.ValueChanged
        DrmPlaceY = NUM3.Value
        PIC1.Refresh()
    End Sub

    Private Sub CmdUpd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        ' Any error below jumps to L0, reports invalid data, and closes the form without the
        ' success message.
        On Error GoTo L0
        Dim RET As Long
        RET = MsgBox("設定を登録しますか？", vbInformation + vbYesNo, "確認")
        If RET = vbNo Then Exit Sub
        ' Copies the control state into the globals before KanSetG runs, so it sees the edited
        ' values.
        Call up_data()
        Call KanSetG()
        ' With DrmUse3, the reel dialog is shown once for each DrmSetFlg 0, 1 and 2, with
        ' DrmSizeCHG set before each; otherwise only set 0.
        If DRM_H <> PreDrm_H Then
            RET = MsgBox("ドラムサイズが変更になりました。(" & PreDrm_H & "→" & DRM_H & "DOT)" & vbCrLf & "リールを再作成します。", vbInformation, "リールの作成")
            If DrmUse3 = True Then
                DrmSizeCHG = True
                DrmSetFlg = 0
                S_rnd3.ShowDialog()
                DrmSizeCHG = True
                DrmSetFlg = 1
                S_rnd3.ShowDialog()
                DrmSizeCHG = True
                DrmSetFlg = 2
                S_rnd3.ShowDialog()
            Else
                DrmSizeCHG = True
                DrmSetFlg = 0
                S_rnd3.ShowDialog()
            End If

        End If
        MsgBox("登録しました。")
        Me.Close()
        Exit Sub
L0:
        RET = MsgBox("データが不正です。(Update)", vbExclamation)
        Me.Close()
    End Sub

    Private Sub up_data()
        ' Rebuilds the flags from the option buttons rather than trusting the handler-set globals.
        If OPA1.Checked = True Then
            DrmSizeA = True
        Else
            DrmSizeA = False
        End If
        If OPB1.Checked = True Then
            DrmPlaceA = True
        Else
            DrmPlaceA = False
        End If
        DrmSizeValue = NUM1.Value
        DrmPlaceX = NUM2.Value
        DrmPlaceY = NUM3.Value
    End Sub

    Private Sub OPA2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OPA2.CheckedChanged
        If OPA2.Checked = True Then
            DrmSizeA = False
            NUM1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Manual placement unlocks both coordinate inputs; auto placement locked them in
    ''' OPB1_CheckedChanged.
    ''' </summary>
    Private Sub OPB2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OPB2.CheckedChanged
        If OPB2.Checked = True Then
            DrmPlaceA = False
            NUM2.Enabled = True
            NUM3.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Manual X edits go straight to the global and repaint the preview.
    ''' </summary>
    Private Sub NUM2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUM2.ValueChanged
        DrmPlaceX = NUM2.Value
        PIC1.Refresh()
    End Sub

    ''' <summary>
    ''' Empty event handlers; they take no action.
    ''' </summary>
    Private Sub Label12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label12.Click

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click

    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click

    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub

    Private Sub LB105_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB105.Click

    End Sub

    Private Sub PIC1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PIC1.Click

    End Sub
End Class
