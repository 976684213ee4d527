''' <summary>
''' Shows a full-window results table of winning tiers and their counts, then closes on a key press,
''' a click, or once its timer has ticked more than 180 times. Load sizes the form, binds the labels
''' HYO0–HYO16 and HYY0–HYY16 into Lbbx and Lbbz by control name, and runs the read routines. It
''' then calls GAM_SET (tallies, colours, fonts, bottom picture box), Hyo_Project, and finally
''' GAM_HYOX, which lays out one row per nonzero entry of Atasyusuu. Paint underlines AtaSyuN rows
''' using the GAM_W2 and GAM_H2 that Load fixes before any layout runs.
''' </summary>
Public Class SltHyo_mlt
    ''' <summary>
    ''' Timer ticks counted by TM1_Tick, which closes the form once this passes 180.
    ''' </summary>
    Dim LMTcnt As Long

    Dim MltSyuSuu As Integer
    ''' <summary>
    ''' Hits per value 1 to Drm_suu, filled by GAM_SET; element 0 is not written by the shown code.
    ''' </summary>
    Dim KakAtaSuu(16) As Integer
    Dim AtariSuu As Integer
    Dim HazureSuu As Integer
    Dim GAM_H2 As Integer
    Dim GAM_W2 As Integer

    ''' <summary>
    ''' Names "HYO0".."HYO16" and "HYY0".."HYY16", built in Load and used to look up the labels.
    ''' </summary>
    Dim LbCtl1(16) As String
    Dim LbCtl2(16) As String

    ''' <summary>
    ''' Name and count labels of each table row, indexed 0 to 16 by display slot rather than by
    ''' tier.
    ''' </summary>
    Dim Lbbx(16) As Label
    Dim Lbbz(16) As Label
    ''' <summary>
    ''' Clicking any name or count label closes the form, regardless of マウス使用.
    ''' </summary>
    Private Sub Lbbx_MouseDown(sender As Object, e As System.EventArgs)
        Dim index As Integer = CtrlArr.GetIndex(sender, Lbbx)

        Me.Close()

    End Sub
    Private Sub Lbbz_MouseDown(sender As Object, e As System.EventArgs)
        Dim index As Integer = CtrlArr.GetIndex(sender, Lbbz)

        Me.Close()

    End Sub
    ''' <summary>
    ''' Rows are packed: Waku1 advances only for entries of Atasyusuu that are at least 1, so
    ''' zero-count tiers leave no gap. With GAM_H2 = 720, slot 0 gets Top 36 and Height 72, slot 1
    ''' gets Top 108, and fonts are 45 points (720/16), with name and style taken from Lbbx(0) as
    ''' GAM_SET left it.
    ''' </summary>
    Private Sub GAM_HYOX()

        Dim HYU_h As Long
        Dim HYU_w As Long

        Dim Waku1 As Integer
        Dim i1 As Integer

        HYU_h = GAM_H2
        HYU_w = GAM_W2

        i1 = 0
        Waku1 = 0

        For i1 = 0 To 16
            If Atasyusuu(i1) >= 1 Then

                Lbbx(Waku1).Top = CInt((Waku1 + 0.5) * HYU_h / 10)
                ' The name column spans 3/20 to 10/20 of the width, and the count column spans
                ' 10/20 to 17/20. SltHyo_mlt_Paint draws its lines over the same 3/20 to 17/20 span.
                Lbbx(Waku1).Left = CInt(3 * HYU_w / 20)
                Lbbx(Waku1).Height = CInt(HYU_h / 10)
                Lbbx(Waku1).Width = CInt(7 * HYU_w / 20)

                Lbbz(Waku1).Top = Lbbx(Waku1).Top
                Lbbz(Waku1).Left = CInt(10 * HYU_w / 20)
                Lbbz(Waku1).Height = CInt(HYU_h / 10)
                Lbbz(Waku1).Width = CInt(7 * HYU_w / 20)
                Lbbx(Waku1).Visible = True
                Lbbz(Waku1).Visible = True

                Dim ffs As Single
                ffs = HYU_h / 16#
                Lbbx(Waku1).Font = New System.Drawing.Font(Lbbx(0).Font.Name, ffs, Lbbx(0).Font.Style)
                Lbbz(Waku1).Font = New System.Drawing.Font(Lbbx(0).Font.Name, ffs, Lbbx(0).Font.Style)
                Dim TONME As String

                Select Case i1
                    Case 0
                        TONME = "１"
                    Case 1
                        TONME = "２"
                    Case 2
                        TONME = "３"
                    Case 3
                        TONME = "４"
                    Case 4
                        TONME = "５"
                    Case 5
                        TONME = "６"
                    Case 6
                        TONME = "７"
                    Case 7
                        TONME = "８"
                    Case 8
                        TONME = "９"
                    Case 9
                        TONME = "１０"
                    Case 10
                        TONME = "１１"
                    Case 11
                        TONME = "１２"
                    Case 12
                        TONME = "１３"
                    Case 13
                        TONME = "１４"
                    Case 14
                        TONME = "１５"
                    Case 15
                        TONME = "１６"
                    Case Else
                        TONME = "**"
                End Select

                ' Entries 0 to 15 use the TONMX name when set, else the full-width tier number
                ' plus "等"; entry 16 is always labelled "はずれ".
                If i1 <= 15 Then
                    If TONMX(i1) <> "" Then
                        Lbbx(Waku1).Text = TONMX(i1)
                    Else
                        Lbbx(Waku1).Text = TONME & "等"
                    End If
                Else
                    Lbbx(Waku1).Text = "はずれ"
                End If

                Lbbz(Waku1).Text = CStr(Atasyusuu(i1))
                Waku1 += 1
            End If
        Next i1

        ' Hides every slot after the packed rows, so labels GAM_SET made visible do not linger.
        For i1 = Waku1 To 16
            Lbbx(i1).Visible = False
            Lbbz(i1).Visible = False
        Next
    End Sub

    ''' <summary>
    ''' Each AtaMlt(1..MltGoSuu) equal to a value v in 1..Drm_suu adds one to KakAtaSuu(v) and
    ''' AtariSuu; other values count toward HazureSuu. E.g. Drm_suu 3 and AtaMlt = 1,3,3,5 give
    ''' KakAtaSuu 1,0,2, AtariSuu 3, HazureSuu 1, MltSyuSuu 2.
    ''' </summary>
    Private Sub GAM_SET()

        Dim FFS As Single

        Me.BackColor = ColorTranslator.FromWin32(CInt(本数背景色))

        Dim Ata_goukei As Long = 0
        Dim Hazure As Long
        Dim Ata_Hritu As Double

        Dim IDX As Integer

        For I = 1 To 16
            KakAtaSuu(I) = 0
        Next I

        AtariSuu = 0

        For I = 1 To Drm_suu
            For I1 = 1 To MltGoSuu
                If AtaMlt(I1) = I Then
                    KakAtaSuu(I) = KakAtaSuu(I) + 1
                    AtariSuu = AtariSuu + 1
                End If
            Next I1
        Next I

        HazureSuu = MltGoSuu - AtariSuu

        Ata_goukei = 0
        For I = 1 To Drm_suu
            If KakAtaSuu(I) >= 1 Then
                Ata_goukei = Ata_goukei + 1
            End If
        Next I
        MltSyuSuu = CInt(Ata_goukei)


        ' Size is kept from the designer label; bold and italic are added to Lbbx(0)'s current
        ' style, so with both on the second Font carries both, and the loop below copies Lbbx(0)'s
        ' style to every label.
        FFS = Lbbx(0).Font.Size
        Lbbx(0).ForeColor = ColorTranslator.FromWin32(CInt(本数文字色))
        Lbbx(0).Font = New System.Drawing.Font(本数FONT, FFS, Lbbx(0).Font.Style)

        If 本数BOLD = True Then
            Lbbx(0).Font = New System.Drawing.Font(本数FONT, FFS, Lbbx(0).Font.Style Or FontStyle.Bold)
        End If

        If 本数ITALIC = True Then
            Lbbx(0).Font = New System.Drawing.Font(本数FONT, FFS, Lbbx(0).Font.Style Or FontStyle.Italic)
        End If


        For IDX = 0 To Drm_suu - 1
            Lbbx(IDX).Visible = True
            Lbbx(IDX).ForeColor = ColorTranslator.FromWin32(CInt(本数文字色))
            Lbbx(IDX).Font = New System.Drawing.Font(本数FONT, FFS, Lbbx(0).Font.Style)
            Lbbz(IDX).Visible = True
            Lbbz(IDX).ForeColor = ColorTranslator.FromWin32(CInt(本数文字色))
            Lbbz(IDX).Font = New System.Drawing.Font(本数FONT, FFS, Lbbx(0).Font.Style)
        Next IDX
        ' GAM_HYOX later sets visibility for all 17 slots from the data.
        For IDX = Drm_suu To 15
            Lbbx(IDX).Visible = False
            Lbbz(IDX).Visible = False
        Next IDX

        Dim his_wid As Double
        Dim PicH As Long

        ' The height-to-width ratio sets the picture box height: below 0.7 a tenth of the height,
        ' 0.7 up to 0.775 a ninth, 0.775 or more an eighth. For 1024×768 the ratio is 0.75, so
        ' PicH = 85 and H1 = CLng(768 − 21.33 − 85) = 662.
        his_wid = GAM_H2 / GAM_W2

        If his_wid < 0.7 Then     '標準
            PicH = CLng(GAM_H2 / 10)
        End If
        If (0.7 <= his_wid) And (his_wid < 0.775) Then     '(4:3)
            PicH = CLng(GAM_H2 / 9)
        End If

        If 0.775 <= his_wid Then    '(16:9)
            PicH = CLng(GAM_H2 / 8)
        End If

        Dim H1 As Long
        H1 = CLng(GAM_H2 - (GAM_H2 / 36) - PicH)

        ' Piccsr4 spans 1/24 to 23/24 of the width and sits a 1/36-height margin above the bottom
        ' edge.
        Piccsr4.Left = CInt(GAM_W2 / 24)
        Piccsr4.Top = CInt(H1)
        Piccsr4.Height = CInt(PicH)
        Piccsr4.Width = CInt((22 * GAM_W2) / 24)

    End Sub

    ''' <summary>
    ''' Closes on the tick that brings LMTcnt to 181, counted from its last reset.
    ''' </summary>
    Private Sub TM1_Tick(sender As System.Object, e As System.EventArgs) Handles TM1.Tick
        LMTcnt = LMTcnt + 1


        If LMTcnt > 180 Then
            TM1.Enabled = False
            Me.Close()
        End If

    End Sub
    ''' <summary>
    ''' Disposing here releases the form, its labels and its timer as soon as it closes.
    ''' </summary>
    Private Sub SltHyo_mlt_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub


    ''' <summary>
    ''' The form surface closes on a mouse press only when マウス使用 is set, whereas label clicks close
    ''' unconditionally.
    ''' </summary>
    Private Sub SltHyo_mlt_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown

        If マウス使用 = True Then
            Me.Close()
        End If

    End Sub

    Private Sub SltHyo_mlt_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

        Dim p As New Pen(ColorTranslator.FromWin32(CInt(本数文字色)))
        p.Width = 3

        Dim leftr, topr, rightr As Integer
        leftr = CInt(3 * GAM_W2 / 20)
        rightr = CInt(17 * GAM_W2 / 20)
        Dim HYU_w As Short

        For HYU_w = 0 To CShort(AtaSyuN - 1)
            ' Row k's line is at (k + 1.5) × GAM_H2/10 − 10, 10 pixels above that row's bottom;
            ' with GAM_H2 = 720 the first is at y = 98, inside row 0 (36 to 108). AtaSyuN of 0
            ' draws nothing.
            topr = CInt((GAM_H2 / 10) + ((HYU_w + 0.5) * GAM_H2 / 10) - 10)
            e.Graphics.DrawLine(p, leftr, topr, rightr, topr)
        Next HYU_w

        p.Dispose()

    End Sub

    ''' <summary>
    ''' With AtahyoFlg the form covers GAM_W × GAM_H from the screen origin; otherwise it copies
    ''' Sltmain's position and size.
    ''' </summary>
    Private Sub SltHyo_mlt_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        If AtahyoFlg = True Then
            GAM_W2 = CInt(GAM_W)
            GAM_H2 = CInt(GAM_H)
            Me.Top = 0
            Me.Left = 0
        Else
            GAM_W2 = My.Forms.Sltmain.Width
            GAM_H2 = My.Forms.Sltmain.Height
            Me.Left = My.Forms.Sltmain.Left
            Me.Top = My.Forms.Sltmain.Top
        End If

        Me.Height = GAM_H2
        Me.Width = GAM_W2

        Try
            ' Confines the mouse pointer to this form; KeyPreview lets keys pressed on child
            ' labels reach SltHyo_mlt_KeyDown.
            Cursor.Clip = Me.Bounds
            Me.KeyPreview = True


            Dim i1 As Int16

            For i1 = 0 To 16

                LbCtl1(i1) = "HYO" & CStr(i1)
                LbCtl2(i1) = "HYY" & CStr(i1)
            Next

            For i1 = 0 To 16
                ' A missing control name yields Nothing, so the AddHandler loop throws and Load
                ' ends in the Catch with a "LOAD ERR" box.
                Lbbx(i1) = CType(Me.Controls(LbCtl1(i1)), Label)
                Lbbz(i1) = CType(Me.Controls(LbCtl2(i1)), Label)
            Next

            For i1 = 0 To 16
                AddHandler Lbbx(i1).MouseDown, AddressOf Lbbx_MouseDown
                AddHandler Lbbz(i1).MouseDown, AddressOf Lbbz_MouseDown
            Next

            For i1 = 0 To 16
                Lbbx(i1).Parent = Me
                Lbbz(i1).Parent = Me
            Next

            Call KanriRead()
            Call KanRead1()
            Call KanRead2()
            Call KanRead3()
            Call KanRead4()

            ' GAM_SET must precede GAM_HYOX, which takes its font name and style from Lbbx(0) as
            ' GAM_SET sets them.
            GAM_SET()

            For I = Drm_suu To 15
                Lbbx(I).Visible = False
                Lbbz(I).Visible = False
            Next I

            Hyo_Project()
            GAM_HYOX()

            TM1.Enabled = True

            ' With ストップ使用 the help label is hidden and LMTcnt is not reset here; otherwise, when
            ' KEY説明 is on, LB1 is shown bottom-right, 300 pixels wide.
            If ストップ使用 = True Then
                LB1.Visible = False
            Else
                If KEY説明 = True Then
                    LB1.ForeColor = ColorTranslator.FromWin32(CInt(見出文字色))
                    LB1.Top = Me.Height - LB1.Height

                    LB1.Left = Me.Width - 300
                    LB1.Width = 300
                    If マウス使用 = True Then
                        LB1.Text = "マウスの右ボタンで戻る！"
                    Else
                        LB1.Text = "Enter or Space で戻る！"
                    End If

                Else
                    LB1.Visible = False
                End If

                LMTcnt = 0
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "LOAD ERR")
        End Try

    End Sub
    ''' <summary>
    ''' Any key closes the form, not only the Enter or Space named in the help text.
    ''' </summary>
    Private Sub SltHyo_mlt_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Me.Close()
    End Sub
End Class
