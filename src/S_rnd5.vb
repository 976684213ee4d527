''' <summary>
''' Lets the user choose colors, fonts and label texts for a set of preview controls: the PIC1 drum
''' area with its LB1 header, the PIC2/PIC3 panels, the eight LB41–LB48 count labels and the five
''' LBM status labels. Each color or font button opens a dialog seeded from the control's current
''' value. On OK it writes the choice into a shared field on A_main and applies it to the matching
''' controls. On load, settings are read through A_kankyou, and then DL_DATA_TXT pushes the A_main
''' fields onto the controls. PIC1's Paint handler reapplies the panel background colors through
''' DL_DATA. Text boxes and option buttons write into A_main as they change, and CmdUpd asks for
''' confirmation, calls A_kankyou.KanSet2 and closes the form.
''' </summary>
Public Class S_rnd5
    ''' <summary>
    ''' Seeding the shared ColorDialog1 with PIC1's current back color means Cancel leaves
    ''' everything unchanged. On OK the color is stored as an integer with red in the low byte: pure
    ''' red (255,0,0) gives 255 and pure blue gives 16711680. DL_DATA decodes that integer with
    ''' FromWin32. PIC1 and LSB1 are painted at once so the user doesn't wait for a repaint.
    ''' </summary>
    Private Sub Cmd01_Click(sender As Object, e As EventArgs) Handles Cmd01.Click
        With ColorDialog1
            .AllowFullOpen = True
            .Color = PIC1.BackColor
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                A_main.抽選背景色 = ColorTranslator.ToOle(.Color)
                PIC1.BackColor = .Color
                LSB1.BackColor = .Color
            End If
        End With
    End Sub

    ''' <summary>
    ''' One color covers PIC4 and all eight count labels. Any label added to this group must also be
    ''' added here, in Cmd42 and in DL_DATA, or it will drift out of step.
    ''' </summary>
    Private Sub Cmd41_Click(sender As Object, e As EventArgs) Handles Cmd41.Click
        With ColorDialog1
            .AllowFullOpen = True
            .Color = PIC4.BackColor
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                A_main.本数背景色 = ColorTranslator.ToOle(.Color)
                PIC4.BackColor = .Color
                LB41.BackColor = .Color
                LB42.BackColor = .Color
                LB43.BackColor = .Color
                LB44.BackColor = .Color
                LB45.BackColor = .Color
                LB46.BackColor = .Color
                LB47.BackColor = .Color
                LB48.BackColor = .Color

            End If
        End With
    End Sub


    ''' <summary>
    ''' Only LB1 carries the header background; DL_DATA_TXT also uses the same stored value for
    ''' LSB1–LSB3 when KEY説明 is True.
    ''' </summary>
    Private Sub Cmd11_Click(sender As Object, e As EventArgs) Handles Cmd11.Click
        With ColorDialog1
            .AllowFullOpen = True
            .Color = LB1.BackColor
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                A_main.見出背景色 = ColorTranslator.ToOle(.Color)
                LB1.BackColor = .Color
            End If
        End With
    End Sub

    ''' <summary>
    ''' The PIC2 group shares one background color across the panel, LB2 and LSB2; DL_DATA reapplies
    ''' the same three on every PIC1 repaint.
    ''' </summary>
    Private Sub Cmd21_Click(sender As Object, e As EventArgs) Handles Cmd21.Click
        With ColorDialog1
            .AllowFullOpen = True
            .Color = PIC2.BackColor
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                A_main.アタリ背景色 = ColorTranslator.ToOle(.Color)
                PIC2.BackColor = .Color
                LB2.BackColor = .Color
                LSB2.BackColor = .Color
            End If
        End With
    End Sub


    ''' <summary>
    ''' Same pattern as Cmd21, for the PIC3 group with LB3 and LSB3.
    ''' </summary>
    Private Sub Cmd31_Click(sender As Object, e As EventArgs) Handles Cmd31.Click
        With ColorDialog1
            .AllowFullOpen = True
            .Color = PIC3.BackColor
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                A_main.ハズレ背景色 = ColorTranslator.ToOle(.Color)
                PIC3.BackColor = .Color
                LB3.BackColor = .Color
                LSB3.BackColor = .Color
            End If
        End With
    End Sub

    ''' <summary>
    ''' Stores the header text color separately from the font; DL_DATA_TXT later restores
    ''' LB1.ForeColor from this field.
    ''' </summary>
    Private Sub Cmd12_Click(sender As Object, e As EventArgs) Handles Cmd12.Click
        With ColorDialog1
            .AllowFullOpen = True
            .Color = LB1.ForeColor
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                A_main.見出文字色 = ColorTranslator.ToOle(.Color)
                LB1.ForeColor = .Color
            End If
        End With
    End Sub

    ''' <summary>
    ''' LB2 and LSB2 share the text color, which matches how DL_DATA_TXT restores them.
    ''' </summary>
    Private Sub Cmd22_Click(sender As Object, e As EventArgs) Handles Cmd22.Click
        With ColorDialog1
            .AllowFullOpen = True
            .Color = LB2.ForeColor
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                A_main.アタリ文字色 = ColorTranslator.ToOle(.Color)
                LB2.ForeColor = .Color
                LSB2.ForeColor = .Color
            End If
        End With
    End Sub

    ''' <summary>
    ''' LB3 and LSB3 share the text color, as in Cmd22.
    ''' </summary>
    Private Sub Cmd32_Click(sender As Object, e As EventArgs) Handles Cmd32.Click
        With ColorDialog1
            .AllowFullOpen = True
            .Color = LB3.ForeColor
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                A_main.ハズレ文字色 = ColorTranslator.ToOle(.Color)
                LB3.ForeColor = .Color
                LSB3.ForeColor = .Color
            End If
        End With
    End Sub

    ''' <summary>
    ''' The dialog is seeded from LB41 alone, on the assumption that all eight count labels carry
    ''' the same fore color.
    ''' </summary>
    Private Sub Cmd42_Click(sender As Object, e As EventArgs) Handles Cmd42.Click
        With ColorDialog1
            .AllowFullOpen = True
            .Color = LB41.ForeColor
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                A_main.本数文字色 = ColorTranslator.ToOle(.Color)
                LB41.ForeColor = .Color
                LB42.ForeColor = .Color
                LB43.ForeColor = .Color
                LB44.ForeColor = .Color
                LB45.ForeColor = .Color
                LB46.ForeColor = .Color
                LB47.ForeColor = .Color
                LB48.ForeColor = .Color

            End If
        End With
    End Sub

    ''' <summary>
    ''' Unlike the other handlers, this one doesn't seed the dialog, so it opens with whatever color
    ''' ColorDialog1 last held. The frame is not a control property but is drawn in PIC1_Paint from
    ''' ドラム枠色. Invalidating PIC1 is what makes the new color appear; only PIC1 is invalidated here.
    ''' </summary>
    Private Sub Cmd02_Click(sender As Object, e As EventArgs) Handles Cmd02.Click
        With ColorDialog1
            .AllowFullOpen = True
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                A_main.ドラム枠色 = ColorTranslator.ToOle(.Color)
                PIC1.Invalidate()
            End If
        End With
    End Sub

    ''' <summary>
    ''' LN3's border color is both the live preview and the source that seeds the next dialog.
    ''' </summary>
    Private Sub Cmd03_Click(sender As Object, e As EventArgs) Handles Cmd03.Click
        With ColorDialog1
            .AllowFullOpen = True
            .Color = LN3.BorderColor
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                A_main.停止枠色 = ColorTranslator.ToOle(.Color)
                LN3.BorderColor = .Color
            End If
        End With
    End Sub

    ''' <summary>
    ''' The five status labels LBM1–LBM5 each have their own background field; this handler and
    ''' Cmd61, Cmd71, Cmd81 and Cmd91 differ only in the label and field they touch.
    ''' </summary>
    Private Sub Cmd51_Click(sender As Object, e As EventArgs) Handles Cmd51.Click
        With ColorDialog1
            .AllowFullOpen = True
            .Color = LBM1.BackColor
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                A_main.スタート背景色 = ColorTranslator.ToOle(.Color)
                LBM1.BackColor = .Color
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same pattern, for LBM2.
    ''' </summary>
    Private Sub Cmd61_Click(sender As Object, e As EventArgs) Handles Cmd61.Click
        With ColorDialog1
            .AllowFullOpen = True
            .Color = LBM2.BackColor
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                A_main.加速背景色 = ColorTranslator.ToOle(.Color)
                LBM2.BackColor = .Color
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same pattern, for LBM3.
    ''' </summary>
    Private Sub Cmd71_Click(sender As Object, e As EventArgs) Handles Cmd71.Click
        With ColorDialog1
            .AllowFullOpen = True
            .Color = LBM3.BackColor
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                A_main.ストップ背景色 = ColorTranslator.ToOle(.Color)
                LBM3.BackColor = .Color
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same pattern, for LBM4.
    ''' </summary>
    Private Sub Cmd81_Click(sender As Object, e As EventArgs) Handles Cmd81.Click
        With ColorDialog1
            .AllowFullOpen = True
            .Color = LBM4.BackColor
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                A_main.減速背景色 = ColorTranslator.ToOle(.Color)
                LBM4.BackColor = .Color
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same pattern, for LBM5.
    ''' </summary>
    Private Sub Cmd91_Click(sender As Object, e As EventArgs) Handles Cmd91.Click
        With ColorDialog1
            .AllowFullOpen = True
            .Color = LBM5.BackColor
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                A_main.停止背景色 = ColorTranslator.ToOle(.Color)
                LBM5.BackColor = .Color
            End If
        End With
    End Sub


    ''' <summary>
    ''' Per-label text colors for LBM1–LBM5 are set here and in Cmd62, Cmd72, CMd82 and Cmd92. Cmd93
    ''' can still overwrite all five on screen in one go.
    ''' </summary>
    Private Sub Cmd52_Click(sender As Object, e As EventArgs) Handles Cmd52.Click
        With ColorDialog1
            .AllowFullOpen = True
            .Color = LBM1.ForeColor
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                A_main.スタート文字色 = ColorTranslator.ToOle(.Color)
                LBM1.ForeColor = .Color
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same pattern, for LBM2's text color.
    ''' </summary>
    Private Sub Cmd62_Click(sender As Object, e As EventArgs) Handles Cmd62.Click
        With ColorDialog1
            .AllowFullOpen = True
            .Color = LBM2.ForeColor
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                A_main.加速文字色 = ColorTranslator.ToOle(.Color)
                LBM2.ForeColor = .Color
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same pattern, for LBM3's text color.
    ''' </summary>
    Private Sub Cmd72_Click(sender As Object, e As EventArgs) Handles Cmd72.Click
        With ColorDialog1
            .AllowFullOpen = True
            .Color = LBM3.ForeColor
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                A_main.ストップ文字色 = ColorTranslator.ToOle(.Color)
                LBM3.ForeColor = .Color
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same pattern, for LBM4's text color.
    ''' </summary>
    Private Sub CMd82_Click(sender As Object, e As EventArgs) Handles CMd82.Click
        With ColorDialog1
            .AllowFullOpen = True
            .Color = LBM4.ForeColor
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                A_main.減速文字色 = ColorTranslator.ToOle(.Color)
                LBM4.ForeColor = .Color
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same pattern, for LBM5's text color.
    ''' </summary>
    Private Sub Cmd92_Click(sender As Object, e As EventArgs) Handles Cmd92.Click
        With ColorDialog1
            .AllowFullOpen = True
            .Color = LBM5.ForeColor
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                A_main.停止文字色 = ColorTranslator.ToOle(.Color)
                LBM5.ForeColor = .Color
            End If
        End With
    End Sub


    ''' <summary>
    ''' Setting MinSize and MaxSize both to the current size SD pins the size, so the user can
    ''' change only the face, style and color. A new FontDialog is made on each click, so nothing
    ''' carries over from earlier choices. On OK only the name, Bold and Italic are stored.
    ''' DL_DATA_TXT rebuilds LB1 at a fixed size of 9, so a different size is not kept.
    ''' </summary>
    Private Sub Cmd13_Click(sender As Object, e As EventArgs) Handles Cmd13.Click
        Dim SD As Single
        With New FontDialog
            SD = LB1.Font.Size
            .ShowColor = True
            .MinSize = SD
            .MaxSize = SD
            .Font = LB1.Font
            .Color = LB1.ForeColor
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                LB1.Font = .Font
                LB1.ForeColor = .Color
                A_main.見出FONT = .Font.Name
                A_main.見出BOLD = .Font.Bold
                A_main.見出ITALIC = .Font.Italic
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same size-locked dialog as Cmd13, for LB2. The size is not stored, because DL_DATA_TXT keeps
    ''' LB2's existing size and swaps only the face and style.
    ''' </summary>
    Private Sub Cmd23_Click(sender As Object, e As EventArgs) Handles Cmd23.Click
        Dim SD As Single
        With New FontDialog
            SD = LB2.Font.Size
            .ShowColor = True
            .MinSize = SD
            .MaxSize = SD
            .Font = LB2.Font
            .Color = LB2.ForeColor
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                LB2.ForeColor = .Color
                LB2.Font = .Font
                A_main.アタリFONT = .Font.Name
                A_main.アタリBOLD = .Font.Bold
                A_main.アタリITALIC = .Font.Italic
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same as Cmd23, for LB3.
    ''' </summary>
    Private Sub Cmd33_Click(sender As Object, e As EventArgs) Handles Cmd33.Click
        Dim SD As Single
        With New FontDialog
            SD = LB3.Font.Size
            .ShowColor = True
            .MinSize = SD
            .MaxSize = SD
            .Font = LB3.Font
            .Color = LB3.ForeColor
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                LB3.ForeColor = .Color
                LB3.Font = .Font
                A_main.ハズレFONT = .Font.Name
                A_main.ハズレBOLD = .Font.Bold
                A_main.ハズレITALIC = .Font.Italic
            End If
        End With
    End Sub

    ''' <summary>
    ''' The chosen font goes to LB41 first, and LB42–LB48 are then built from LB41's new style at
    ''' size SD. That order matters: reading LB41.Font.Style before the assignment would copy the
    ''' old style. Each label gets its own Font object, so all eight match in face, size and style.
    ''' </summary>
    Private Sub Cmd43_Click(sender As Object, e As EventArgs) Handles Cmd43.Click
        Dim SD As Single
        With New FontDialog
            SD = LB41.Font.Size
            .ShowColor = True
            .MinSize = SD
            .MaxSize = SD
            .Font = LB41.Font
            .Color = LB41.ForeColor
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                LB41.ForeColor = .Color
                LB42.ForeColor = .Color
                LB43.ForeColor = .Color
                LB44.ForeColor = .Color
                LB45.ForeColor = .Color
                LB46.ForeColor = .Color
                LB47.ForeColor = .Color
                LB48.ForeColor = .Color
                LB41.Font = .Font
                A_main.本数FONT = .Font.Name
                A_main.本数BOLD = .Font.Bold
                A_main.本数ITALIC = .Font.Italic
                LB42.Font = New Font(.Font.Name, SD, LB41.Font.Style)
                LB43.Font = New Font(.Font.Name, SD, LB41.Font.Style)
                LB44.Font = New Font(.Font.Name, SD, LB41.Font.Style)
                LB45.Font = New Font(.Font.Name, SD, LB41.Font.Style)
                LB46.Font = New Font(.Font.Name, SD, LB41.Font.Style)
                LB47.Font = New Font(.Font.Name, SD, LB41.Font.Style)
                LB48.Font = New Font(.Font.Name, SD, LB41.Font.Style)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Disposing on close means this instance can't be shown again; a new S_rnd5 must be created
    ''' each time.
    ''' </summary>
    Private Sub S_rnd5_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Reparenting LB1 into PIC1 makes its Left and Top, set in DL_DATA_TXT, relative to PIC1 and
    ''' draws it over the panel. The settings reads must come before DL_DATA_TXT, because
    ''' DL_DATA_TXT only copies A_main fields onto controls. Any exception in the chain stops the
    ''' remaining steps and is shown as a message, leaving the form partly set up.
    ''' </summary>
    Private Sub S_rnd5_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            LB1.Parent = PIC1

            Call Gam_T()
            Call A_kankyou.KanRead2()
            Call A_kankyou.KanReadG()
            Call DL_DATA_TXT()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub


    ''' <summary>
    ''' One font, stored under the SB fields, is shared by all five status labels, built from LBM1
    ''' in the same order as Cmd43. The dialog color is applied to all five labels on screen but is
    ''' not written to their per-label text-color fields.
    ''' </summary>
    Private Sub Cmd93_Click(sender As Object, e As EventArgs) Handles Cmd93.Click
        Dim SD As Single
        With New FontDialog
            SD = LBM1.Font.Size
            .ShowColor = True
            .MinSize = SD
            .MaxSize = SD
            .Font = LBM1.Font
            .Color = LBM1.ForeColor
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                LBM1.ForeColor = .Color
                LBM2.ForeColor = .Color
                LBM3.ForeColor = .Color
                LBM4.ForeColor = .Color
                LBM5.ForeColor = .Color
                LBM1.Font = .Font
                A_main.SBFONT = .Font.Name
                A_main.SBBOLD = .Font.Bold
                A_main.SBITALIC = .Font.Italic
                LBM2.Font = New Font(.Font.Name, SD, LBM1.Font.Style)
                LBM3.Font = New Font(.Font.Name, SD, LBM1.Font.Style)
                LBM4.Font = New Font(.Font.Name, SD, LBM1.Font.Style)
                LBM5.Font = New Font(.Font.Name, SD, LBM1.Font.Style)
            End If
        End With
    End Sub

    Private Sub PIC1_LocationChanged(sender As Object, e As EventArgs) Handles PIC1.LocationChanged
    End Sub

    ''' <summary>
    ''' Scales design coordinates to PIC1's actual size: DW and DH are the width and height ratios.
    ''' Each drum cell is DrmSZ_ORG units wide and 1.5 times DrmSZ_ORG tall. For example, with PIC1
    ''' 400 wide, GAM_W 800 and DrmSZ_ORG 100, DW is 0.5 and MW is 50. The outer box is then 150
    ''' wide, with dividers 50 and 100 in from M3X.
    ''' </summary>
    Private Sub PIC1_Paint(sender As Object, e As PaintEventArgs) Handles PIC1.Paint
        Dim MW, DW, DH, MH As Single
        Dim M3X, M3Y As Single
        DH = CSng(PIC1.Height / GAM_H)
        DW = CSng(PIC1.Width / GAM_W)
        MH = DH * (DrmSZ_ORG + (DrmSZ_ORG / 2))
        MW = DW * DrmSZ_ORG
        M3Y = DH * DrmPY_ORG
        M3X = DW * DrmPX_ORG
        ' The pen is built from ドラム枠色 on every paint, which is how Cmd02's change shows up after
        ' Invalidate. The pen is disposed before leaving.
        Dim rectpen As New Pen(ColorTranslator.FromWin32(ドラム枠色))
        rectpen.Width = 2
        e.Graphics.DrawRectangle(rectpen, M3X, M3Y, MW * 3, MH)
        '縦線
        e.Graphics.DrawLine(rectpen, M3X + MW, M3Y, M3X + MW, M3Y + MH)

        e.Graphics.DrawLine(rectpen, M3X + (MW * 2), M3Y, M3X + (MW * 2), M3Y + MH)
        rectpen.Dispose()

        ' Calling DL_DATA from Paint reasserts the stored background colors on each repaint. It
        ' settles because setting BackColor to its current value raises no further invalidation.
        Call DL_DATA()
    End Sub
    ''' <summary>
    ''' Copies the stored background colors onto the four panels and their labels. Because this runs
    ''' on every PIC1 repaint, LSB1–LSB3 end up with the 抽選, アタリ and ハズレ panel colors even though
    ''' DL_DATA_TXT first gives them the header colors.
    ''' </summary>
    Private Sub DL_DATA()
        PIC1.BackColor = ColorTranslator.FromWin32(抽選背景色)
        LSB1.BackColor = ColorTranslator.FromWin32(抽選背景色)
        PIC2.BackColor = ColorTranslator.FromWin32(アタリ背景色)
        LB2.BackColor = ColorTranslator.FromWin32(アタリ背景色)
        LSB2.BackColor = ColorTranslator.FromWin32(アタリ背景色)
        PIC3.BackColor = ColorTranslator.FromWin32(ハズレ背景色)
        LB3.BackColor = ColorTranslator.FromWin32(ハズレ背景色)
        LSB3.BackColor = ColorTranslator.FromWin32(ハズレ背景色)
        PIC4.BackColor = ColorTranslator.FromWin32(本数背景色)
        LB41.BackColor = ColorTranslator.FromWin32(本数背景色)
        LB42.BackColor = ColorTranslator.FromWin32(本数背景色)
        LB43.BackColor = ColorTranslator.FromWin32(本数背景色)
        LB44.BackColor = ColorTranslator.FromWin32(本数背景色)
        LB45.BackColor = ColorTranslator.FromWin32(本数背景色)
        LB46.BackColor = ColorTranslator.FromWin32(本数背景色)
        LB47.BackColor = ColorTranslator.FromWin32(本数背景色)
        LB48.BackColor = ColorTranslator.FromWin32(本数背景色)
    End Sub

    Private Sub Gam_T()
    End Sub
    ''' <summary>
    ''' Applies every stored text, font and color setting to the controls and must run after the
    ''' settings are read. Style flags are ORed onto the label's current style, so each step builds
    ''' on the previous Font. The flags can add Bold or Italic but never remove a style the label
    ''' already has, except for LB1, which is first reset to Regular.
    ''' </summary>
    Private Sub DL_DATA_TXT()
        Dim SD As Single
        LB1.Font = New Font(見出FONT, 9, FontStyle.Regular)
        If 見出BOLD = True Then
            LB1.Font = New Font(見出FONT, 9, LB1.Font.Style Or FontStyle.Bold)
        End If
        If 見出ITALIC = True Then
            LB1.Font = New Font(見出FONT, 9, LB1.Font.Style Or FontStyle.Italic)
        End If
        LB1.BackColor = ColorTranslator.FromWin32(見出背景色)
        LB1.ForeColor = ColorTranslator.FromWin32(見出文字色)
        LB1.Text = 見出文字
        ' Setting MX1.Text raises MX1_TextChanged, which writes the same value back into
        ' A_main.見出文字 and LB1, so there is no net change.
        MX1.Text = 見出文字

        LN3.BorderColor = ColorTranslator.FromWin32(停止枠色)

        ' Centers LB1 across PIC1; for example, a 300-wide PIC1 with a 100-wide LB1 gives Left
        ' 100. Top is 1/24 of PIC1's height, so a height of 240 gives 10. Both results are Doubles
        ' and are rounded to integers on assignment.
        LB1.Left = (PIC1.Width - LB1.Width) / 2
        LB1.Top = PIC1.Height / 24

        ' The Visible assignments run whether or not OP1 or OP2 raises CheckedChanged. That
        ' matters when the button is already checked and no change event fires. When shown,
        ' LSB1–LSB3 take the header colors until DL_DATA repaints their backgrounds.
        If KEY説明 = True Then
            OP1.Checked = True
            LSB1.Visible = True
            LSB2.Visible = True
            LSB3.Visible = True
            LSB1.BackColor = ColorTranslator.FromWin32(見出背景色)
            LSB1.ForeColor = ColorTranslator.FromWin32(見出文字色)
            LSB2.BackColor = ColorTranslator.FromWin32(見出背景色)
            LSB2.ForeColor = ColorTranslator.FromWin32(見出文字色)
            LSB3.BackColor = ColorTranslator.FromWin32(見出背景色)
            LSB3.ForeColor = ColorTranslator.FromWin32(見出文字色)
        Else
            OP2.Checked = True
            LSB1.Visible = False
            LSB2.Visible = False
            LSB3.Visible = False
        End If

        ' LB2 keeps its current size SD, and only the face and added styles come from the stored
        ' アタリ fields.
        LB2.ForeColor = ColorTranslator.FromWin32(アタリ文字色)
        LSB2.ForeColor = ColorTranslator.FromWin32(アタリ文字色)
        SD = LB2.Font.Size
        LB2.Font = New Font(アタリFONT, SD, LB2.Font.Style)
        If アタリBOLD = True Then LB2.Font = New Font(アタリFONT, SD, LB2.Font.Style Or FontStyle.Bold)
        If アタリITALIC = True Then LB2.Font = New Font(アタリFONT, SD, LB2.Font.Style Or FontStyle.Italic)

        ' Same as the LB2 block, for LB3 with the ハズレ fields.
        LB3.ForeColor = ColorTranslator.FromWin32(ハズレ文字色)
        LSB3.ForeColor = ColorTranslator.FromWin32(ハズレ文字色)
        SD = LB3.Font.Size
        LB3.Font = New Font(ハズレFONT, SD, LB3.Font.Style)
        If ハズレBOLD = True Then LB3.Font = New Font(ハズレFONT, SD, LB3.Font.Style Or FontStyle.Bold)
        If ハズレITALIC = True Then LB3.Font = New Font(ハズレFONT, SD, LB3.Font.Style Or FontStyle.Italic)

        LB41.ForeColor = ColorTranslator.FromWin32(本数文字色)
        LB42.ForeColor = ColorTranslator.FromWin32(本数文字色)
        LB43.ForeColor = ColorTranslator.FromWin32(本数文字色)
        LB44.ForeColor = ColorTranslator.FromWin32(本数文字色)
        LB45.ForeColor = ColorTranslator.FromWin32(本数文字色)
        LB46.ForeColor = ColorTranslator.FromWin32(本数文字色)
        LB47.ForeColor = ColorTranslator.FromWin32(本数文字色)
        LB48.ForeColor = ColorTranslator.FromWin32(本数文字色)
        ' SD is read once from LB41 and used for all eight labels. LB42–LB48 copy LB41's final
        ' style, so they match it even if their designer styles differed.
        SD = LB41.Font.Size
        LB41.Font = New Font(本数FONT, SD, LB41.Font.Style)
        If 本数BOLD = True Then LB41.Font = New Font(本数FONT, SD, LB41.Font.Style Or FontStyle.Bold)
        If 本数ITALIC = True Then LB41.Font = New Font(本数FONT, SD, LB41.Font.Style Or FontStyle.Italic)
        LB42.Font = New Font(本数FONT, SD, LB41.Font.Style)
        LB43.Font = New Font(本数FONT, SD, LB41.Font.Style)
        LB44.Font = New Font(本数FONT, SD, LB41.Font.Style)
        LB45.Font = New Font(本数FONT, SD, LB41.Font.Style)
        LB46.Font = New Font(本数FONT, SD, LB41.Font.Style)
        LB47.Font = New Font(本数FONT, SD, LB41.Font.Style)
        LB48.Font = New Font(本数FONT, SD, LB41.Font.Style)

        LBM1.BackColor = ColorTranslator.FromWin32(スタート背景色)
        LBM2.BackColor = ColorTranslator.FromWin32(加速背景色)
        LBM3.BackColor = ColorTranslator.FromWin32(ストップ背景色)
        LBM4.BackColor = ColorTranslator.FromWin32(減速背景色)
        LBM5.BackColor = ColorTranslator.FromWin32(停止背景色)

        LBM1.ForeColor = ColorTranslator.FromWin32(スタート文字色)
        LBM2.ForeColor = ColorTranslator.FromWin32(加速文字色)
        LBM3.ForeColor = ColorTranslator.FromWin32(ストップ文字色)
        LBM4.ForeColor = ColorTranslator.FromWin32(減速文字色)
        LBM5.ForeColor = ColorTranslator.FromWin32(停止文字色)

        ' The status labels and their text boxes are filled from the same fields. Each TXT
        ' assignment fires its TextChanged handler, which writes the identical value back.
        LBM1.Text = スタート文字
        LBM2.Text = 加速文字
        LBM3.Text = ストップ文字
        LBM4.Text = 減速文字
        LBM5.Text = 停止文字

        TXT1.Text = スタート文字
        TXT2.Text = 加速文字
        TXT3.Text = ストップ文字
        TXT4.Text = 減速文字
        TXT5.Text = 停止文字

        ' Same build-then-copy order as the count labels: LBM1 gets the face and flags, and
        ' LBM2–LBM5 copy its resulting style at LBM1's size.
        SD = LBM1.Font.Size
        LBM1.Font = New Font(SBFONT, SD, LBM1.Font.Style)
        If SBBOLD = True Then LBM1.Font = New Font(SBFONT, SD, LBM1.Font.Style Or FontStyle.Bold)
        If SBITALIC = True Then LBM1.Font = New Font(SBFONT, SD, LBM1.Font.Style Or FontStyle.Italic)
        LBM2.Font = New Font(SBFONT, SD, LBM1.Font.Style)
        LBM3.Font = New Font(SBFONT, SD, LBM1.Font.Style)
        LBM4.Font = New Font(SBFONT, SD, LBM1.Font.Style)
        LBM5.Font = New Font(SBFONT, SD, LBM1.Font.Style)
    End Sub

    Private Sub PIC1_Click(sender As Object, e As EventArgs) Handles PIC1.Click

    End Sub

    ''' <summary>
    ''' On Error sends any failure, including one inside KanSet2, to L0. MsgBox returns 6 for Yes
    ''' and 7 for No. A No answer exits with nothing registered and the form still open. The A_main
    ''' fields were already changed by this form's handlers before this point, and nothing here
    ''' undoes them.
    ''' </summary>
    Private Sub CmdUpd_Click(sender As Object, e As EventArgs) Handles CmdUpd.Click
        On Error GoTo L0
        Dim SD As Long
        SD = MsgBox("設定を登録しますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        If SD <> vbYes Then Exit Sub

        Call A_kankyou.KanSet2()

        MsgBox("登録しました。")
        Me.Close()
        Exit Sub
L0:
        ' The error path also closes the form after the message, so a failed registration can't be
        ' retried from this instance.
        SD = MsgBox("データが不正です。", MsgBoxStyle.Exclamation, "登録エラー")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Draws a fixed three-column frame on the form itself in form pixels with a 3-wide pen. The
    ''' box starts at x 57 and is 159 wide, so it ends at 216. The dividers at 110 and 163 are 53
    ''' and 106 in, splitting it into thirds. The frame runs from y 78 down 70 to 148.
    ''' </summary>
    Private Sub S_rnd5_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint

        Dim rectpen As New Pen(ColorTranslator.FromWin32(ドラム枠色))
        rectpen.Width = 3
        e.Graphics.DrawRectangle(rectpen, 57, 78, 159, 70)
        e.Graphics.DrawLine(rectpen, 110, 78, 110, 148)
        e.Graphics.DrawLine(rectpen, 163, 78, 163, 148)
        rectpen.Dispose()
    End Sub

    ''' <summary>
    ''' Updates the shared header text and the LB1 preview on every keystroke, before any
    ''' registration.
    ''' </summary>
    Private Sub MX1_TextChanged(sender As Object, e As EventArgs) Handles MX1.TextChanged
        A_main.見出文字 = MX1.Text
        LB1.Text = A_main.見出文字
    End Sub

    ''' <summary>
    ''' Same live-update pattern for the five status texts, here and in the four handlers below.
    ''' </summary>
    Private Sub TXT1_TextChanged(sender As Object, e As EventArgs) Handles TXT1.TextChanged
        A_main.スタート文字 = TXT1.Text
        LBM1.Text = A_main.スタート文字
    End Sub


    Private Sub TXT2_TextChanged(sender As Object, e As EventArgs) Handles TXT2.TextChanged
        A_main.加速文字 = TXT2.Text
        LBM2.Text = A_main.加速文字
    End Sub

    Private Sub TXT3_TextChanged(sender As Object, e As EventArgs) Handles TXT3.TextChanged
        A_main.ストップ文字 = TXT3.Text
        LBM3.Text = A_main.ストップ文字
    End Sub

    Private Sub TXT4_TextChanged(sender As Object, e As EventArgs) Handles TXT4.TextChanged
        A_main.減速文字 = TXT4.Text
        LBM4.Text = A_main.減速文字
    End Sub

    Private Sub TXT5_TextChanged(sender As Object, e As EventArgs) Handles TXT5.TextChanged
        A_main.停止文字 = TXT5.Text
        LBM5.Text = A_main.停止文字
    End Sub

    ''' <summary>
    ''' Neither option handler tests Checked; each sets KEY説明 and the visibility of LSB1–LSB3
    ''' whenever its event fires.
    ''' </summary>
    Private Sub OP1_CheckedChanged(sender As Object, e As EventArgs) Handles OP1.CheckedChanged
        A_main.KEY説明 = True
        LSB1.Visible = True
        LSB2.Visible = True
        LSB3.Visible = True
    End Sub

    Private Sub OP2_CheckedChanged(sender As Object, e As EventArgs) Handles OP2.CheckedChanged
        A_main.KEY説明 = False
        LSB1.Visible = False
        LSB2.Visible = False
        LSB3.Visible = False
    End Sub
End Class
