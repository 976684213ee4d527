' Runs the form's multi-draw and its on-screen feedback. LBSTOCKHYO captions and places the BOT2
' label. The two 複数抽選処理 routines run MltGoSuu draws, keep the lowest result in SDnum and SD1 to
' SD3, and pass the per-slot counts and rates between draws through KAKURND1.REC in the
' application folder, using RndRelRead_MAIN and RndRelWrite_MAIN. LogFileWrite and
' LogFileWrite_Mlt store fixed-length RTDATA records starting at position TyuNum. BOTHYO, the Waku
' routines and the two timers change BOT1, the cursor and the colored frame at wkx1, wky1, wkx2,
' wky2 as a draw moves from start to stop.
Option Strict Off
Option Explicit On

Imports System.Runtime.CompilerServices
Imports System.Management
Partial Public Class Sltmain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hides BOT1 and shows BOT2 styled from the A_main.MltStart settings, then always returns 0.
    ''' MltStartSyu 0 gives a 3D border with the set back color, 1 gives a 3D border with a
    ''' transparent back, and any other value gives no border and a transparent back.
    ''' </summary>
    Private Function LBSTOCKHYO(ByVal NM As Integer) As Integer
        BOT1.Visible = False
        If BOT2.Visible = False Then BOT2.Visible = True
        BOT2.ForeColor = System.Drawing.ColorTranslator.FromWin32(A_main.MltStart文字色)
        Select Case A_main.MltStartSyu
            Case 0
                BOT2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
                BOT2.BackColor = System.Drawing.ColorTranslator.FromWin32(A_main.MltStart背景色)
            Case 1
                BOT2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
                BOT2.BackColor = System.Drawing.Color.Transparent
            Case Else
                BOT2.BorderStyle = System.Windows.Forms.BorderStyle.None
                BOT2.BackColor = System.Drawing.Color.Transparent
        End Select
        ' Each flag rebuilds the font from the current style, so when both are set the label ends
        ' up bold and italic. Either flag also switches the family to A_main.SBFONT.
        If A_main.MltStartBOLD = True Then
            BOT2.Font = New Font(A_main.SBFONT, BOT2.Font.Size, BOT2.Font.Style Or FontStyle.Bold)
        End If
        If A_main.MltStartITALIC = True Then
            BOT2.Font = New Font(A_main.SBFONT, BOT2.Font.Size, BOT2.Font.Style Or FontStyle.Italic)
        End If
        ' Str adds a leading space for positive numbers, Trim drops it, and StrConv with vbWide
        ' turns the digits full-width. For example, NM 3 with MltStartSet 2 gives "ＳＴＯＣＫ－３". Any
        ' MltStartSet other than 0 to 3 leaves the caption as it was.
        Select Case A_main.MltStartSet
            Case Is = 0
                BOT2.Text = StrConv(Trim(Str(NM)), vbWide) & "回分の抽選"
            Case Is = 1
                BOT2.Text = "ＢＥＴ－" & StrConv(Trim(Str(NM)), vbWide)
            Case Is = 2
                BOT2.Text = "ＳＴＯＣＫ－" & StrConv(Trim(Str(NM)), vbWide)
            Case Is = 3
                ' Picks one of five MltNiTxt entries by count band: 1, 2, 3 to 4, 5 to 9, and 10
                ' to 100. For example, NM 7 gives MltNiTxt(3) & "－７". NM outside 1 to 100 leaves
                ' the caption unchanged.
                Select Case NM
                    Case Is = 1
                        BOT2.Text = A_main.MltNiTxt(0) & "－" & StrConv(Trim(Str(NM)), vbWide)
                    Case Is = 2
                        BOT2.Text = A_main.MltNiTxt(1) & "－" & StrConv(Trim(Str(NM)), vbWide)
                    Case 3 To 4
                        BOT2.Text = A_main.MltNiTxt(2) & "－" & StrConv(Trim(Str(NM)), vbWide)
                    Case 5 To 9
                        BOT2.Text = A_main.MltNiTxt(3) & "－" & StrConv(Trim(Str(NM)), vbWide)
                    Case 10 To 100
                        BOT2.Text = A_main.MltNiTxt(4) & "－" & StrConv(Trim(Str(NM)), vbWide)
                End Select
        End Select
        ' Placement runs after the caption is set, so the right-side positions use BOT2.Width as
        ' it stands then.
        Mlt_hyo()
        LBSTOCKHYO = 0
    End Function

    ''' <summary>
    ''' MltItch picks a corner. 0 is left on BOT1's row, 1 is left on LB1's row, 2 is right on LB1's
    ''' row, and 3 is right on BOT1's row. Right placements leave a 10 pixel margin from GAM_W2.
    ''' Other values leave BOT2 where it is.
    ''' </summary>
    Private Sub Mlt_hyo()
        Select Case A_main.MltItch
            Case Is = 0
                BOT2.Left = 10
                BOT2.Top = BOT1.Top
            Case Is = 1
                BOT2.Left = 10
                BOT2.Top = LB1.Top
            Case Is = 2
                BOT2.Left = GAM_W2 - BOT2.Width - 10
                BOT2.Top = LB1.Top
            Case Is = 3
                BOT2.Left = GAM_W2 - BOT2.Width - 10
                BOT2.Top = BOT1.Top
        End Select
    End Sub

    ''' <summary>
    ''' Each pass reloads the slot state from file, computes one result, stores it in AtaMlt(i) and
    ''' writes the state back. Each later draw therefore sees the counts changed by the earlier
    ''' ones.
    ''' </summary>
    Private Sub 複数抽選処理()
        Dim i As Integer
        Dim j As Integer

        A_main.MltAtaSuu = 0
        For i = 1 To A_main.MltGoSuu
            RndRelRead_MAIN()
            MltNo = i
            本数確認()
            ' On HonEnd the routine leaves with MltAtaSuu still 0 and SDnum and SD1 to SD3
            ' untouched.
            If HonEnd = True Then Exit Sub
            確率調整()
            確率変更計算()
            A_main.AtaMlt(i) = SDnum
            RndRelWrite_MAIN()
            A_main.UsrRndWrite()
        Next
        ' 99 is the starting value for the minimum search, and MltAtaSuu counts results of 16 or
        ' less. For example, AtaMlt 20, 5, 12 gives j 5 and MltAtaSuu 2. With MltGoSuu 0, SDnum
        ' becomes 99 and SD1 to SD3 keep their old values.
        j = 99
        For i = 1 To A_main.MltGoSuu
            If j > A_main.AtaMlt(i) Then j = A_main.AtaMlt(i)
            If A_main.AtaMlt(i) <= 16 Then
                A_main.MltAtaSuu = A_main.MltAtaSuu + 1
            End If
        Next
        SDnum = j
        If j <> 99 Then
            SD1 = j
            SD2 = j
            SD3 = j
        End If
    End Sub
    ''' <summary>
    ''' Every draw here starts from the same stored state, because nothing is written inside the
    ''' loop. 確率調整_R2, 確率変更計算 and the single write run once after the minimum is taken. An early
    ''' HonEnd exit writes nothing.
    ''' </summary>
    Private Sub 複数抽選処理一括()
        Dim i As Integer
        Dim j As Integer

        A_main.MltAtaSuu = 0
        For i = 1 To A_main.MltGoSuu
            RndRelRead_MAIN()
            MltNo = i
            本数確認()
            If HonEnd = True Then Exit Sub
            確率調整_R1()
            A_main.AtaMlt(i) = SDnum
        Next
        j = 99
        For i = 1 To A_main.MltGoSuu
            If j > A_main.AtaMlt(i) Then j = A_main.AtaMlt(i)
            If A_main.AtaMlt(i) <= 16 Then
                A_main.MltAtaSuu = A_main.MltAtaSuu + 1
            End If
        Next
        SDnum = j
        If j <> 99 Then
            SD1 = j
            SD2 = j
            SD3 = j
        End If
        確率調整_R2()
        確率変更計算()
        RndRelWrite_MAIN()
        A_main.UsrRndWrite()
    End Sub

    ''' <summary>
    ''' Writes 16 triples of HONSUU, ATASUU and KAK_P1, then six single values. RndRelRead_MAIN
    ''' reads them back by position, so both lists must keep the same order and count.
    ''' </summary>
    Private Sub RndRelWrite_MAIN()
        Dim i As Integer
        Dim RT As Long
        Dim FNO As Integer = FreeFile()
        ' Any error closes the file, shows a message and ends the whole application through End.
        On Error GoTo DatErr
        Dim NavFL As String = My.Application.Info.DirectoryPath & "\KAKURND1.REC"
        FileClose(FNO)
        FileOpen(FNO, NavFL, OpenMode.Output)
        For i = 0 To 15
            WriteLine(FNO, A_main.HONSUU(i))
            WriteLine(FNO, A_main.ATASUU(i))
            WriteLine(FNO, A_main.KAK_P1(i))
        Next
        WriteLine(FNO, A_main.ZENSUU)
        WriteLine(FNO, A_main.KAK_OUT1)
        WriteLine(FNO, A_main.KAK_OUT2)
        WriteLine(FNO, A_main.KAK_OUT3)
        WriteLine(FNO, A_main.残本数)
        WriteLine(FNO, A_main.SpKakType)
        FileClose(FNO)
        Exit Sub
DatErr:
        FileClose(FNO)
        RT = MsgBox("データが不正です。(KAKURND1)", 0 & vbCritical + vbOKOnly, "FileWrite")
        End
    End Sub

    ''' <summary>
    ''' Loads the 16 triples and six values written by RndRelWrite_MAIN, then clears rates only for
    ''' slots 0 to Drm_suu - 1.
    ''' </summary>
    Private Sub RndRelRead_MAIN()
        Dim i As Integer
        Dim RT As Long
        Dim setcnt As Integer = 0
        Dim FNO As Integer = FreeFile()
        On Error GoTo DatErr
        Dim NavFL As String = My.Application.Info.DirectoryPath & "\KAKURND1.REC"
        FileClose(FNO)
        FileOpen(FNO, NavFL, OpenMode.Input)
        For i = 0 To 15
            Input(FNO, A_main.HONSUU(i))
            Input(FNO, A_main.ATASUU(i))
            Input(FNO, A_main.KAK_P1(i))
        Next
        Input(FNO, A_main.ZENSUU)
        Input(FNO, A_main.KAK_OUT1)
        Input(FNO, A_main.KAK_OUT2)
        Input(FNO, A_main.KAK_OUT3)
        Input(FNO, A_main.残本数)
        Input(FNO, A_main.SpKakType)
        FileClose(FNO)
        For i = 0 To A_main.Drm_suu - 1
            ' A slot whose HONSUU is not above ATASUU, such as 3 and 3, gets all six KAK_P rates
            ' set to 0.
            If A_main.HONSUU(i) <= A_main.ATASUU(i) Then
                A_main.KAK_P1(i) = 0
                A_main.KAK_P2(i) = 0
                A_main.KAK_P3(i) = 0
                A_main.KAK_P4(i) = 0
                A_main.KAK_P5(i) = 0
                A_main.KAK_P6(i) = 0
            End If
            ' The empty Then keeps KAK_P3 only while ATA_P3 exceeds ATASUU. For example, ATA_P3 5
            ' with ATASUU 5 zeroes it. The next three tests do the same for P4 to P6.
            If A_main.ATA_P3(i) > A_main.ATASUU(i) Then
            Else
                A_main.KAK_P3(i) = 0
            End If
            If A_main.ATA_P4(i) > A_main.ATASUU(i) Then
            Else
                A_main.KAK_P4(i) = 0
            End If
            If A_main.ATA_P5(i) > A_main.ATASUU(i) Then
            Else
                A_main.KAK_P5(i) = 0
            End If
            If A_main.ATA_P6(i) > A_main.ATASUU(i) Then
            Else
                A_main.KAK_P6(i) = 0
            End If
        Next
        Exit Sub
DatErr:
        FileClose(FNO)
        RT = MsgBox("データが不正です。(KAKURND1)", 0 & vbCritical + vbOKOnly, "FileRead")
        End
    End Sub

    ''' <summary>
    ''' Stores one record of Len(Client) bytes in LogFlName, opened for random access, at record
    ''' number TyuNum.
    ''' </summary>
    Private Sub LogFileWrite()
        Dim Client As New A_main.RTDATA
        Dim FNO As Integer
        Dim RT As Long
        FNO = FreeFile()
        Try

            FileClose(FNO)
            FileOpen(FNO, A_main.LogFlName, OpenMode.Random, , , Len(Client))
            Client.DRX1 = "1"
            ' MltUse 1 gives "X" plus the last two digits of the count, so 3 gives "X03" and 123
            ' gives "X23". "NOR" overrides this when MltUse is 0 or the count is 1. Any other
            ' MltUse with a count above 1 leaves DR1 at the value it was created with.
            If A_main.MltUse = 1 Then
                Client.DR1 = "X" & A_string.Right("00" & Trim(Str(A_main.MltGoSuu)), 2)
            End If
            If A_main.MltUse = 0 Or A_main.MltGoSuu = 1 Then
                Client.DR1 = "NOR"
            End If
            ' A winning number above 16 is logged as "99".
            If A_main.WIN_NO <= 16 Then
                Client.DR2 = Trim(Str(A_main.WIN_NO))
            Else
                Client.DR2 = "99"
            End If
            Client.DR3 = Trim(Str(SD1))
            Client.DR4 = Trim(Str(SD2))
            Client.DR5 = Trim(Str(SD3))
            ' The "HH" format gives a 24-hour clock.
            Client.DR6 = Format(Now, "yy/MM/dd") & " " & Format(Now, "HH:mm:ss")
            ' DR7 and DR8 carry "R" and StopPT only when REACH_STP is set, and are blank
            ' otherwise.
            If REACH_STP = True Then
                Client.DR7 = "R"
                Client.DR8 = Trim(Str(StopPT))
            Else
                Client.DR7 = ""
                Client.DR8 = ""
            End If
            '//抽選した時刻をアップする！抽選回転カウント
            FilePut(FNO, Client, TyuNum)
            FileClose(FNO)
        Catch ex As Exception
            FileClose(FNO)
            RT = MsgBox("ﾛｸﾞﾌｧｨﾙ保存時にｴﾗｰがでました！", vbCritical, "保存時のｴﾗｰ")
            Err.Clear()
        End Try
    End Sub
    ''' <summary>
    ''' Writes the main record at TyuNum with DR1 "M" plus the two-digit count, then one record per
    ''' remaining draw result at TyuNum + 1 onward.
    ''' </summary>
    Private Sub LogFileWrite_Mlt()
        Dim Client As New A_main.RTDATA
        Dim FNO As Integer
        Dim RT As Long
        Dim I As Integer
        Dim I1 As Integer
        Dim FlgG As Boolean
        FNO = FreeFile()
        Try

            FileClose(FNO)
            FileOpen(FNO, A_main.LogFlName, OpenMode.Random, , , Len(Client))
            Client.DRX1 = "1"
            Client.DR1 = "M" & A_string.Right("00" & Trim(Str(A_main.MltGoSuu)), 2)
            If A_main.WIN_NO <= 16 Then
                Client.DR2 = Trim(Str(A_main.WIN_NO))
            Else
                Client.DR2 = "99"
            End If
            Client.DR3 = Trim(Str(SD1))
            Client.DR4 = Trim(Str(SD2))
            Client.DR5 = Trim(Str(SD3))
            Client.DR6 = Format(Now, "yy/MM/dd") & " " & Format(Now, "HH:mm:ss")
            If REACH_STP = True Then
                Client.DR7 = "R"
                Client.DR8 = Trim(Str(StopPT))
            Else
                Client.DR7 = ""
                Client.DR8 = ""
            End If
            '//抽選した時刻をアップする！抽選回転カウント
            FilePut(FNO, Client, TyuNum)

            ' These fields are cleared so the extra records carry only DRX1, the "M" value in DR1,
            ' and the draw result in DR2.
            Client.DR3 = "" : Client.DR4 = "" : Client.DR5 = "" : Client.DR6 = "" : Client.DR7 = "" : Client.DR8 = ""

            ' FlgG skips the first result equal to WIN_NO, since the main record already holds it,
            ' and later matches are still written. For example, AtaMlt 7, 3, 7 with WIN_NO 7
            ' writes "3" at TyuNum + 1 and "7" at TyuNum + 2.
            FlgG = False
            I1 = 1
            For I = 1 To A_main.MltGoSuu
                If A_main.AtaMlt(I) = A_main.WIN_NO And FlgG = False Then
                    FlgG = True
                Else
                    Client.DRX1 = "1"
                    Client.DR2 = Trim(Str(A_main.AtaMlt(I)))
                    FilePut(FNO, Client, TyuNum + I1)
                    I1 = I1 + 1
                End If
            Next
            FileClose(FNO)
        Catch ex As Exception
            FileClose(FNO)
            RT = MsgBox("ﾛｸﾞﾌｧｨﾙ保存時にｴﾗｰがでました！(複数抽選)", vbCritical, "保存時のｴﾗｰ")
            Err.Clear()
        End Try
    End Sub

    Private Sub Drm_S_CK()
        If SD1 <> SX1 Then Stop
        If SD2 <> SX2 Then Stop
        If SD3 <> SX3 Then Stop
    End Sub

    ''' <summary>
    ''' Caches one Cursor per icon file name, so each file in the application folder loads only on
    ''' first use. A missing file makes the Cursor constructor throw at that point.
    ''' </summary>
    Private FileCursors As New Dictionary(Of String, Cursor)
    Private Function FileCursor(ByVal Nm As String) As Cursor
        If Not FileCursors.ContainsKey(Nm) Then
            FileCursors(Nm) = New Cursor(My.Application.Info.DirectoryPath & "\" & Nm)
        End If
        Return FileCursors(Nm)
    End Function

    ''' <summary>
    ''' Recognizes five phase names, and any other string changes nothing. BOT1's text and colors
    ''' change only when BackBtHyo is set, and its back color only when BackBtSyu is 0. BotNow
    ''' always takes the phase text, even when BOT1 is not updated.
    ''' </summary>
    Private Sub BOTHYO(ByVal BotDM As String)
        Select Case BotDM
            Case "ストップ"
                If A_main.BackBtHyo = True Then
                    BOT1.Text = A_main.ストップ文字
                    BOT1.ForeColor = System.Drawing.ColorTranslator.FromWin32(A_main.ストップ文字色)
                    If A_main.BackBtSyu = 0 Then
                        BOT1.BackColor = System.Drawing.ColorTranslator.FromWin32(A_main.ストップ背景色)
                    End If
                End If
                BotNow = A_main.ストップ文字
                Me.Cursor = FileCursor("stop2.ico")
            Case "加速"
                If A_main.BackBtHyo = True Then
                    BOT1.Text = A_main.加速文字
                    BOT1.ForeColor = System.Drawing.ColorTranslator.FromWin32(A_main.加速文字色)
                    If A_main.BackBtSyu = 0 Then
                        BOT1.BackColor = System.Drawing.ColorTranslator.FromWin32(A_main.加速背景色)
                    End If
                End If
                BotNow = A_main.加速文字
                Me.Cursor = Cursors.No
            Case "スタート"
                If A_main.BackBtHyo = True Then
                    BOT1.Text = A_main.スタート文字
                    BOT1.ForeColor = System.Drawing.ColorTranslator.FromWin32(A_main.スタート文字色)
                    If A_main.BackBtSyu = 0 Then
                        BOT1.BackColor = System.Drawing.ColorTranslator.FromWin32(A_main.スタート背景色)
                    End If
                End If
                WakuPaintStart()
                BotNow = A_main.スタート文字
                ' Shows the wait cursor while output is not yet ready in OutOpx mode with
                ' OutStartSyu 1, or while StartLock is set and not yet ready. Otherwise it shows
                ' the go cursor.
                If (OutReady = False And A_main.OutOpx = True And A_main.OutStartSyu = 1) Or (StartLockReady = False And A_main.StartLock >= 1) Then
                    Me.Cursor = FileCursor("wait2.ico")
                Else
                    Me.Cursor = FileCursor("go2.ico")
                End If
                ' MkuActive is only switched on here, at the start phase.
                If A_main.StopHow = 2 Then
                    MkuActive = True
                End If
            Case "減速"
                If A_main.BackBtHyo = True Then
                    BOT1.Text = A_main.減速文字
                    BOT1.ForeColor = System.Drawing.ColorTranslator.FromWin32(A_main.減速文字色)
                    If A_main.BackBtSyu = 0 Then
                        BOT1.BackColor = System.Drawing.ColorTranslator.FromWin32(A_main.減速背景色)
                    End If
                End If
                BotNow = A_main.減速文字
                Me.Cursor = Cursors.No
            Case "停止"
                If A_main.BackBtHyo = True Then
                    BOT1.Text = A_main.停止文字
                    BOT1.ForeColor = System.Drawing.ColorTranslator.FromWin32(A_main.停止文字色)
                    If A_main.BackBtSyu = 0 Then
                        BOT1.BackColor = System.Drawing.ColorTranslator.FromWin32(A_main.停止背景色)
                    End If
                End If
                WakuPaintStop()
                BotNow = A_main.停止文字
                Me.Cursor = Cursors.No
        End Select
    End Sub

    ''' <summary>
    ''' WakuFLG chooses the color group that WakuTmr_Tick uses. The interval is the setting times 10
    ''' ms, so a setting of 5 gives 50 ms. NM outside 0 to 2 keeps the previous interval but still
    ''' sets WakuFLG and starts the timer.
    ''' </summary>
    Private Sub Waku_GO(ByVal NM As Integer)
        If A_main.WakuUse = False Then Exit Sub
        WakuFLG = NM
        Select Case NM
            Case 0
                WakuTmr.Interval = A_main.WakuInt1 * 10
            Case 1
                WakuTmr.Interval = A_main.WakuInt2 * 10
            Case 2
                WakuTmr.Interval = A_main.WakuInt3 * 10
        End Select
        WakuTmr.Enabled = True
    End Sub
    Private Sub Waku_STP()
        If A_main.WakuUse = False Then Exit Sub
        WakuTmr.Enabled = False
        WakuPaintStop()
    End Sub

    ''' <summary>
    ''' HeGK wraps the values around once. N1 and Hdat are drum tops, 0 or below. Example: HeGK 600,
    ''' HeSig 120, N1 -200, Hdat(P1) -600. Then H2 is -230. FL1 0 gives 600-230 = 370. Any other FL1
    ''' gives -(-230+600) = -370, which wraps to 230.
    ''' </summary>
    Private Function DrmSabun(ByVal N1 As Long, ByVal P1 As Integer, ByVal FL1 As Integer) As Long
        Dim H2 As Long
        ' Under Option Strict Off, HeSig / 4 is a floating division, and assigning it to a Long
        ' rounds halves to even. For example, N1 -200 with HeSig 122 gives -230.5, which becomes
        ' -230.
        H2 = N1 - (HeSig / 4)
        If H2 < -HeGK Then H2 = H2 + HeGK

        If FL1 = 0 Then
            DrmSabun = -Hdat(P1) + H2
            If DrmSabun < 0 Then DrmSabun = DrmSabun + HeGK
        Else
            DrmSabun = -(H2 - Hdat(P1))
            If DrmSabun < 0 Then DrmSabun = DrmSabun + HeGK
        End If
    End Function

    ''' <summary>
    ''' Draws straight onto the form through CreateGraphics, so the frame is not kept across
    ''' repaints. DrawRectangle takes width and height as its last two arguments, so wkx2 and wky2
    ''' are sizes, not a far corner.
    ''' </summary>
    Private Sub WakuPaintStop()
        Dim grp As Graphics = Me.CreateGraphics()
        Dim pen As New Pen(System.Drawing.ColorTranslator.FromWin32(A_main.停止枠色))
        pen.Width = A_main.WakuW
        grp.DrawRectangle(pen, wkx1, wky1, wkx2, wky2)
        pen.Dispose()
        grp.Dispose()

    End Sub
    Private Sub WakuPaintStart()
        Dim grp As Graphics = Me.CreateGraphics()
        Dim pen As New Pen(System.Drawing.ColorTranslator.FromWin32(A_main.ドラム枠色))
        pen.Width = A_main.WakuW
        grp.DrawRectangle(pen, wkx1, wky1, wkx2, wky2)
        pen.Dispose()
        grp.Dispose()
    End Sub
    ''' <summary>
    ''' Same rectangle as the other two paint routines, drawn in 抽選背景色.
    ''' </summary>
    Private Sub WakuPaintTrs()
        Dim grp As Graphics = Me.CreateGraphics()
        Dim pen As New Pen(System.Drawing.ColorTranslator.FromWin32(A_main.抽選背景色))
        pen.Width = A_main.WakuW
        grp.DrawRectangle(pen, wkx1, wky1, wkx2, wky2)
        pen.Dispose()
        grp.Dispose()
    End Sub

    ''' <summary>
    ''' WakuCnt cycles 0, 1, 2, and the color index is 3 * WakuFLG + WakuCnt. For example, WakuFLG 1
    ''' with WakuCnt 2 uses WakuCol(5), so WakuCol needs 3 entries for every group used.
    ''' </summary>
    Private Sub WakuTmr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WakuTmr.Tick
        Dim grp As Graphics = Me.CreateGraphics()
        If WakuCnt < 2 Then WakuCnt = WakuCnt + 1 Else WakuCnt = 0
        Dim pen As Pen
        For I As Integer = 0 To 3
            '色を制作する
            pen = New Pen(System.Drawing.ColorTranslator.FromWin32(A_main.WakuCol(((3 * WakuFLG) + WakuCnt))))
            pen.Width = A_main.WakuW
            grp.DrawRectangle(pen, wkx1, wky1, wkx2, wky2)
            pen.Dispose()
        Next
        grp.Dispose()
    End Sub

    ''' <summary>
    ''' WaitCnt counts every tick, even when TkGamUse is off. Once it passes TkTime with TkGamUse
    ''' on, the timer stops, the count resets, and SltHyo_Tk opens modally, blocking until it
    ''' closes.
    ''' </summary>
    Private Sub WaitTmr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WaitTmr.Tick
        WaitCnt = WaitCnt + 1
        If A_main.TkGamUse = True Then
            If WaitCnt > A_main.TkTime Then
                WaitTmr.Enabled = False
                WaitCnt = 0
                SltHyo_Tk.ShowDialog()
            End If
        End If
    End Sub

End Class
