''' <summary>
''' A settings form for the multi-draw display: it loads values from the settings and user files
''' into shared module variables, shows them as radio buttons, a number box and five text boxes, and
''' previews the result on three picture boxes. Load runs the reads first, then DL_DATA to fill the
''' controls, then Gamen_Set to size and lay out the previews. Most option handlers write a module
''' variable and restyle or move a preview label at once. CmdUpd_Click recomputes every value from
''' the controls in UP_DATA, adjusts conflicting choices, and only then calls KanSetD.
''' </summary>
Public Class S_sp8
    ''' <summary>
    ''' Holds LB8's Top as it was when the form loaded, before Gamen_Set and LB8_HYO move it.
    ''' </summary>
    Dim top55 As Long
    ''' <summary>
    ''' Control names "TXT0" to "TXT4", built in Load and used to find the text boxes by name; VB
    ''' bounds give five slots, 0 to 4.
    ''' </summary>
    Dim TxtN(4) As String
    ''' <summary>
    ''' The five text boxes in name order, so that slot i matches MltNiTxt(i) in DL_DATA, UP_DATA
    ''' and Txtx_Validating.
    ''' </summary>
    Dim Txtx(4) As TextBox
    Dim LxbN(4) As String
    Dim Lxbx(4) As Label

    Private Sub S_sp8_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Each step here depends on the ones before it, and any exception stops the rest, so the form
    ''' can open only partly set up.
    ''' </summary>
    Private Sub S_sp8_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim a As Short
        Try
            'フォームの設定

            For a = 0 To 4
                '初期設定
                TxtN(a) = "TXT" & CStr(a)
                LxbN(a) = "LBX" & CStr(a)
            Next

            ' Me.Controls(name) finds only direct children of the form, and returns Nothing when
            ' no control has that name.
            For a = 0 To 4
                'テキストボックス設定
                Txtx(a) = Me.Controls(TxtN(a))
                Lxbx(a) = Me.Controls(LxbN(a))
            Next

            '関連イベント
            For a = 0 To 4
                ' A Nothing slot makes AddHandler throw, which lands in the Catch below and skips
                ' the settings reads.
                AddHandler Txtx(a).Enter, AddressOf Txtx_Enter
                AddHandler Txtx(a).Validating, AddressOf Txtx_Validating
                AddHandler Txtx(a).KeyDown, AddressOf Txtx_KeyDown
            Next
            top55 = LB8.Top

            '環境設定(SLLOT.ini)の読み込み
            KanriRead()
            KanRead1()
            KanRead2()
            KanReadD()
            KanReadG()

            'ユーザー設定(UDATA.dat)のロード
            DL_DATA()

            '読込後のセット
            Gamen_Set()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try

    End Sub

    ''' <summary>
    ''' Selects the whole text so typing replaces it; the index comes from CtrlArr.GetIndex matching
    ''' the sender against Txtx.
    ''' </summary>
    Private Sub Txtx_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        '選択されたテキストを編集しやすいように中身をすべて選択
        Dim a% = CtrlArr.GetIndex(sender, Txtx)
        Txtx(a).SelectionStart = 0
        Txtx(a).SelectAll()
    End Sub

    ''' <summary>
    ''' Enter and Down move focus to the next box and Up to the previous one; setting Handled stops
    ''' the key's default action.
    ''' </summary>
    Private Sub Txtx_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Dim Index% = CtrlArr.GetIndex(sender, Txtx)
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
            e.Handled = True
            ' At index 4 (or 0 for Up) there is no neighbour, so focus stays where it is.
            If Index < 4 Then Txtx(Index + 1).Focus()
        ElseIf e.KeyCode = Keys.Up Then
            e.Handled = True
            If Index > 0 Then Txtx(Index - 1).Focus()
        End If
    End Sub

    ''' <summary>
    ''' Copies the box's text to MltNiTxt as soon as focus leaves it, so the shared array follows
    ''' the screen before UP_DATA copies it again.
    ''' </summary>
    Private Sub Txtx_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim Index% = CtrlArr.GetIndex(sender, Txtx)
        MltNiTxt(Index) = Txtx(Index).Text
    End Sub

    ''' <summary>
    ''' Setting Checked here fires the matching CheckedChanged handlers, so loading also rewrites
    ''' the module variables and moves LB8, LB5 and LB6. With On Error Resume Next, a failing line
    ''' is skipped and the rest still run.
    ''' </summary>
    Private Sub DL_DATA()
        '各設定値を画面に表示する
        On Error Resume Next
        Dim a As Short
        ' Values outside 0 to 2 match no case, so no button in this group is checked by this code.
        Select Case MltUse
            Case 0
                OO3.Checked = True
            Case 1
                OO1.Checked = True
            Case 2
                OO2.Checked = True
        End Select
        For a = 0 To 4
            Txtx(a).Text = MltNiTxt(a)
        Next
        ' NumericUpDown.Value throws when MltMax is outside its Minimum and Maximum; Resume Next
        ' then leaves the old value.
        NUM1.Value = MltMax
        Select Case MltResHYo
            Case 0
                OPA1.Checked = True
            Case 1
                OPA2.Checked = True
        End Select
        Select Case MltStartSet
            Case 0
                OPB1.Checked = True
                LB8.Text = "３回分の抽選"
            Case 1
                OPB2.Checked = True
                LB8.Text = "ＢＥＴ ‐ ３"
            Case 2
                OPB3.Checked = True
                LB8.Text = "ＳＴＯＣＫ ‐ ３"
            Case 3
                OPB4.Checked = True
                LB8.Text = "任意テキスト１‐１０"
        End Select
        ' Only choice 3 (OPB4) lets the five text boxes be edited; this code never enables them,
        ' so they keep their designer state for choice 3.
        If MltStartSet <> 3 Then
            For a = 0 To 4
                Txtx(a).Enabled = False
            Next
        End If
        ' Here and in the groups below, any value not listed falls to Case Else, so one button is
        ' always checked.
        Select Case MltStartSyu
            Case 0
                OA1.Checked = True
            Case 1
                OA2.Checked = True
            Case Else
                OA3.Checked = True
        End Select
        Select Case MltHyoAtaSyu
            Case 0
                OB1.Checked = True
            Case 1
                OB2.Checked = True
            Case Else
                OB3.Checked = True
        End Select
        Select Case MltHyoFleSyu
            Case 0
                OC1.Checked = True
            Case 1
                OC2.Checked = True
            Case Else
                OC3.Checked = True
        End Select
        Select Case MltItch
            Case 0
                OD1.Checked = True
            Case 1
                OD2.Checked = True
            Case 2
                OD3.Checked = True
            Case Else
                OD4.Checked = True
        End Select
        Select Case MltKey
            Case 0
                OE1.Checked = True
            Case 1
                OE2.Checked = True
            Case Else
                OE3.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Reads every group from the Checked state of the buttons, not from the values the
    ''' CheckedChanged handlers wrote, then adjusts combinations that cannot be used together.
    ''' </summary>
    Private Sub UP_DATA()
        'ユーザー設定をモジュール変数にセットする
        Dim Ados As Short
        On Error Resume Next
        ' The checks run in the order OO3, OO2, OO1, so if more than one were checked, the last
        ' match (OO1) would win.
        If OO3.Checked = True Then MltUse = 0
        If OO2.Checked = True Then MltUse = 2
        If OO1.Checked = True Then MltUse = 1
        For Ados = 0 To 4
            MltNiTxt(Ados) = Txtx(Ados).Text
        Next
        MltMax = NUM1.Value
        ' Case 2 with a maximum above 10 drops to 1; for example, MltUse 2 with MltMax 12 becomes
        ' 1 and a notice is shown.
        If MltUse = 2 And MltMax > 10 Then
            MsgBox("ストックMAXが11以上では、個別の設定はできません。" & vbCrLf & "一括での登録になります。", MsgBoxStyle.Information, "制限")
            MltUse = 1
        End If
        ' Runs after the check above, so either nonzero choice with a maximum of 1 ends at 0; for
        ' example, MltUse 2 with MltMax 1 skips the first check and becomes 0 here.
        If MltUse >= 1 Then
            If MltMax = 1 Then
                MsgBox("複数抽選をする場合はストックMAXに２以上を設定してください。", MsgBoxStyle.Information, "制限")
                MltUse = 0
            End If
        End If
        If OPA1.Checked = True Then MltResHYo = 0 Else MltResHYo = 1
        If OPB1.Checked = True Then MltStartSet = 0
        If OPB2.Checked = True Then MltStartSet = 1
        If OPB3.Checked = True Then MltStartSet = 2
        If OPB4.Checked = True Then MltStartSet = 3
        If OA1.Checked = True Then MltStartSyu = 0
        If OA2.Checked = True Then MltStartSyu = 1
        If OA3.Checked = True Then MltStartSyu = 2
        If OB1.Checked = True Then MltHyoAtaSyu = 0
        If OB2.Checked = True Then MltHyoAtaSyu = 1
        If OB3.Checked = True Then MltHyoAtaSyu = 2
        If OC1.Checked = True Then MltHyoFleSyu = 0
        If OC2.Checked = True Then MltHyoFleSyu = 1
        If OC3.Checked = True Then MltHyoFleSyu = 2
        If OD1.Checked = True Then MltItch = 0
        If OD2.Checked = True Then MltItch = 1
        If OD3.Checked = True Then MltItch = 2
        If OD4.Checked = True Then MltItch = 3
        If OE1.Checked = True Then MltKey = 0
        If OE2.Checked = True Then MltKey = 1
        If OE3.Checked = True Then MltKey = 2

        ' When StartLock is 1, MltKey 0 is moved to 1; when StartLock is 2, MltKey 1 is moved to
        ' 0. Both apply only while MltUse is 1 or 2, and each shows a notice.
        If StartLock = 1 Then
            If MltUse >= 1 Then
                If MltKey = 0 Then
                    MsgBox("ストックのアップキーがスタートのロック解除と競合します。" & vbCrLf & "中Clickに変更しました。", MsgBoxStyle.Information, "キーの競合")
                    MltKey = 1
                End If
            End If
        ElseIf StartLock = 2 Then
            If MltUse >= 1 Then
                If MltKey = 1 Then
                    MsgBox("ストックのアップキーがスタートのロック解除と競合します。" & vbCrLf & "右Clickに変更しました。", MsgBoxStyle.Information, "キーの競合")
                    MltKey = 0
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Lays out the three previews. Labels are moved into the picture boxes, placed, coloured and
    ''' given fonts, and LB8_HYO runs last, so its corner placement overrides the positions set
    ''' earlier here for LB8, LB5 and LB6.
    ''' </summary>
    Private Sub Gamen_Set()
        On Error Resume Next
        '画面に設定されている値を表示する
        'ピクチャーをゲーム画面幅と同じサイズにする
        PIC1.Height = PIC1.Width * GAM_H / GAM_W
        PIC2.Height = PIC2.Width * GAM_H / GAM_W
        PIC3.Height = PIC3.Width * GAM_H / GAM_W

        If BackMiHyo = False Then LB7.Visible = False '見出表示をチェックされていない時は非表示。

        'ラベルの置き場所をピクチャーにする
        LB7.Parent = PIC1
        LB8.Parent = PIC1
        LB1.Parent = PIC2
        LB5.Parent = PIC2
        LB2.Parent = PIC3
        LB6.Parent = PIC3

        '座標セット
        LB7.Left = (PIC1.Width - LB7.Width) / 2
        LB7.Top = PIC1.Height / 16

        LB8.Left = LB7.Left
        ' With PIC1 240 high and LB7 20 high, Top is 240 - 20 - 20 = 200, near the bottom edge.
        LB8.Top = PIC1.Height - LB7.Height - (PIC1.Height / 12)

        ' LB5 and LB6 sit in PIC2 and PIC3 but reuse LB8's coordinates, so all three previews
        ' match.
        LB5.Left = LB8.Left
        LB6.Left = LB8.Left
        LB5.Top = LB8.Top
        LB6.Top = LB8.Top

        LB1.Left = (PIC2.Width - LB1.Width) / 2
        LB1.Top = (PIC2.Height - LB1.Height) / 2

        LB2.Left = (PIC3.Width - LB2.Width) / 2
        LB2.Top = (PIC3.Height - LB2.Height) / 2

        LB1.BackColor = Color.Transparent
        LB2.BackColor = Color.Transparent

        '色のセット
        LB7.ForeColor = ColorTranslator.FromWin32(見出文字色)
        LB7.BackColor = ColorTranslator.FromWin32(見出背景色)

        LB8.ForeColor = ColorTranslator.FromWin32(MltStart文字色)
        LB8.BackColor = ColorTranslator.FromWin32(MltStart背景色)
        ' The second New Font takes the style of the font just made, so when both flags are set
        ' the result is bold and italic; the size is always 9.
        If 本数BOLD Then LB8.Font = New Font(MltStartFONT, 9, LB8.Font.Style Or FontStyle.Bold)
        If 本数ITALIC Then LB8.Font = New Font(MltStartFONT, 9, LB8.Font.Style Or FontStyle.Italic)

        LB5.ForeColor = ColorTranslator.FromWin32(MltHyoAta文字色)
        LB5.BackColor = ColorTranslator.FromWin32(MltHyoAta背景色)
        If MltHyoAtaBOLD Then LB5.Font = New Font(MltHyoAtaFONT, 9, LB5.Font.Style Or FontStyle.Bold)
        If MltHyoAtaITALIC Then LB5.Font = New Font(MltHyoAtaFONT, 9, LB5.Font.Style Or FontStyle.Italic)

        LB6.ForeColor = ColorTranslator.FromWin32(MltHyoFle文字色)
        LB6.BackColor = ColorTranslator.FromWin32(MltHyoFle背景色)
        If MltHyoFleBOLD Then LB6.Font = New Font(MltHyoFleFONT, 9, LB6.Font.Style Or FontStyle.Bold)
        If MltHyoFleITALIC Then LB6.Font = New Font(MltHyoFleFONT, 9, LB6.Font.Style Or FontStyle.Italic)

        PIC1.BackColor = ColorTranslator.FromWin32(抽選背景色)


        ' LB8 is shown only for MltUse 1 or 2.
        If MltUse >= 1 Then
            LB8.Visible = True
        Else
            LB8.Visible = False
        End If

        ' The same three-way style is repeated for LB5 and LB6 and in the OA, OB and OC handlers:
        ' 0 is a 3D border with the stored back colour, 1 a 3D border on a transparent back, and
        ' anything else no border on a transparent back.
        Select Case MltStartSyu
            Case 0
                LB8.BorderStyle = BorderStyle.Fixed3D
                LB8.BackColor = ColorTranslator.FromWin32(MltStart背景色)
            Case 1
                LB8.BorderStyle = BorderStyle.Fixed3D
                LB8.BackColor = Color.Transparent
            Case Else
                LB8.BorderStyle = BorderStyle.None
                LB8.BackColor = Color.Transparent
        End Select

        Select Case MltHyoAtaSyu
            Case 0
                LB5.BorderStyle = BorderStyle.Fixed3D
                LB5.BackColor = ColorTranslator.FromWin32(MltHyoAta背景色)
            Case 1
                LB5.BorderStyle = BorderStyle.Fixed3D
                LB5.BackColor = Color.Transparent
            Case Else
                LB5.BorderStyle = BorderStyle.None
                LB5.BackColor = Color.Transparent
        End Select

        Select Case MltHyoFleSyu
            Case 0
                LB6.BorderStyle = BorderStyle.Fixed3D
                LB6.BackColor = ColorTranslator.FromWin32(MltHyoFle背景色)
            Case 1
                LB6.BorderStyle = BorderStyle.Fixed3D
                LB6.BackColor = Color.Transparent
            Case Else
                LB6.BorderStyle = BorderStyle.None
                LB6.BackColor = Color.Transparent
        End Select

        PIC2.BackColor = ColorTranslator.FromWin32(アタリ背景色)
        LB1.ForeColor = ColorTranslator.FromWin32(アタリ文字色)
        LB1.BackColor = Color.Transparent
        ' LB1 and LB2 are rebuilt at size 48; as above, both flags together give bold italic.
        If アタリBOLD Then LB1.Font = New Font(アタリFONT, 48, LB1.Font.Style Or FontStyle.Bold)
        If アタリITALIC Then LB1.Font = New Font(アタリFONT, 48, LB1.Font.Style Or FontStyle.Italic)

        PIC3.BackColor = ColorTranslator.FromWin32(ハズレ背景色)
        LB2.ForeColor = ColorTranslator.FromWin32(ハズレ文字色)
        If ハズレBOLD Then LB2.Font = New Font(ハズレFONT, 48, LB2.Font.Style Or FontStyle.Bold)
        If ハズレITALIC Then LB2.Font = New Font(ハズレFONT, 48, LB2.Font.Style Or FontStyle.Italic)

        Call LB8_HYO()

        ' DoEvents runs pending window messages, and Invalidate then forces PIC1_Paint to draw the
        ' frame with the new size.
        System.Windows.Forms.Application.DoEvents()

        PIC1.Invalidate()


    End Sub


    Private Sub PIC1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PIC1.Click

    End Sub


    ''' <summary>
    ''' Draws a frame of three equal cells, scaled from game coordinates to PIC1. For example, with
    ''' GAM 640x480, PIC1 320x240 and DrmSZ_ORG 60, the scale is 0.5, each cell is 30 wide and the
    ''' height is 0.5 x 90 = 45.
    ''' </summary>
    Private Sub PIC1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PIC1.Paint
        Dim MONLEN As Single '表示の盤の長さ
        Dim MONHAB As Single '表示の盤の幅
        Dim DrmY As Single '盤表示Y座標
        Dim DrmH As Single '盤表示幅(高さ)
        Dim DrmW As Single '盤表示長さ(幅)
        Dim DrmX As Single '盤表示X座標
        Dim a As Single

        MONHAB = PIC1.Height / GAM_H
        MONLEN = PIC1.Width / GAM_W

        ' DrmSZ_ORG + DrmSZ_ORG/2 is 1.5 times the size, and it is scaled only by the vertical
        ' factor.
        a = MONHAB * (DrmSZ_ORG + (DrmSZ_ORG / 2)) '高さだけ１．５倍

        DrmH = a 'あたりの高さに１．５を掛ける。
        DrmW = DrmSZ_ORG * MONLEN     '幅
        DrmY = DrmPY_ORG * MONHAB    '左上Y座標
        DrmX = DrmPX_ORG * MONLEN     '左上Ｘ座標

        'バックグラウンド表示がOFFの場合は背景色を消す...抽選中はバックのピク
        'チャー色となる。
        If BackGamUse = 0 Then
            Dim mybrush As New SolidBrush(ColorTranslator.FromWin32(抽選背景色))
            '下地の消去
            e.Graphics.FillRectangle(mybrush, 0, 0, PIC1.Width, PIC1.Height)
        End If

        Dim myPen As Pen = New Pen(ColorTranslator.FromWin32(ドラム枠色))
        myPen.Width = 1
        '枠作成
        e.Graphics.DrawRectangle(myPen, DrmX, DrmY, 3 * DrmW, DrmH)
        e.Graphics.DrawLine(myPen, DrmX + DrmW, DrmY, DrmX + DrmW, DrmY + DrmH)
        e.Graphics.DrawLine(myPen, DrmX + (DrmW * 2), DrmY, DrmX + (DrmW * 2), DrmY + DrmH)
        myPen.Dispose()

    End Sub

    ''' <summary>
    ''' Opens with the label's current colour; on OK it saves the OLE value that Gamen_Set reads
    ''' back with FromWin32 and applies the colour at once. Cmd12, Cmd21, Cmd22, Cmd31 and Cmd32
    ''' follow this pattern for other labels and colours.
    ''' </summary>
    Private Sub Cmd11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd11.Click
        With ColorDialog1
            .AllowFullOpen = True
            .Color = LB8.BackColor
            If (.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                MltStart背景色 = ColorTranslator.ToOle(.Color)
                LB8.BackColor = .Color
            End If
        End With
    End Sub

    Private Sub Cmd12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd12.Click
        With ColorDialog1
            .AllowFullOpen = True
            .Color = LB8.ForeColor

            If (.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                MltStart文字色 = ColorTranslator.ToOle(.Color)
                LB8.ForeColor = .Color
            End If
        End With
    End Sub

    ''' <summary>
    ''' Setting MinSize and MaxSize to the current size lets the user change only face, style and
    ''' colour. On OK the name and Bold and Italic flags are saved, but not the size. Cmd23 and
    ''' Cmd33 do the same for LB5 and LB6.
    ''' </summary>
    Private Sub Cmd13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd13.Click
        Dim myFont As New FontDialog
        Dim a As Single
        With myFont
            a = LB8.Font.Size
            .ShowColor = True
            .MinSize = a
            .MaxSize = a
            .Font = LB8.Font
            .Color = LB8.ForeColor
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                LB8.ForeColor = .Color
                LB8.Font = .Font
                MltStartFONT = LB8.Font.Name
                MltStartBOLD = LB8.Font.Bold
                MltStartITALIC = LB8.Font.Italic
            End If
        End With
    End Sub

    Private Sub Cmd21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd21.Click
        With ColorDialog1
            .AllowFullOpen = True
            .Color = LB5.BackColor
            If (.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                'マルチ時当たり図柄
                MltHyoAta背景色 = ColorTranslator.ToOle(.Color)
                LB5.BackColor = .Color
            End If
        End With
    End Sub

    Private Sub Cmd22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd22.Click
        With ColorDialog1
            .AllowFullOpen = True
            .Color = LB5.ForeColor
            If (.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                MltHyoAta文字色 = ColorTranslator.ToOle(.Color)
                LB5.ForeColor = .Color
            End If
        End With
    End Sub


    Private Sub Cmd23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd23.Click
        Dim myFont As New FontDialog
        Dim a As Single
        With myFont
            a = LB5.Font.Size
            .ShowColor = True
            .MinSize = a
            .MaxSize = a
            .Font = LB5.Font
            .Color = LB5.ForeColor
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                LB5.ForeColor = .Color
                LB5.Font = .Font
                MltHyoAtaFONT = LB5.Font.Name
                MltHyoAtaBOLD = LB5.Font.Bold
                MltHyoAtaITALIC = LB5.Font.Italic
            End If
        End With

    End Sub

    Private Sub Cmd31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd31.Click
        With ColorDialog1
            .AllowFullOpen = True
            .Color = LB6.BackColor
            If (.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                MltHyoFle背景色 = ColorTranslator.ToOle(.Color)
                LB6.BackColor = .Color
            End If
        End With
    End Sub

    Private Sub Cmd32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd32.Click
        With ColorDialog1
            .AllowFullOpen = True
            .Color = LB6.ForeColor
            If (.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                MltHyoFle文字色 = ColorTranslator.ToOle(.Color)
                LB6.ForeColor = .Color
            End If
        End With
    End Sub

    Private Sub Cmd33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd33.Click
        Dim myFont As New FontDialog
        Dim a As Single
        With myFont
            a = LB6.Font.Size
            .ShowColor = True
            .MinSize = a
            .MaxSize = a
            .Font = LB6.Font
            .Color = LB6.ForeColor
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                LB6.ForeColor = .Color
                LB6.Font = .Font
                MltHyoFleFONT = LB6.Font.Name
                MltHyoFleBOLD = LB6.Font.Bold
                MltHyoFleITALIC = LB6.Font.Italic
            End If
        End With
    End Sub

    ''' <summary>
    ''' On Yes, UP_DATA must run before KanSetD so that the adjusted values are the ones passed on.
    ''' Any error jumps to L0, which shows a message and still closes the form.
    ''' </summary>
    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        On Error GoTo L0
        Dim result As Long
        result = MsgBox("設定を登録しますか？", MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "確認")
        If result = vbYes Then
            'ユーザー設定を上書き
            Call UP_DATA()
            '設定ファイルの更新
            Call KanSetD()
            MsgBox("登録しました。")
            Me.Close()
        End If
        ' Exit Sub keeps both the success path and a No answer from falling into the error message
        ' at L0.
        Exit Sub
L0:
        MsgBox("データが不正です。(Update)", MsgBoxStyle.Exclamation, "登録エラー")

        Me.Close()
    End Sub

    ''' <summary>
    ''' CheckedChanged also fires when a button is unchecked, and these handlers do not test
    ''' Checked, so the last one to fire sets the value; UP_DATA rereads the buttons before saving.
    ''' </summary>
    Private Sub OO1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OO1.CheckedChanged
        MltUse = 1
        LB8.Visible = True
    End Sub

    Private Sub OO2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OO2.CheckedChanged
        MltUse = 2
        LB8.Visible = True
    End Sub

    Private Sub OO3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OO3.CheckedChanged
        MltUse = 0
        LB8.Visible = False
    End Sub

    ''' <summary>
    ''' Sets the preview text and disables the five text boxes; only OPB4 enables them.
    ''' </summary>
    Private Sub OPB1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPB1.CheckedChanged
        Dim Ados As Short
        LB8.Text = "３回分の抽選"
        ' For the right-hand choices (MltItch 2 or 3) it lines LB8's right edge up with LB7's; for
        ' example, LB7 at 20 and 200 wide with LB8 80 wide gives Left 140, so both right edges are
        ' at 220.
        If MltItch >= 2 Then
            LB8.Left = LB7.Left + (LB7.Width - LB8.Width)
        End If
        For Ados = 0 To 4
            Txtx(Ados).Enabled = False
        Next
    End Sub

    Private Sub OPB2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPB2.CheckedChanged
        Dim Ados As Short
        LB8.Text = "ＢＥＴ ‐ ３"
        If MltItch >= 2 Then
            LB8.Left = LB7.Left + (LB7.Width - LB8.Width)
        End If

        For Ados = 0 To 4
            Txtx(Ados).Enabled = False
        Next
    End Sub

    Private Sub OPB3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPB3.CheckedChanged
        Dim Ados As Short
        LB8.Text = "ＳＴＯＣＫ ‐ ３"
        If MltItch >= 2 Then
            LB8.Left = LB7.Left + (LB7.Width - LB8.Width)
        End If

        For Ados = 0 To 4
            Txtx(Ados).Enabled = False
        Next

    End Sub

    Private Sub OPB4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPB4.CheckedChanged
        '任意テキスト入力（入力できるアル）
        Dim Ados As Short
        LB8.Text = "任意テキスト１‐１０"
        If MltItch >= 2 Then
            LB8.Left = LB7.Left + (LB7.Width - LB8.Width)
        End If

        For Ados = 0 To 4
            Txtx(Ados).Enabled = True
        Next

    End Sub

    ''' <summary>
    ''' These handlers set the style value and apply the same border and background as the Select in
    ''' Gamen_Set, so the preview changes at once.
    ''' </summary>
    Private Sub OA1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OA1.CheckedChanged
        MltStartSyu = 0
        LB8.BorderStyle = BorderStyle.Fixed3D
        LB8.BackColor = ColorTranslator.FromWin32(MltStart背景色)
    End Sub

    Private Sub OA2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OA2.CheckedChanged
        MltStartSyu = 1
        LB8.BackColor = Color.Transparent
        LB8.BorderStyle = BorderStyle.Fixed3D
    End Sub

    Private Sub OA3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OA3.CheckedChanged
        MltStartSyu = 2
        LB8.BackColor = Color.Transparent
        LB8.BorderStyle = BorderStyle.None
    End Sub

    Private Sub OB1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OB1.CheckedChanged
        MltHyoAtaSyu = 0
        LB5.BorderStyle = BorderStyle.Fixed3D
        LB5.BackColor = ColorTranslator.FromWin32(MltHyoAta背景色)
    End Sub

    Private Sub OB2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OB2.CheckedChanged
        MltHyoAtaSyu = 1
        LB5.BackColor = Color.Transparent
        LB5.BorderStyle = BorderStyle.Fixed3D


    End Sub

    Private Sub OB3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OB3.CheckedChanged
        MltHyoAtaSyu = 2
        LB5.BackColor = Color.Transparent
        LB5.BorderStyle = BorderStyle.None
    End Sub

    Private Sub OC1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OC1.CheckedChanged
        MltHyoFleSyu = 0
        LB6.BorderStyle = BorderStyle.Fixed3D
        LB6.BackColor = ColorTranslator.FromWin32(MltHyoFle背景色)
    End Sub

    Private Sub OC2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OC2.CheckedChanged
        MltHyoFleSyu = 1
        LB6.BackColor = Color.Transparent
        LB6.BorderStyle = BorderStyle.Fixed3D
    End Sub

    Private Sub OC3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OC3.CheckedChanged
        MltHyoFleSyu = 2
        LB6.BackColor = Color.Transparent
        LB6.BorderStyle = BorderStyle.None
    End Sub

    ''' <summary>
    ''' Stores the corner choice and moves all three preview labels at once through LB8_HYO.
    ''' </summary>
    Private Sub OD1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OD1.CheckedChanged
        MltItch = 0
        Call LB8_HYO()
    End Sub

    Private Sub OD2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OD2.CheckedChanged
        MltItch = 1
        Call LB8_HYO()
    End Sub

    Private Sub OD3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OD3.CheckedChanged
        MltItch = 2
        Call LB8_HYO()
    End Sub

    Private Sub OD4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OD4.CheckedChanged
        MltItch = 3
        Call LB8_HYO()
    End Sub

    ''' <summary>
    ''' Places LB8, LB5 and LB6 in the same corner of PIC1, PIC2 and PIC3: 0 top-left, 1
    ''' bottom-left, 2 top-right, 3 bottom-right. The margin is 5 pixels at the side and one third
    ''' of the label height above or below. Any other value leaves them where they are.
    ''' </summary>
    Private Sub LB8_HYO()
        Dim Ados As Short
        Select Case MltItch
            Case 0
                LB8.Left = 5
                LB8.Top = LB8.Height / 3
                LB5.Left = 5
                LB5.Top = LB5.Height / 3
                LB6.Left = 5
                LB6.Top = LB6.Height / 3
            Case 1
                LB8.Left = 5
                ' For example, a picture 240 high and a label 30 high give 240 - 30 - 10 = 200.
                LB8.Top = PIC1.Height - LB8.Height - (LB8.Height / 3)
                LB5.Left = 5
                LB5.Top = PIC2.Height - LB5.Height - (LB5.Height / 3)
                LB6.Left = 5
                LB6.Top = PIC3.Height - LB6.Height - (LB6.Height / 3)
            Case 2
                LB8.Left = PIC1.Width - LB8.Width - 5
                LB8.Top = LB8.Height / 3
                LB5.Left = PIC2.Width - LB5.Width - 5
                LB5.Top = LB5.Height / 3
                LB6.Left = PIC3.Width - LB6.Width - 5
                LB6.Top = LB6.Height / 3
            Case 3
                LB8.Left = PIC1.Width - LB8.Width - 5
                LB8.Top = PIC1.Height - LB8.Height - (LB8.Height / 3)
                LB5.Left = PIC2.Width - LB5.Width - 5
                LB5.Top = PIC2.Height - LB5.Height - (LB5.Height / 3)
                LB6.Left = PIC3.Width - LB6.Width - 5
                LB6.Top = PIC3.Height - LB6.Height - (LB6.Height / 3)
        End Select
    End Sub

    ''' <summary>
    ''' UP_DATA may later change this value to avoid a clash with the StartLock setting.
    ''' </summary>
    Private Sub OE1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OE1.CheckedChanged
        MltKey = 0
    End Sub

    Private Sub OE2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OE2.CheckedChanged
        MltKey = 1
    End Sub

    Private Sub OE3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OE3.CheckedChanged
        MltKey = 2
    End Sub
End Class
