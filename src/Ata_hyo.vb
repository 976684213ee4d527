''' <summary>
''' Shows a full-window table that pairs each prize rank with its count figures, using one column
''' for up to eight ranks and two columns for more. On load the form sizes itself from A_main or
''' Sltmain and binds the designer labels HYO0–HYO15 and HYY0–HYY15 into Lbbx and Lbbz. It then runs
''' the A_main and A_kankyou loaders and calls GAM_SET, which tallies hits and sets colours, fonts,
''' visibility and Piccsr4. GAM_HYOX_1 or GAM_HYOX_2 then positions the labels and fills their text,
''' and Paint draws underlines using the same row pitch. The form closes on Space, Escape or Enter,
''' on any label click, on a form click when mouse use is enabled, or once the tick counter passes
''' 180.
''' </summary>
Public Class Ata_hyo
    ''' <summary>
    ''' Counts TM1 ticks; TM1_Tick closes the form once this exceeds 180.
    ''' </summary>
    Dim LMTcnt As Long
    Dim MltSyuSuu As Integer
    ''' <summary>
    ''' Indexed by rank number 1..16, so element 0 is never used.
    ''' </summary>
    Dim KakAtaSuu(16) As Integer
    Dim AtariSuu As Integer
    Dim HazureSuu As Integer

    ''' <summary>
    ''' GAM_H2 and GAM_W2 are the height and width that every layout and paint calculation below is
    ''' based on.
    ''' </summary>
    Dim GAM_H2 As Integer
    Dim GAM_W2 As Integer

    'コントロール配列に関係する変数の定義
    Dim LbCtl1(15) As String    'LABEL
    Dim LbCtl2(15) As String    'LABEL
    ''' <summary>
    ''' Lbbx holds the rank-name labels and Lbbz the count labels; both are indexed 0..15 by rank
    ''' minus one.
    ''' </summary>
    Dim Lbbx(15) As Label        'LABEL
    Dim Lbbz(15) As Label        'LABEL

    Private Sub Ata_hyo_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Disposes the form after it closes, so a fresh instance is needed to show the table
        ' again.
        Me.Dispose()
    End Sub

    Private Sub Ata_hyo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Space Then
            Me.Close()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        ElseIf e.KeyCode = Keys.Enter Then
            Me.Close()
        Else
        End If
    End Sub

    Private Sub Ata_hyo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim INC As Integer
        Dim INC2 As Integer
        Dim INC3 As Integer
        Dim INC4 As Integer
        Dim INC5 As Integer

        Call A_kankyou.KanReadG()

        ' When AtahyoFlg is set, the form starts at the screen origin with A_main's size;
        ' otherwise it exactly overlays Sltmain.
        If A_main.AtahyoFlg = True Then
            GAM_W2 = A_main.GAM_W
            GAM_H2 = A_main.GAM_H
            Me.Top = 0
            Me.Left = 0
        Else
            GAM_W2 = Sltmain.Width
            GAM_H2 = Sltmain.Height
            Me.Left = Sltmain.Left
            Me.Top = Sltmain.Top
        End If
        Me.Height = GAM_H2
        Me.Width = GAM_W2

        ' KeyPreview lets the form's KeyDown handler see keys even when a child control has focus.
        Me.KeyPreview = True

        For INC = 0 To 15
            LbCtl1(INC) = "HYO" & CStr(INC)
            LbCtl2(INC) = "HYY" & CStr(INC)
        Next


        For INC2 = 0 To 15
            ' Controls(name) looks up a child by its Name. All 32 labels HYO0..HYO15 and
            ' HYY0..HYY15 must exist, or the AddHandler loop below fails on Nothing.
            Lbbx(INC2) = Controls(LbCtl1(INC2))
            Lbbz(INC2) = Controls(LbCtl2(INC2))
        Next

        For INC4 = 0 To 15
            AddHandler Lbbx(INC4).MouseDown, AddressOf Lbbx_MouseDown
            AddHandler Lbbz(INC4).MouseDown, AddressOf Lbbz_MouseDown
        Next

        For INC5 = 0 To 15
            Lbbx(INC5).Parent = Me
            Lbbz(INC5).Parent = Me
        Next

        ' GAM_SET and the layout routines read A_main values such as Drm_suu, colours and fonts
        ' only after these loader calls have run.
        Call A_main.KanriRead()
        Call A_kankyou.KanRead1()
        Call A_kankyou.KanRead2()
        Call A_kankyou.KanRead3()
        Call A_kankyou.KanRead4()
        Call A_main.RndSetRead()
        Call A_main.UsrRndRead()

        Call GAM_SET()

        ' Hides the rows past the rank count. For example, Drm_suu = 5 hides indexes 5..15.
        For INC3 = A_main.Drm_suu To 15
            Lbbx(INC3).Visible = False
            Lbbz(INC3).Visible = False
        Next

        If A_main.Drm_suu <= 8 Then
            Call GAM_HYOX_1()
        Else
            Call GAM_HYOX_2()
        End If

        TM1.Enabled = True

        ' When ストップ使用 is on, the hint label is hidden and LMTcnt is not reset here.
        If A_main.ストップ使用 = True Then
            LB1.Visible = False
        Else
            If A_main.KEY説明 = True Then
                LB1.ForeColor = ColorTranslator.FromWin32(A_main.見出文字色)
                ' Anchors the hint label to the bottom-right corner in a 300-pixel-wide strip.
                LB1.Top = Me.Height - LB1.Height
                LB1.Left = Me.Width - 300
                LB1.Width = 300
                If A_main.マウス使用 = True Then
                    LB1.Text = "マウスの右ボタンで戻る！"
                Else
                    LB1.Text = "Enter or Space で戻る！"
                End If
            Else
                LB1.Visible = False
            End If
            LMTcnt = 0
        End If

    End Sub

    Private Sub Lbbx_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Clicking any label closes the form, whatever the マウス使用 setting.
        Dim index As Integer = A_uty.CtrlArr.GetIndex(sender, Lbbx) '←クリックされたオブジェクトのインデックス
        Me.Close()
    End Sub

    Private Sub Lbbz_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim index As Integer = A_uty.CtrlArr.GetIndex(sender, Lbbz) '←クリックされたオブジェクトのインデックス
        Me.Close()
    End Sub

    Private Sub GAM_HYOX_1()
        Dim INC1 As Integer
        Dim WK1 As String
        Dim WK2 As String
        Dim WORTATRO As String
        Dim WORTRO As String
        Dim FASIZE As Single
        Dim XHDY As Long    '基準値
        Dim XHDX As Long    '基準値

        XHDY = GAM_H2
        XHDX = GAM_W2

        For INC1 = 0 To 7
            ' Rows are one tenth of the height tall, starting half a row down. With H = 600, row 0
            ' has top 30 and row 7 has top 480; names span 3/20..10/20 of the width and counts
            ' span 10/20..17/20.
            Lbbx(INC1).Top = (INC1 + 0.5) * XHDY / 10
            Lbbx(INC1).Left = 3 * XHDX / 20
            Lbbx(INC1).Height = XHDY / 10
            Lbbx(INC1).Width = 7 * XHDX / 20

            Lbbz(INC1).Top = Lbbx(INC1).Top
            Lbbz(INC1).Left = 10 * XHDX / 20
            Lbbz(INC1).Height = XHDY / 10
            Lbbz(INC1).Width = 7 * XHDX / 20

            ' Font size is height/16 points, which overrides the size GAM_SET chose but keeps
            ' Lbbx(0)'s style.
            FASIZE = XHDY / 16
            Lbbx(INC1).Font = New Font(Lbbx(0).Font.Name, FASIZE, Lbbx(0).Font.Style)
            Lbbz(INC1).Font = New Font(Lbbx(0).Font.Name, FASIZE, Lbbx(0).Font.Style)
            ' Str puts a leading space before a non-negative number; the padded text is cut to
            ' four characters by A_string.Right.
            WORTATRO = A_string.Right("    " & Str(A_main.HONSUU(INC1)), 4)
            WK1 = "(" & A_string.Right("      " & Str(A_main.ATASUU(INC1)), 4) & ")"
            Select Case INC1
                Case 0
                    WORTRO = "１"
                Case 1
                    WORTRO = "２"
                Case 2
                    WORTRO = "３"
                Case 3
                    WORTRO = "４"
                Case 4
                    WORTRO = "５"
                Case 5
                    WORTRO = "６"
                Case 6
                    WORTRO = "７"
                Case 7
                    WORTRO = "８"
                Case Else
                    WORTRO = "**"
            End Select
            ' A non-empty TONMX entry replaces the default label made from the full-width rank
            ' number plus "等".
            If A_main.TONMX(INC1) <> "" Then       'ONK
                Lbbx(INC1).Text = A_main.TONMX(INC1)
            Else
                Lbbx(INC1).Text = WORTRO & "等"
            End If
            WK2 = WORTATRO & " " & WK1
            Lbbz(INC1).Text = WK2

        Next

    End Sub

    Private Sub GAM_HYOX_2()
        Dim INC1 As Integer
        Dim WK1 As String
        Dim WK2 As String
        Dim WORTATRO As String
        Dim WORTRO As String
        Dim FASIZE As Single
        Dim XHDY As Long    '基準値
        Dim XHDX As Long    '基準値
        XHDY = GAM_H2
        XHDX = GAM_W2
        For INC1 = 0 To 7
            ' Two-column layout: ranks 0..7 go in the left column and ranks 8..15 in the right
            ' column on the same rows. With W = 800, left names sit at 20, left counts at 200,
            ' right names at 420 and right counts at 600, and each label is 180 wide.
            Lbbx(INC1).Top = (INC1 + 0.5) * XHDY / 10
            Lbbx(INC1).Left = XHDX / 40

            Lbbz(INC1).Top = (INC1 + 0.5) * XHDY / 10
            Lbbz(INC1).Left = 10 * XHDX / 40
        Next
        For INC1 = 8 To 15
            Lbbx(INC1).Top = (INC1 - 8 + 0.5) * XHDY / 10
            Lbbx(INC1).Left = 21 * XHDX / 40

            Lbbz(INC1).Top = (INC1 - 8 + 0.5) * XHDY / 10
            Lbbz(INC1).Left = 30 * XHDX / 40
        Next
        For INC1 = 0 To 15
            Lbbx(INC1).Height = XHDY / 10
            Lbbz(INC1).Height = XHDY / 10

            ' Font is height/25 in regular style, which drops any bold or italic that GAM_SET
            ' applied.
            FASIZE = XHDY / 25
            Lbbx(INC1).Font = New Font(Lbbx(0).Font.Name, FASIZE, FontStyle.Regular)
            Lbbx(INC1).Width = 9 * XHDX / 40

            Lbbz(INC1).Font = New Font(Lbbx(0).Font.Name, FASIZE, FontStyle.Regular)
            Lbbz(INC1).Width = 9 * XHDX / 40

            WORTATRO = A_string.Right("     " & Str(A_main.HONSUU(INC1)), 4)
            WK1 = "(" & A_string.Right("     " & Str(A_main.ATASUU(INC1)), 4) & ")"
            Select Case INC1
                Case 0
                    WORTRO = "１"
                Case 1
                    WORTRO = "２"
                Case 2
                    WORTRO = "３"
                Case 3
                    WORTRO = "４"
                Case 4
                    WORTRO = "５"
                Case 5
                    WORTRO = "６"
                Case 6
                    WORTRO = "７"
                Case 7
                    WORTRO = "８"
                Case 8
                    WORTRO = "９"
                Case 9
                    WORTRO = "10"
                Case 10
                    WORTRO = "11"
                Case 11
                    WORTRO = "12"
                Case 12
                    WORTRO = "13"
                Case 13
                    WORTRO = "14"
                Case 14
                    WORTRO = "15"
                Case 15
                    WORTRO = "16"
                Case Else
                    WORTRO = "**"
            End Select
            If A_main.TONMX(INC1) <> "" Then       'ONK
                Lbbx(INC1).Text = A_main.TONMX(INC1)
            Else
                Lbbx(INC1).Text = WORTRO & "等"
            End If
            WK2 = WORTATRO & " " & WK1
            Lbbz(INC1).Text = WK2

        Next

    End Sub

    Private Sub GAM_SET()
        Dim XHDAY As Long
        Dim CWORK As Single
        Dim INC1 As Integer
        Dim INC2 As Integer

        Dim GAM_Hy3 As Long
        Dim GAM_Pic3 As Long

        Me.Height = GAM_H2
        Me.Width = GAM_W2
        Me.BackColor = ColorTranslator.FromWin32(A_main.本数背景色)

        XHDAY = 0
        For INC1 = 1 To 16
            KakAtaSuu(INC1) = 0
        Next

        AtariSuu = 0
        ' For each rank r, counts the AtaMlt(1..MltGoSuu) entries equal to r. Example: Drm_suu 6,
        ' MltGoSuu 3 and AtaMlt = 2, 2, 5 give KakAtaSuu(2) = 2, KakAtaSuu(5) = 1, AtariSuu 3,
        ' HazureSuu 0 and MltSyuSuu 2. Entries outside 1..Drm_suu count as misses.
        For INC1 = 1 To A_main.Drm_suu
            For INC2 = 1 To A_main.MltGoSuu
                If A_main.AtaMlt(INC2) = INC1 Then
                    KakAtaSuu(INC1) = KakAtaSuu(INC1) + 1
                    AtariSuu = AtariSuu + 1
                End If
            Next
        Next
        HazureSuu = A_main.MltGoSuu - AtariSuu

        XHDAY = 0
        For INC1 = 1 To A_main.Drm_suu
            If KakAtaSuu(INC1) >= 1 Then
                XHDAY = XHDAY + 1
            End If
        Next

        MltSyuSuu = XHDAY

        ' Keeps the designer font size so that only the face and style change here.
        CWORK = Lbbx(0).Font.Size
        ' 本数文字色の設定
        Lbbx(0).ForeColor = ColorTranslator.FromWin32(A_main.本数文字色)
        Lbbx(0).Font = New Font(A_main.本数FONT, CWORK, Lbbx(0).Font.Style)
        ' Bold and italic are each added on top of Lbbx(0)'s current style. The loop below then
        ' copies that style to every visible label.
        If A_main.本数BOLD = True Then
            Lbbx(0).Font = New Font(A_main.本数FONT, CWORK, Lbbx(0).Font.Style Or FontStyle.Bold)
        End If
        If A_main.本数ITALIC = True Then
            Lbbx(0).Font = New Font(A_main.本数FONT, CWORK, Lbbx(0).Font.Style Or FontStyle.Italic)
        End If

        For INC1 = 0 To A_main.Drm_suu - 1
            Lbbx(INC1).Visible = True
            Lbbx(INC1).ForeColor = ColorTranslator.FromWin32(A_main.本数文字色)
            Lbbx(INC1).Font = New Font(A_main.本数FONT, CWORK, Lbbx(0).Font.Style)
            Lbbz(INC1).Visible = True
            Lbbz(INC1).ForeColor = ColorTranslator.FromWin32(A_main.本数文字色)
            Lbbz(INC1).Font = New Font(A_main.本数FONT, CWORK, Lbbx(0).Font.Style)
        Next

        For INC1 = A_main.Drm_suu To 15
            Lbbx(INC1).Visible = False
            Lbbz(INC1).Visible = False
        Next

        Dim GAM_H_WK As Double

        ' The height-to-width ratio picks the Piccsr4 height band. An 800×600 form has ratio 0.75,
        ' so the height is 600/9, stored in the Long as 67.
        GAM_H_WK = GAM_H2 / GAM_W2

        If GAM_H_WK < 0.7 Then
            GAM_Hy3 = GAM_H2 / 10
        End If

        If GAM_H_WK >= 0.7 And GAM_H_WK < 0.775 Then
            GAM_Hy3 = GAM_H2 / 9
        End If

        If GAM_H_WK >= 0.775 Then
            GAM_Hy3 = GAM_H2 / 8
        End If

        ' Places Piccsr4 height/36 above the bottom edge. For 800×600, top = 600 − 16.67 − 67 =
        ' 516 and width = 22/24 × 800 ≈ 733.
        GAM_Pic3 = GAM_H2 - GAM_H2 / 36 - GAM_Hy3
        Piccsr4.Left = GAM_W2 / 24
        Piccsr4.Top = GAM_Pic3
        Piccsr4.Height = GAM_Hy3
        Piccsr4.Width = 22 * GAM_W2 / 24

    End Sub

    Private Sub TM1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TM1.Tick
        LMTcnt += 1
        ' The close delay is 180 ticks of TM1, so its real length depends on TM1's interval.
        If LMTcnt > 180 Then
            TM1.Enabled = False
            Me.Close()
        End If
    End Sub

    Private Sub Ata_hyo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        ' A click on the form background closes it only when mouse use is enabled.
        If A_main.マウス使用 = True Then
            Me.Close()
        End If
    End Sub

    Private Sub Ata_hyo_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim Penx As New Pen(ColorTranslator.FromWin32(A_main.本数文字色))
        Dim PX As Integer
        Dim PY As Integer
        Dim PY2 As Integer
        Dim INC As Short
        Penx.Width = 3

        If A_main.Drm_suu <= 8 Then
            PX = 3 * GAM_W2 / 20
            PY2 = 17 * GAM_W2 / 20
            For INC = 0 To A_main.Drm_suu - 1 Step 1
                ' Each line sits 10 pixels above the bottom of its label row, because the label
                ' bottom is (i + 1.5) × H/10. With H = 600, row 0's line is at y = 80 and spans
                ' 3/20..17/20 of the width, matching the label pair.
                PY = GAM_H2 / 10 + (INC + 0.5) * GAM_H2 / 10 - 10      ' 10 はOffset
                '線分を描く
                e.Graphics.DrawLine(Penx, PX, PY, PY2, PY)
            Next
        Else
            PX = GAM_W2 / 40
            PY2 = 19 * GAM_W2 / 40
            Dim PX1 As Integer
            Dim PY2X As Integer
            PX1 = 21 * GAM_W2 / 40
            PY2X = 39 * GAM_W2 / 40
            For INC = 0 To A_main.Drm_suu - 1 Step 1
                If INC < 8 Then
                    ' In two columns the offset is 20. The left lines span 1/40..19/40 of the
                    ' width and the right lines span 21/40..39/40, covering each name-and-count
                    ' pair.
                    PY = GAM_H2 / 10 + (INC + 0.5) * GAM_H2 / 10 - 20      ' 20 は Offset
                    '線分を描く
                    e.Graphics.DrawLine(Penx, PX, PY, PY2, PY)
                Else
                    PY = GAM_H2 / 10 + (INC - 8 + 0.5) * GAM_H2 / 10 - 20      ' 20 は Offset
                    '線分を描く
                    e.Graphics.DrawLine(Penx, PX1, PY, PY2X, PY)
                End If
            Next
        End If
        ' A new pen is created on every Paint and disposed of here.
        Penx.Dispose()
    End Sub
End Class
