' Shows a draw result over the main window, either as a stretched picture or as auto-sized text.
' In multi-draw mode it steps through each result category whose count is nonzero. Load sizes the
' form and reads WIN_NO into W_no, then builds the screen with Gamset_Img or Gamset_TXT followed
' by Gamset_Sam. NextHyoAta repeats that sequence for the next category and adds the count label
' LB3 through MltHyo and LB3_HYO. Key presses, clicks on the form or LB1, and the LmtTM tick
' counter decide when to advance, open SltHyo_mlt or close.
Imports System.Drawing.Color
Imports System.Windows.Forms.MouseButtons


Public Class SltHyo
    ''' <summary>
    ''' 1-based position of the current nonzero category in multi-draw mode; 0 until NextHyoAta
    ''' first runs.
    ''' </summary>
    Dim HyoAtaNo As Integer
    ''' <summary>
    ''' Result number being drawn: 1 to 18, or 99 for the end screen; arrays are indexed with W_no -
    ''' 1.
    ''' </summary>
    Dim W_no As Integer
    ''' <summary>
    ''' LmtTM ticks since the current result was shown; reset for each result.
    ''' </summary>
    Dim LMTcnt As Long
    Dim WWHYO As String
    Private top1 As Single, top3 As Single
    Private fsizex As Single
    Dim lb3h As Integer
    ''' <summary>
    ''' Size of the area the form covers; all label placement is measured against GAM_W2 and GAM_H2.
    ''' </summary>
    Dim GAM_H2 As Integer
    Dim GAM_W2 As Integer

    ''' <summary>
    ''' Disposes the form as soon as it closes, so this instance is not shown again.
    ''' </summary>
    Private Sub SltHyo_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub SltHyo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
            Exit Sub
        End If
        ' When MltUse is not 2, any key closes the form, so the checks below only run in multi
        ' mode.
        If MltUse <> 2 Then
            Me.Close()
            Exit Sub
        End If
        If e.KeyCode = Keys.Space Then
            Call NextHyoAta()
            Exit Sub
        End If
        ' Enter advances when the mouse is not used, or when StBack = 2 makes keys the back
        ' action.
        If マウス使用 = False Then
            If e.KeyCode = Keys.Enter Then
                Call NextHyoAta()
                Exit Sub
            End If
        End If
        If マウス使用 And StBack = 2 Then
            If e.KeyCode = Keys.Enter Then
                Call NextHyoAta()
                Exit Sub
            End If
        End If
        ' Tab opens SltHyo_mlt modally, and only when there are two or more draws.
        If MltGoSuu >= 2 And e.KeyCode = Keys.Tab Then '2024.8.4
            SltHyo_mlt.ShowDialog()
            Exit Sub
        End If

    End Sub

    Private Sub SltHyo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' The No cursor stays until the first LmtTM tick changes it to Arrow.
            Me.Cursor = Cursors.No
            HyoAtaNo = 0
            Me.KeyPreview = True
            Call KanReadD()
            W_no = WIN_NO   '2022.1.28
            Me.DoubleBuffered = True '2022.8.18
            ' AtahyoFlg fills GAM_W x GAM_H from the screen origin; otherwise the form covers
            ' Sltmain, or SltMainDisp when DisPlayMode >= 1.
            If AtahyoFlg Then   '2022.8.18
                GAM_W2 = GAM_W
                GAM_H2 = GAM_H
                Me.Top = 0
                Me.Left = 0
            Else
                GAM_W2 = Sltmain.Width
                GAM_H2 = Sltmain.Height
                Me.Left = Sltmain.Left
                Me.Top = Sltmain.Top
                If DisPlayMode >= 1 Then
                    GAM_W2 = SltMainDisp.Width
                    GAM_H2 = SltMainDisp.Height
                    Me.Left = SltMainDisp.Left
                    Me.Top = SltMainDisp.Top
                End If
            End If
            Me.Height = GAM_H2  '2022.5.24
            Me.Width = GAM_W2  '2022.5.24
            ' Result 99 shows only the end text and returns before the line that enables LmtTM.
            If W_no = 99 Then
                Gamset_TXT()
                LMTcnt = 0
                Exit Sub
            End If
            If (AtaGamUse(W_no - 1)) And Trim(AtaGam(W_no - 1)) <> "" Then
                Call Gamset_Img()

            Else
                Call Gamset_TXT()
            End If
            Call Gamset_Sam()
            LMTcnt = 0
            ' In multi-draw mode NextHyoAta replaces the WIN_NO screen with the first nonzero
            ' category; LmtTM is enabled only in the Else branch.
            If MltGoSuu >= 2 And MltUse = 2 Then
                Call Hyo_Project()
                Call NextHyoAta()
            Else
                LmtTM.Enabled = True
            End If
        Catch ex As Exception
            ' The message carries W_no - 1, the AtaGamUse/AtaGam index, so the failing entry can
            ' be found.
            MsgBox(ex.Message & "(" & CStr(W_no - 1) & ")", 48, "LOAD ERR")
        End Try
    End Sub

    ''' <summary>
    ''' Styles LB3 from the MltHyoAta settings, then for W_no 17 or 18 overwrites them all with the
    ''' MltHyoFle settings. Bold and italic are OR-ed onto the label's current style, so both can
    ''' apply together, and the size always carries over from the existing font.
    ''' </summary>
    Private Sub MltHyo()
        LB3.ForeColor = ColorTranslator.FromWin32(MltHyoAta文字色)
        ' 0 gives a framed label with a colored background, 1 a framed transparent one, and any
        ' other value an unframed transparent one.
        Select Case MltHyoAtaSyu
            Case 0
                LB3.BorderStyle = BorderStyle.Fixed3D
                LB3.BackColor = ColorTranslator.FromWin32(MltHyoAta背景色)
            Case 1
                LB3.BorderStyle = BorderStyle.Fixed3D
                LB3.BackColor = Color.Transparent
            Case Else
                LB3.BorderStyle = BorderStyle.None
                LB3.BackColor = Color.Transparent
        End Select
        LB3.Font = New Font(MltHyoAtaFONT, LB3.Font.Size, LB3.Font.Style)
        If MltHyoAtaBOLD = True Then
            LB3.Font = New Font(MltHyoAtaFONT, LB3.Font.Size, LB3.Font.Style Or FontStyle.Bold)
        End If
        If MltHyoAtaITALIC = True Then
            LB3.Font = New Font(MltHyoAtaFONT, LB3.Font.Size, LB3.Font.Style Or FontStyle.Italic)
        End If
        If 17 = W_no Or W_no = 18 Then '2023.12.9
            LB3.ForeColor = ColorTranslator.FromWin32(MltHyoFle文字色)
            Select Case MltHyoFleSyu
                Case 0
                    LB3.BorderStyle = BorderStyle.Fixed3D
                    LB3.BackColor = ColorTranslator.FromWin32(MltHyoFle背景色)
                Case 1
                    LB3.BorderStyle = BorderStyle.Fixed3D
                    LB3.BackColor = Color.Transparent
                Case Else
                    LB3.BorderStyle = BorderStyle.None
                    LB3.BackColor = Color.Transparent
            End Select
            LB3.Font = New Font(MltHyoFleFONT, LB3.Font.Size, LB3.Font.Style)
            If MltHyoFleBOLD = True Then
                LB3.Font = New Font(MltHyoFleFONT, LB3.Font.Size, LB3.Font.Style Or FontStyle.Bold)
            End If
            If MltHyoFleITALIC = True Then
                LB3.Font = New Font(MltHyoFleFONT, LB3.Font.Size, LB3.Font.Style Or FontStyle.Italic)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shows the next category that has a nonzero count, or closes the form. It closes when multi
    ''' mode is off or all AtaSyuN categories have been shown.
    ''' </summary>
    Private Sub NextHyoAta()
        Dim xx As Integer, ixx2 As Integer
        ' 2022.5.20 
        If MltGoSuu <= 1 Or MltUse <= 1 Then
            Me.Close()
            Exit Sub
        End If

        If HyoAtaNo < AtaSyuN Then
            HyoAtaNo = HyoAtaNo + 1
        Else
            Me.Close()
            Exit Sub
        End If
        ' Counts only nonzero categories. Example: Atasyusuu = {0,3,0,1,...} with HyoAtaNo = 2
        ' stops at xx = 3, giving W_no = 4 and "1本".
        For xx = 0 To 16
            If Atasyusuu(xx) >= 1 Then
                ixx2 = ixx2 + 1 '2023.12.23
                If ixx2 = HyoAtaNo Then    '2023.12.23
                    ' Both branches give xx + 1.
                    If xx = 16 Then
                        W_no = 17   '2022.1.28
                    Else
                        W_no = xx + 1   '2022.1.28
                    End If
                    If (AtaGamUse(W_no - 1)) And Trim(AtaGam(W_no - 1)) <> "" Then
                        Call Gamset_Img()
                    Else
                        Call Gamset_TXT()
                    End If
                    Call Gamset_Sam()
                    ' Clicks are ignored again until LmtTM has ticked twice for this result.
                    LMTcnt = 0
                    Call MltHyo() '2023.12.9
                    ' LB3 is hidden while its text and size change, then shown and placed.
                    LB3.Visible = False    '2022.5.22
                    ' Str adds a leading space to positive numbers and Trim removes it, so 3
                    ' becomes "3本".
                    LB3.Text = Trim(Str(Atasyusuu(xx))) & "本"
                    lb3h = LB3.Height
                    LB3.Visible = True  '2022.5.22
                    Call LB3_HYO()  '2022.5.23
                    Exit Sub
                End If
            End If
        Next xx
        ' Reached when fewer nonzero categories exist than HyoAtaNo.
        Me.Close()
    End Sub
    ''' <summary>
    ''' Puts LB3 in a corner chosen by MltItch: 0 top-left, 1 bottom-left, 2 top-right, 3
    ''' bottom-right. It uses a 10-pixel side margin and a top1 vertical margin. Other values leave
    ''' LB3 where it is.
    ''' </summary>
    Private Sub LB3_HYO()
        Select Case MltItch
            Case 0
                LB3.Left = 10
                LB3.Top = top1
            Case 1
                LB3.Left = 10
                LB3.Top = GAM_H2 - LB3.Height - top1
            Case 2
                LB3.Left = GAM_W2 - LB3.Width - 10
                LB3.Top = top1
            Case 3
                LB3.Left = GAM_W2 - LB3.Width - 10
                LB3.Top = GAM_H2 - LB3.Height - top1
        End Select
    End Sub
    ''' <summary>
    ''' Shows the result picture in place of the text labels; Gamset_Sam may show LB2 again
    ''' afterwards. Image.FromFile throws if the file can't be read, and during Load that lands in
    ''' the error message box.
    ''' </summary>
    Private Sub Gamset_Img()
        LB1.Visible = False
        LB2.Visible = False
        Me.BackgroundImageLayout = ImageLayout.Stretch
        Me.BackgroundImage = Image.FromFile(AtaGam(W_no - 1).Replace("\", "/"))
    End Sub
    ''' <summary>
    ''' Shows or hides the return hint LB2 according to KEY説明. When the mouse is used, the hint
    ''' names the button set by StBack. If StBack is outside 0 to 2, the previous text stays.
    ''' </summary>
    Private Sub Gamset_Sam()
        If KEY説明 = True Then '2022.5.7
            LB2.Visible = True
            LB2.ForeColor = ColorTranslator.FromWin32(アタリ文字色)
            If マウス使用 Then  '2020.5.10 
                If StBack = 0 Then
                    LB2.Text = "マウスの左ボタンで戻る！"
                End If
                If StBack = 1 Then
                    LB2.Text = "マウスの右ボタンで戻る！"
                End If
                If StBack = 2 Then
                    LB2.Text = "Enter or Spase で戻る！"
                End If
            Else
                LB2.Text = "Enter or Spase で戻る！"
            End If
            ' Bottom-right with a margin of one fifth of the label height; for a 30-pixel label,
            ' Top = GAM_H2 - 36.
            LB2.Top = GAM_H2 - LB2.Height - LB2.Height / 5
            LB2.Left = GAM_W2 - LB2.Width - LB2.Height / 5
        Else
            LB2.Visible = False '2022.5.7
        End If
    End Sub
    ''' <summary>
    ''' Builds the text result: sets the colors and font, picks the label text, then grows the font
    ''' to fill the screen and centers LB1. LB1 stays hidden until the sizing is done.
    ''' </summary>
    Private Sub Gamset_TXT()
        LB1.Visible = False
        ' Starts at 10 pt; the real size is set by the loop below.
        LB1.Font = New Font(アタリFONT, 10, LB1.Font.Style)
        If アタリBOLD = True Then
            LB1.Font = New Font(アタリFONT, LB1.Font.Size, LB1.Font.Style Or FontStyle.Bold)
        End If
        If アタリITALIC = True Then
            LB1.Font = New Font(アタリFONT, LB1.Font.Size, LB1.Font.Style Or FontStyle.Italic)
        End If
        ' Clears a picture left by the previous result of a multi-draw.
        Me.BackgroundImage = Nothing
        Me.BackColor = ColorTranslator.FromWin32(アタリ背景色)
        LB1.ForeColor = ColorTranslator.FromWin32(アタリ文字色)
        ' Results 17, 18 and 99 replace the アタリ font and colors with the ハズレ ones.
        If 17 = W_no Or W_no = 18 Or W_no = 99 Then '2022.5.30
            LB1.Font = New Font(ハズレFONT, 10, LB1.Font.Style)
            If ハズレBOLD = True Then
                LB1.Font = New Font(ハズレFONT, LB1.Font.Size, LB1.Font.Style Or FontStyle.Bold)
            End If
            If ハズレITALIC = True Then
                LB1.Font = New Font(ハズレFONT, LB1.Font.Size, LB1.Font.Style Or FontStyle.Italic)
            End If
            Me.BackColor = ColorTranslator.FromWin32(ハズレ背景色)
            LB1.ForeColor = ColorTranslator.FromWin32(ハズレ文字色)
        End If

        ' WWHYO is set only for W_no 1 to 16 and is read only for those.
        Select Case W_no - 1
            Case 0
                WWHYO = "１"
            Case 1
                WWHYO = "２"
            Case 2
                WWHYO = "３"
            Case 3
                WWHYO = "４"
            Case 4
                WWHYO = "５"
            Case 5
                WWHYO = "６"
            Case 6
                WWHYO = "７"
            Case 7
                WWHYO = "８"
            Case 8
                WWHYO = "９"
            Case 9
                WWHYO = "１０"
            Case 10
                WWHYO = "１１"
            Case 11
                WWHYO = "１２"
            Case 12
                WWHYO = "１３"
            Case 13
                WWHYO = "１４"
            Case 14
                WWHYO = "１５"
            Case 15
                WWHYO = "１６"
        End Select
        If W_no <= 18 Then
            ' A non-empty TONMX entry overrides the default "N等", "残念" or "ハズレ" text.
            If TONMX(W_no - 1) <> "" Then '2023.6.18
                LB1.Text = TONMX(W_no - 1)
            ElseIf W_no <= 16 Then
                LB1.Text = WWHYO & "等"
            ElseIf W_no = 17 Then
                LB1.Text = "残念"
            ElseIf W_no = 18 Then
                LB1.Text = "ハズレ"
            End If
        End If
        If W_no = 99 Then
            LB1.Text = "終了"
            LB2.Visible = False
            LB3.Visible = False
        End If
        Dim xx As Integer
        ' Grows the font in 2-point steps from 20 up to 400 and stops at the first size where LB1
        ' exceeds 90% of the width or height, so the final size is just over that limit. The early
        ' stop depends on the label resizing to its text.
        For xx = 20 To 400 Step 2
            LB1.Font = New Font(LB1.Font.Name, CSng(xx), LB1.Font.Style)
            If LB1.Width > 0.9 * GAM_W2 Then    '2022.5.24
                Exit For
            End If
            If LB1.Height > 0.9 * GAM_H2 Then   '2022.5.24
                Exit For
            End If
        Next xx
        ' Centers LB1; with GAM_W2 = 1000 and a 920-pixel label, Left = 40.
        LB1.Left = (GAM_W2 - LB1.Width) / 2 '2022.5.20
        LB1.Top = (GAM_H2 - LB1.Height) / 2 '2022.5.20
        LB1.Visible = True
    End Sub
    Private Sub SltHyo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ' Fewer than two ticks since the result appeared, so an immediate click can't dismiss it.
        If LMTcnt <= 1 Then
            Exit Sub
        End If
        If Not マウス使用 Then
            Exit Sub
        End If
        ' Shift+right click opens SltHyo_mlt whatever StBack is, when there are two or more draws.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                If MltGoSuu >= 2 Then   '2024.8.4
                    SltHyo_mlt.ShowDialog()
                    Exit Sub
                End If
            End If
        End If
        ' With StBack = 0, a right click opens SltHyo_mlt and a left click advances; with StBack =
        ' 1, a right click advances.
        If e.Button = Windows.Forms.MouseButtons.Right And StBack = 0 Then
            If MltGoSuu >= 2 Then   '2024.8.4
                SltHyo_mlt.ShowDialog()
                Exit Sub
            End If
        End If
        If e.Button = Windows.Forms.MouseButtons.Left And StBack = 0 Then
            Call NextHyoAta()
            Exit Sub
        End If
        If e.Button = Windows.Forms.MouseButtons.Right And StBack = 1 Then
            Call NextHyoAta()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Same logic as the form's handler, because LB1 covers the center of the form and receives
    ''' those clicks itself.
    ''' </summary>
    Private Sub LB1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LB1.MouseDown
        If LMTcnt <= 1 Then
            Exit Sub
        End If
        If Not マウス使用 Then
            Exit Sub
        End If
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                If MltGoSuu >= 2 Then   '2024.8.4
                    SltHyo_mlt.ShowDialog()
                    Exit Sub
                End If
            End If
        End If
        If e.Button = Windows.Forms.MouseButtons.Right And StBack = 0 Then
            If MltGoSuu >= 2 Then   '2024.8.4
                SltHyo_mlt.ShowDialog()
                Exit Sub
            End If
        End If
        If e.Button = Windows.Forms.MouseButtons.Left And StBack = 0 Then
            Call NextHyoAta()
            Exit Sub
        End If
        If e.Button = Windows.Forms.MouseButtons.Right And StBack = 1 Then
            Call NextHyoAta()
            Exit Sub
        End If
    End Sub

    Private Sub LmtTM_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LmtTM.Tick
        LMTcnt = LMTcnt + 1
        ' The first tick ends the No-cursor period set in Load.
        If LMTcnt = 1 Then Me.Cursor = Cursors.Arrow
        ' Auto-close applies only when A_main.DisPlayMode >= 1, after more than WhyoTime ticks.
        If A_main.DisPlayMode >= 1 Then '2024.4.10
            If LMTcnt > WhyoTime Then '2024.4.10
                Me.Close()
            End If
        End If
    End Sub

    Private Sub SltHyo_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

    End Sub
End Class
