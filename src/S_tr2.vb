''' <summary>
''' Runs a test draw on a form. Each CmdGO run makes ZENSUU draws, and every draw reads the shared
''' draw state from KAKURND1.REC, picks a winning symbol or a miss by cumulative probability,
''' recomputes the remaining rates, writes the state back and adds a result line to List1. Load
''' copies the band rates, band caps, defaults and use switches into backup fields, and ResNinni
''' copies them back. Clearing, or closing while DataHozi is False, resets the counts through
''' CL_KEISAN, rewrites the file and restores the backups. Shon1 to Shon5 split the run into
''' draw-count bands that choose the rate table 確率調整 uses.
''' </summary>
Public Class S_tr2

    ''' <summary>
    ''' Displayed symbols of the current draw, each 1 to Drm_suu; a hit overwrites all three with
    ''' the winning symbol.
    ''' </summary>
    Dim SD1, SD2, SD3 As Integer
    Dim K As Integer
    ''' <summary>
    ''' Set by 本数OVER and read by the CmdGO loop to stop a run once no draws remain.
    ''' </summary>
    Dim HonsuuCHK As Boolean
    ''' <summary>
    ''' Number of draws made since Load or a clear; 確率調整 reads it before Data_cr increments it, so
    ''' it is the zero-based position of the current draw.
    ''' </summary>
    Dim NM7 As Long
    Dim NMM As String
    ''' <summary>
    ''' Stop request set by CmdStp and polled once per draw by CmdGO.
    ''' </summary>
    Dim MKstp As Boolean
    ''' <summary>
    ''' When True, FormClosing skips its reset so stored draws stay as they are.
    ''' </summary>
    Dim DataHozi As Boolean

    ''' <summary>
    ''' Load-time copies of the shared rate tables and band caps; ResNinni writes them back.
    ''' </summary>
    Dim BKAK_P2(15) As Single
    Dim BKAK_P3(15) As Single
    Dim BKAK_P4(15) As Single
    Dim BATA_P3(15) As Long
    Dim BATA_P4(15) As Long
    Dim BKAK_P5(15) As Single
    Dim BKAK_P6(15) As Single
    Dim BATA_P5(15) As Long
    Dim BATA_P6(15) As Long


    Dim BKakDft1 As Single
    Dim BKakDft2 As Single
    Dim BKakDft3 As Single
    Dim BKakDft4 As Single
    Dim BKakDft5 As Single

    Dim BKakUse1 As Boolean
    Dim BKakUse2 As Boolean
    Dim BKakUse3 As Boolean
    Dim BKakUse4 As Boolean
    Dim BKakUse5 As Boolean

    ''' <summary>
    ''' Band lengths in draws: before band 1, inside band 1, between the bands, inside band 2, and
    ''' the remainder.
    ''' </summary>
    Dim Shon1 As Long
    Dim Shon2 As Long
    Dim Shon3 As Long
    Dim Shon4 As Long
    Dim Shon5 As Long

    ''' <summary>
    ''' Zero-based symbol index times 4, set in Data_cr.
    ''' </summary>
    Dim SDD1 As Integer
    Dim SDD2 As Integer
    Dim SDD3 As Integer
    ''' <summary>
    ''' Roll from 0 to 99, compared against 特殊リーチ to choose the reach marker.
    ''' </summary>
    Dim ReachPer As Single
    ''' <summary>
    ''' Winning symbol number of the last draw, or 99 for a miss; 確率変更計算 reads it.
    ''' </summary>
    Dim SDnum As Integer

    Dim DummyNM As Integer


    ''' <summary>
    ''' Runs after FormClosing has already done its reset.
    ''' </summary>
    Private Sub S_tr2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Dispose()

    End Sub
    Private Sub S_tr2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' The order matters: counts are cleared and saved first, then the backed-up rates are
        ' restored before UsrRndWrite runs.
        If DataHozi = False Then

            Call CL_KEISAN()
            Call RndRelWrite_EVC01()         '抽選情報ファイル書き
            Call ResNinni()                  '確率をリストアする
            Call UsrRndWrite()

        End If

    End Sub

    ''' <summary>
    ''' Reads environment, draw settings and draw state before the backups are taken, so the backups
    ''' hold the stored values rather than test values.
    ''' </summary>
    Private Sub S_tr2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim wNM As Long
        Dim i As Integer

        Try

            Call KanriRead()                 '環境レコード
            Call KanRead1()                  '環境レコードから保留音を持ってくる
            Call RndSetRead()                '乱数設定読みレコード
            Call UsrRndRead()                '抽選情報ファイル読み
            NM7 = 0
            DataHozi = False

            ' Snapshot taken before any test draw changes the shared arrays.
            For i = 0 To 15

                BKAK_P2(i) = KAK_P2(i)
                BKAK_P3(i) = KAK_P3(i)
                BKAK_P4(i) = KAK_P4(i)
                BKAK_P5(i) = KAK_P5(i)
                BKAK_P6(i) = KAK_P6(i)

                BATA_P3(i) = ATA_P3(i)
                BATA_P4(i) = ATA_P4(i)
                BATA_P5(i) = ATA_P5(i)
                BATA_P6(i) = ATA_P6(i)


            Next i

            BKakDft1 = KakDft1
            BKakDft2 = KakDft2
            BKakDft3 = KakDft3
            BKakDft4 = KakDft4
            BKakDft5 = KakDft5

            BKakUse1 = KaKuse1
            BKakUse2 = KaKuse2
            BKakUse3 = KaKuse3
            BKakUse4 = KaKuse4
            BKakUse5 = KaKuse5

            ' ZENSUU above 残本数 means draws are already recorded, and a test would overwrite them,
            ' so the user must confirm.
            If ZENSUU > 残本数 Then
                wNM = MsgBox("抽選が途中までおこなわれています。" & vbCrLf _
                & "抽選テストをすると途中までのデータが消えます。" & vbCrLf _
                & "よろしいですか？", vbInformation + vbYesNo)

                If wNM <> vbYes Then

                    ' Set before the close so FormClosing leaves the file and settings alone. The close
                    ' waits for the dialog's message loop: Mono raises Load before it starts.
                    DataHozi = True
                    BeginInvoke(New MethodInvoker(Sub() DialogResult = DialogResult.Cancel))

                End If

            End If


        Catch ex As Exception

            MsgBox(ex.Message, vbExclamation, "LOAD ERR")

        End Try


    End Sub
    Private Sub CmdGO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdGO.Click

        Dim wNM As Long
        Dim MSG As String
        Dim wIpn As Object
        Dim NM2 As Long

        ' A nonzero miss count means draws already exist; bands are counted from NM7 and the
        ' stored counts, so a clear is required first.
        If KAK_OUT2 <> 0 Then

            NM2 = MsgBox("クリアしてから実行してください。", vbInformation)

        Else

            NM2 = MsgBox("抽選をテストしますか？", vbInformation + vbYesNo)
            If NM2 <> vbYes Then
                Exit Sub
            End If
            ' Time-band mode (SpKakType 1) asks the user for the band lengths; count-band mode
            ' (SpKakType 2) derives them from start and end draw numbers.
            Shon1 = 0
            Shon2 = 0
            Shon3 = 0
            Shon4 = 0
            Shon5 = 0

            If SpKakType = 1 And KaKuse2 Then
                MSG = "抽選開始から任意１の開始(" & Str(STime1) & ")までの" & vbCrLf _
                & "抽選本数を入力してください。"

                ' A cancelled InputBox returns an empty string and aborts the run; Val turns
                ' non-numeric input into 0.
                wIpn = InputBox(MSG, "任意１までの本数(時間帯)", 1)
                If wIpn = "" Then
                    Exit Sub
                End If

                Shon1 = Val(wIpn)

                MSG = "任意１の時間中の(" & Str(STime1) & "～" & Str(ETime1) & ")の" & vbCrLf _
                & "抽選本数を入力してください。"

                wIpn = InputBox(MSG, "任意１中の本数(時間帯)", 1)
                If wIpn = "" Then
                    Exit Sub
                End If

                Shon2 = Val(wIpn)

            End If

            If SpKakType = 1 And KaKuse3 Then

                MSG = "任意１の終了から～任意２の開始までの(" & Str(ETime1) & "～" & Str(STime2) & ")までの" & vbCrLf _
                & "抽選本数を入力してください。"

                wIpn = InputBox(MSG, "任意２までの本数(時間帯)", 1)
                If wIpn = "" Then
                    Exit Sub
                End If

                Shon3 = Val(wIpn)


                MSG = "任意２の時間中の(" & Str(STime2) & "～" & Str(ETime2) & ")の" & vbCrLf _
                & "抽選本数を入力してください。"

                wIpn = InputBox(MSG, "任意２中の本数(時間帯)", 1)
                If wIpn = "" Then
                    Exit Sub
                End If

                Shon4 = Val(wIpn)


            End If

            If SpKakType = 2 And KaKuse4 Then

                ' Example: STHon1 = 11 and ETHon1 = 20 give Shon1 = 10 draws before the band and
                ' Shon2 = 10 inside it, so draws 11 to 20 use the band-1 rates.
                Shon1 = STHon1 - 1
                Shon2 = ETHon1 - STHon1 + 1


            End If

            If SpKakType = 2 And KaKuse5 Then

                ' Continuing the example: STHon2 = 31 and ETHon2 = 40 give Shon3 = 31 - 20 - 1 =
                ' 10 and Shon4 = 40 - 31 + 1 = 10.
                Shon3 = STHon2 - ETHon1 - 1
                Shon4 = ETHon2 - STHon2 + 1


            End If


            ' Bands longer than the whole run are rejected before any draw is made.
            If Shon1 + Shon2 + Shon3 + Shon4 > ZENSUU Then

                NM2 = MsgBox("トータルの本数より多い!" & vbCrLf _
                              & "設定をやり直してください。", vbExclamation)

                Exit Sub

            End If

            ' Remainder after the last band; for example, ZENSUU = 100 with four bands of 10
            ' leaves Shon5 = 60.
            Shon5 = ZENSUU - (Shon1 + Shon2 + Shon3 + Shon4)


            LB1.Visible = True          '件数表示
            CmdStp.Visible = True       '中断コマンドボタン
            MKstp = False               '中断スイッチOFF

            For wNM = 1 To ZENSUU

                ' DoEvents lets the stop button set MKstp and lets the form close mid-run; the
                ' IsDisposed check then ends the loop before any control is touched.
                Application.DoEvents()

                If IsDisposed Then
                    Exit Sub
                End If

                If MKstp = True Then

                    LB1.Visible = False
                    CmdStp.Visible = False

                    MsgBox("中断しました!")
                    Exit Sub

                End If

                Call Data_cr()

                ' 本数OVER, called inside Data_cr, sets HonsuuCHK when hits plus misses reach
                ' ZENSUU, so the run ends with fewer lines than ZENSUU.
                If HonsuuCHK = True Then

                    NM2 = MsgBox("設定本数まで作成できませんでした!", vbExclamation)
                    Exit Sub

                End If

                LB1.Text = "件数  " & Format(wNM, "#######")

            Next wNM

            MsgBox("作成しました。")

            LB1.Visible = False
            CmdStp.Visible = False

        End If

    End Sub
    Private Sub CmdCsv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCsv.Click

        Dim M As Integer
        Dim FNM As String
        Dim MXA As Integer

        Dim FileNm As Integer
        ' The file number is reserved before the dialogs open and is closed again just before
        ' FileOpen.
        FileNm = FreeFile()


        MXA = MsgBox("テキストファイルに保存しますか？", vbInformation + vbYesNo)
        If MXA <> vbYes Then
            Exit Sub
        End If

        If List1.Items.Count <= 0 Then
            MsgBox("データがありません！")
            Exit Sub
        End If


        ' Errors from here on do not stop execution; Err is checked after the file is written.
        On Error Resume Next

        SaveFileDialog1.Title = "テキストファイルの保存"
        SaveFileDialog1.Filter = "ﾃｷｽﾄﾌｧｲﾙ|*.TXT"

        If SaveFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then         'ﾌｧｲﾙ名をこのサブの変数へ移す
            Exit Sub
        End If
        FNM = SaveFileDialog1.FileName

        ' The leading spaces let Right take four characters from names shorter than four; "abc"
        ' becomes "abc.TXT", while "a.txt" is kept as it is.
        If UCase(A_string.Right("    " & FNM.ToUpper(), 4)) <> ".TXT" Then
            FNM = FNM & ".TXT"
        End If

        ' An empty name, which the step above turns into ".TXT", is rejected.
        If UCase(FNM) = ".TXT" Then
            MsgBox("ﾌｧｨﾙ名がありません！")
            Exit Sub
        End If


        FileClose(FileNm)
        Err.Clear()
        FileOpen(FileNm, FNM, OpenMode.Output)
        For M = 0 To List1.Items.Count - 1
            ' WriteLine writes each list item as a quoted string on its own line.
            WriteLine(FileNm, List1.Items.Item(M))
        Next M
        FileClose(FileNm)
        If Err.Number <> 0 Then
            MsgBox(Err.Description, vbExclamation)
            Exit Sub
        End If
        MsgBox("作成しました!")


    End Sub
    Private Sub CmdClr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdClr.Click

        Dim M As Long

        M = MsgBox("データをクリアします。よろしいですか？", vbInformation + vbYesNo)
        If M <> vbYes Then
            Exit Sub
        End If

        ' This is the same reset sequence that FormClosing runs.
        Call CL_KEISAN()                '抽選情報各項目クリア
        Call RndRelWrite_EVC01()         '抽選情報ファイル書き
        Call ResNinni()                 '確率をリストアする
        Call UsrRndWrite()

        List1.Items.Clear()
        MsgBox("クリアしました！")

        ' NM7 returns to 0 so line numbers restart and the band positions in 確率調整 line up with the
        ' next run.
        HonsuuCHK = False

        NM7 = 0

    End Sub
    ''' <summary>
    ''' Makes one draw: random filler symbols, the real hit-or-miss decision from the shared rates,
    ''' saving of the new state, and one formatted line in List1.
    ''' </summary>
    Private Sub Data_cr()

        ' Filler symbols, each from 1 to Drm_suu; a hit in 確率調整 later replaces all three.
        Randomize()
        SD1 = Int(Drm_suu * Rnd()) + 1
        SD2 = Int(Drm_suu * Rnd()) + 1
        SD3 = Int(Drm_suu * Rnd()) + 1
        Randomize()

        Dim SDD_SPACE As String
        Dim SDD_TEST As String
        Dim SDD_STCK As String
        Dim SDD_KOMA As String

        Dim wNM6 As Integer

        ' Reach threshold; with Drm_suu = 10, wNM6 is 10, and with リーチ確率 = 30 a roll of 0 to 29
        ' copies SD1 into SD2. If リーチ確率 is not above the chance of a random match, no reach is
        ' forced.
        wNM6 = Int(100 * (1 / Drm_suu))
        Dim wNM7 As Integer

        wNM7 = Int(100 * Rnd())

        If wNM6 < リーチ確率 Then

            If wNM7 < リーチ確率 Then             'リーチ確率内か？

                SD2 = SD1       'リーチ

            End If

        End If

test7:
        ' SD3 is re-rolled until it differs from SD2, so a miss never shows three equal symbols,
        ' and a triple in the list marks a hit.
        If SD2 = SD3 Then     '図柄３をカブらなくする為

            SD3 = Int(Drm_suu * Rnd()) + 1
            GoTo test7

        End If


        ' The stored state is read fresh for every draw and written back after it, so the file
        ' holds the latest counts between draws.
        Call RndRelRead_EVC01()

        ' When no draws remain, nothing is drawn and no line is added.
        If 本数OVER() = True Then
            Exit Sub
        End If


        Call 確率調整()
        Call 確率変更計算()

        Call RndRelWrite_EVC01()
        Call UsrRndWrite()


        ' Example: SD1 = 3 gives SDD1 = 8.
        SDD1 = (SD1 - 1) * 4
        SDD2 = (SD2 - 1) * 4
        SDD3 = (SD3 - 1) * 4

        Randomize()

        ReachPer = Int(100 * Rnd())

        ' Marker column: "--" for a reach whose roll is under 特殊リーチ, "- " for any other reach, and
        ' blanks otherwise.
        If SD1 = SD2 Then

            If ReachPer < 特殊リーチ Then
                SDD_TEST = "--"
            Else
                SDD_TEST = "- "

            End If

        Else

            SDD_TEST = "  "

        End If

        SDD_KOMA = ""

        ' A hit adds one asterisk per step from SD1 up to Drm_suu; with Drm_suu = 10 and SD1 = 3,
        ' that is 8 asterisks.
        If SD1 = SD2 And SD2 = SD3 Then    '特殊当り変更

            SDD_KOMA = New String("*"c, Drm_suu - SD1 + 1)

        End If

        ' NM7 is incremented only here, after 確率調整 has used the value from before the increment.
        NM7 = NM7 + 1

        NMM = A_string.Right("       " & Str(NM7), 7)

        Dim PrtALL As String

        ' Example: draw 12 with symbols 3, 5 and 7 gives "     12    3  5  7", followed by the
        ' marker columns.
        PrtALL = NMM & "   " & A_string.Right("  " & Str(SD1), 2) & " " & A_string.Right("  " & Str(SD2), 2) & " " & A_string.Right("  " & Str(SD3), 2) & "  " & SDD_TEST & "  " & SDD_KOMA

        List1.Items.Add(PrtALL)

    End Sub
    ''' <summary>
    ''' Resets every hit count, the miss count and the remaining count, and sets KAK_P1 to each
    ''' symbol's share of all draws; for example, HONSUU = 5 with ZENSUU = 100 gives 0.05. With
    ''' ZENSUU at 0, the rates keep their old values.
    ''' </summary>
    Private Sub CL_KEISAN()

        Dim M As Integer

        For M = 0 To 15             '抽選情報各項目クリア

            ATASUU(M) = 0

            If ZENSUU >= 1 Then
                KAK_P1(M) = HONSUU(M) / ZENSUU
            End If

        Next M

        KAK_OUT2 = 0

        If ZENSUU >= 1 Then
            ' Gives KAK_OUT3 its starting value; after each draw, 確率変更計算 keeps it as one minus the
            ' summed KAK_P1.
            KAK_OUT3 = KAK_OUT1 / ZENSUU
        End If

        残本数 = ZENSUU

    End Sub
    ''' <summary>
    ''' Only sets the flag; the CmdGO loop sees it on its next pass after DoEvents.
    ''' </summary>
    Private Sub CmdStp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdStp.Click
        MKstp = True
    End Sub
    ''' <summary>
    ''' Adds the hits for the first Drm_suu symbols to the misses; at or above ZENSUU it warns and
    ''' returns True. HonsuuCHK is set either way, so it always reflects the latest call.
    ''' </summary>
    Public Function 本数OVER() As Boolean

        Dim M As Long
        Dim NM5 As Long

        NM5 = 0

        For M = 0 To Drm_suu - 1

            NM5 = NM5 + ATASUU(M)

        Next M

        If NM5 + KAK_OUT2 >= ZENSUU Then

            M = MsgBox("残り本数がなくなりました！ クリアしてください！", vbInformation)

            本数OVER = True

            HonsuuCHK = True

        Else

            本数OVER = False

            HonsuuCHK = False

        End If


        Exit Function

    End Function

    ''' <summary>
    ''' Loads the shared state, then zeroes the rates of any symbol whose HONSUU quota is used up
    ''' and any band rate whose cap in ATA_P3 to ATA_P6 is reached, so a spent symbol cannot be
    ''' drawn.
    ''' </summary>
    Private Sub RndRelRead_EVC01()

        Dim M As Integer
        Dim N As Integer
        Dim FFF As String

        Dim FileNm As Integer
        FileNm = FreeFile()

        FFF = My.Application.Info.DirectoryPath & "\" & "KAKURND1.REC"


        FileClose(FileNm)
        ' A missing or malformed file raises to the caller, after the file is closed. The field
        ' order must match RndRelWrite_EVC01: 16 triples, then six totals.
        FileOpen(FileNm, FFF, OpenMode.Input)
        Try

            M = 0
            N = 0
            For M = 0 To 15
                Input(FileNm, HONSUU(N))
                Input(FileNm, ATASUU(N))
                Input(FileNm, KAK_P1(N))
                N = N + 1
            Next M
            Input(FileNm, ZENSUU)
            Input(FileNm, KAK_OUT1)
            Input(FileNm, KAK_OUT2)
            Input(FileNm, KAK_OUT3)
            Input(FileNm, 残本数)
            Input(FileNm, SpKakType)
        Finally
            FileClose(FileNm)
        End Try


        ' Example: HONSUU = 3 with ATASUU = 3 zeroes every rate of that symbol, while ATA_P3 = 1
        ' with ATASUU = 1 zeroes only KAK_P3.
        For M = 0 To Drm_suu - 1

            If HONSUU(M) <= ATASUU(M) Then                    ' 当たり本数=当たり済み本数

                KAK_P1(M) = 0
                KAK_P2(M) = 0
                KAK_P3(M) = 0
                KAK_P4(M) = 0
                KAK_P5(M) = 0
                KAK_P6(M) = 0

            End If

            If ATA_P3(M) <= ATASUU(M) Then
                KAK_P3(M) = 0
            End If

            If ATA_P4(M) <= ATASUU(M) Then
                KAK_P4(M) = 0
            End If

            If ATA_P5(M) <= ATASUU(M) Then
                KAK_P5(M) = 0
            End If

            If ATA_P6(M) <= ATASUU(M) Then
                KAK_P6(M) = 0
            End If

        Next M


        FileClose(FileNm)


        Exit Sub



    End Sub

    ''' <summary>
    ''' Writes the shared state in the order RndRelRead_EVC01 reads it back; on any error it closes
    ''' the file, shows a message and closes the form.
    ''' </summary>
    Private Sub RndRelWrite_EVC01()

        Dim M As Integer
        Dim N As Integer
        Dim FFF As String

        Dim FileNm As Integer
        FileNm = FreeFile()


        On Error GoTo ErPath


        FFF = My.Application.Info.DirectoryPath & "\" & "KAKURND1.REC"


        FileClose(FileNm)
        FileOpen(FileNm, FFF, OpenMode.Output)

        For N = 0 To 15
            WriteLine(FileNm, HONSUU(N))
            WriteLine(FileNm, ATASUU(N))
            WriteLine(FileNm, KAK_P1(N))
        Next N
        WriteLine(FileNm, ZENSUU)
        WriteLine(FileNm, KAK_OUT1)
        WriteLine(FileNm, KAK_OUT2)
        WriteLine(FileNm, KAK_OUT3)
        WriteLine(FileNm, 残本数)
        WriteLine(FileNm, SpKakType)

        FileClose(FileNm)

        Exit Sub

ErPath:

        Dim XNM As Long

        FileClose(FileNm)
        XNM = MsgBox("データが不正です。(KAKURND1)", vbExclamation, "FileWrite")

        Me.Close()


    End Sub
    ''' <summary>
    ''' Decides one draw. KInd picks the rate table: 0 or 1 use KAK_P2, 2 and 3 use the time-band
    ''' tables KAK_P3 and KAK_P4, and 4 and 5 use the count-band tables KAK_P5 and KAK_P6. A later
    ''' matching check overrides an earlier one.
    ''' </summary>
    Private Sub 確率調整()

        Dim GRA As Boolean
        Dim ZZZ As Boolean
        Dim Randam As Single
        Dim RndSum As Single
        Dim I As Integer
        Dim KInd As Integer

        KInd = 0

        If KaKuse1 Then         ' 任意以外の場合

            KInd = 1

        End If

        If SpKakType = 1 And KaKuse2 = True Then          ' 設定確率時間帯１以内
            ' Since NM7 counts finished draws, Shon1 = 10 and Shon2 = 10 make the band cover NM7
            ' values 10 to 19, which are draws 11 to 20.
            If Shon1 <= NM7 And NM7 < Shon1 + Shon2 Then

                KInd = 2
            End If

            ' Boundary notes go into List1 ahead of this draw's result line, so the text file
            ' contains them as well.
            If NM7 = Shon1 Then
                List1.Items.Add("任意設定確率１(時間帯開始)" & Str(STime1))
            End If

            If NM7 = Shon1 + Shon2 Then
                List1.Items.Add("任意設定確率１(時間帯終了)" & Str(ETime1))
            End If

        End If

        If SpKakType = 1 And KaKuse3 = True Then            ' 設定確率時間帯1と2の間
            If Shon1 + Shon2 + Shon3 <= NM7 And NM7 < Shon1 + Shon2 + Shon3 + Shon4 Then
                KInd = 3
            End If

            If NM7 = Shon1 + Shon2 + Shon3 Then
                List1.Items.Add("任意設定確率２(時間帯開始)" & Str(STime2))
            End If

            If NM7 = Shon1 + Shon2 + Shon3 + Shon4 Then
                List1.Items.Add("任意設定確率２(時間帯終了)" & Str(ETime2))
            End If

        End If

        If SpKakType = 2 And KaKuse4 Then       ' 設定確率台有効数１以内
            If Shon1 <= NM7 And NM7 < Shon1 + Shon2 Then

                KInd = 4
            End If

            If NM7 = Shon1 Then
                List1.Items.Add("任意設定確率１(本数帯開始)" & Str(STHon1))
            End If

            If NM7 = Shon1 + Shon2 Then
                List1.Items.Add("任意設定確率１(本数帯終了)" & Str(ETHon1))
            End If

        End If

        If SpKakType = 2 And KaKuse5 Then   ' 設定確率台有効数1と2の間
            If Shon1 + Shon2 + Shon3 <= NM7 And NM7 < Shon1 + Shon2 + Shon3 + Shon4 Then
                KInd = 5
            End If

            If NM7 = Shon1 + Shon2 + Shon3 Then
                List1.Items.Add("任意設定確率２(本数帯開始)" & Str(STHon2))
            End If

            If NM7 = Shon1 + Shon2 + Shon3 + Shon4 Then
                List1.Items.Add("任意設定確率２(本数帯終了)" & Str(ETHon2))
            End If

        End If

        ZZZ = False

        ' Cumulative pick: Randam falls under the first running sum that passes it. With rates 0.1
        ' and 0.2, Randam = 0.25 picks symbol 2, and any value at or past the total is a miss.
        Randomize()
        Randam = Rnd()
        RndSum = 0

        For I = 0 To Drm_suu - 1

            Select Case KInd

                Case 0, 1
                    RndSum = RndSum + KAK_P2(I)
                    If Randam < RndSum Then
                        SD1 = I + 1
                        SD2 = I + 1
                        SD3 = I + 1
                        ATASUU(I) = ATASUU(I) + 1
                        ' Reaching the symbol's total quota zeroes its rates so it cannot be drawn
                        ' again; a band cap zeroes only that band's table.
                        If HONSUU(I) <= ATASUU(I) Then
                            KAK_P1(I) = 0      ' 確率は値を０に
                            KAK_P2(I) = 0      ' 確率は値を０に
                            KAK_P3(I) = 0    ' 確率は値を０に
                            KAK_P4(I) = 0    ' 確率は値を０に
                        End If
                        ZZZ = True
                        GoTo zzz1
                    End If

                Case 2
                    RndSum = RndSum + KAK_P3(I)
                    If Randam < RndSum Then
                        SD1 = I + 1
                        SD2 = I + 1
                        SD3 = I + 1
                        ATASUU(I) = ATASUU(I) + 1
                        If HONSUU(I) <= ATASUU(I) Then
                            KAK_P1(I) = 0   ' 確率は値を０に
                            KAK_P2(I) = 0   ' 確率は値を０に
                            KAK_P3(I) = 0   ' 確率は値を０に
                            KAK_P4(I) = 0   ' 確率は値を０に
                        End If
                        If ATA_P3(I) <= ATASUU(I) Then
                            KAK_P3(I) = 0   ' 確率は値を０に
                        End If
                        ZZZ = True
                        GoTo zzz1
                    End If

                Case 3
                    RndSum = RndSum + KAK_P4(I)
                    If Randam < RndSum Then
                        SD1 = I + 1
                        SD2 = I + 1
                        SD3 = I + 1
                        ATASUU(I) = ATASUU(I) + 1
                        If HONSUU(I) <= ATASUU(I) Then
                            KAK_P1(I) = 0   ' 確率は値を０に
                            KAK_P2(I) = 0   ' 確率は値を０に
                            KAK_P3(I) = 0   ' 確率は値を０に
                            KAK_P4(I) = 0   ' 確率は値を０に
                        End If
                        If ATA_P4(I) <= ATASUU(I) Then
                            KAK_P4(I) = 0   ' 確率は値を０に
                        End If
                        ZZZ = True
                        GoTo zzz1
                    End If

                Case 4
                    RndSum = RndSum + KAK_P5(I)
                    If Randam < RndSum Then
                        SD1 = I + 1
                        SD2 = I + 1
                        SD3 = I + 1
                        ATASUU(I) = ATASUU(I) + 1
                        If HONSUU(I) <= ATASUU(I) Then
                            KAK_P1(I) = 0     ' 確率は値を０に
                            KAK_P2(I) = 0     ' 確率は値を０に
                            KAK_P5(I) = 0   ' 確率は値を０に
                            KAK_P6(I) = 0   ' 確率は値を０に
                        End If
                        If ATA_P5(I) <= ATASUU(I) Then
                            KAK_P5(I) = 0   ' 確率は値を０に
                        End If
                        ZZZ = True
                        GoTo zzz1
                    End If

                Case 5
                    RndSum = RndSum + KAK_P6(I)
                    If Randam < RndSum Then
                        SD1 = I + 1
                        SD2 = I + 1
                        SD3 = I + 1
                        ATASUU(I) = ATASUU(I) + 1
                        If HONSUU(I) <= ATASUU(I) Then
                            KAK_P1(I) = 0     ' 確率は値を０に
                            KAK_P2(I) = 0     ' 確率は値を０に
                            KAK_P5(I) = 0   ' 確率は値を０に
                            KAK_P6(I) = 0   ' 確率は値を０に
                        End If
                        If ATA_P6(I) <= ATASUU(I) Then
                            KAK_P6(I) = 0   ' 確率は値を０に
                        End If
                        ZZZ = True
                        GoTo zzz1
                    End If

            End Select

        Next I

zzz1:
        If ZZZ = False Then

            ' A miss adds to KAK_OUT2, which 本数OVER and 確率変更計算 count as a used draw.
            KAK_OUT2 = KAK_OUT2 + 1               '外れ本数カウント
            SDnum = 99
        End If

        If ZZZ = True Then
            SDnum = SD1
        End If

    End Sub
    ''' <summary>
    ''' Recomputes every rate table from what is left after the draw.
    ''' </summary>
    Private Sub 確率変更計算()

        Dim Pairs As Single                   '確率が２番目の合計
        Dim M As Integer
        Dim GRA As Boolean
        Dim NM5 As Long
        Dim wP1 As Single
        Dim wP2 As Single
        Dim I As Integer
        Dim N As Integer
        Dim wP3 As Single
        Dim wP4 As Single
        Dim wP5 As Single
        Dim wP6 As Single
        Dim wP7 As Single
        Dim ZANSUU As Long = 0

        NM5 = 0

        For I = 0 To Drm_suu - 1

            NM5 = NM5 + ATASUU(I)

        Next I

        残本数 = ZENSUU - (NM5 + KAK_OUT2)

        ' 残本数 is ZENSUU minus hits and misses. Example: HONSUU = 5, ATASUU = 2 and 30 remaining
        ' give KAK_P1 = 3/30 = 0.1. Without special rates, KAK_P2 follows KAK_P1; otherwise it
        ' keeps its set value.
        For M = 0 To Drm_suu - 1

            If 残本数 >= 1 Then                                          ' 本数が１より大

                KAK_P1(M) = (HONSUU(M) - ATASUU(M)) / 残本数          ' 批率を再計算

                If KaKuse1 = False Then                                          ' 任意抽選以外なら
                    KAK_P2(M) = KAK_P1(M)    ' 確率が２は確率が１と同値
                End If

            End If

            ' A symbol with no wins left has its rate zeroed in every table.
            If KAK_P1(M) = 0 Then         '見た目の当たり用、確率を上げる


                wP3 = KAK_P1(M)
                If (SDnum - 1) = M Then
                    For N = 0 To Drm_suu - 1

                        If N <> Drm_suu - 1 Then

                            KAK_P2(N) = KAK_P2(N) + KAK_P2(N) * wP3
                            KAK_P3(N) = KAK_P3(N) + KAK_P3(N) * wP3
                            KAK_P4(N) = KAK_P4(N) + KAK_P4(N) * wP3
                            KAK_P5(N) = KAK_P5(N) + KAK_P5(N) * wP3
                            KAK_P6(N) = KAK_P6(N) + KAK_P6(N) * wP3

                        End If

                    Next N

                End If

                KAK_P2(M) = 0
                KAK_P3(M) = 0
                KAK_P4(M) = 0
                KAK_P5(M) = 0
                KAK_P6(M) = 0

            End If

        Next M

        wP1 = 0
        wP2 = 0
        wP3 = 0
        wP4 = 0
        wP5 = 0
        wP6 = 0

        ' Sums each table; one minus a sum is that table's miss rate, stored in KAK_OUT3 and
        ' KakDft1 to KakDft5. ZANSUU is the number of wins still to give.
        For I = 0 To Drm_suu - 1
            wP1 = wP1 + KAK_P1(I)
            wP2 = wP2 + KAK_P2(I)
            wP3 = wP3 + KAK_P3(I)
            wP4 = wP4 + KAK_P4(I)
            wP5 = wP5 + KAK_P5(I)
            wP6 = wP6 + KAK_P6(I)
            ZANSUU = ZANSUU + (HONSUU(I) - ATASUU(I))
        Next I

        KAK_OUT3 = 1 - wP1
        KakDft1 = 1 - wP2
        KakDft2 = 1 - wP3
        KakDft3 = 1 - wP4
        KakDft4 = 1 - wP5
        KakDft5 = 1 - wP6


        ' When no misses remain, or every remaining draw must be a win, the special rates are
        ' switched off and every table falls back to KAK_P1, so the last draws follow the exact
        ' remaining quotas.
        If KAK_OUT3 = 0 Or (残本数 >= 1 And ZANSUU = 残本数) Then        'オール当たりは無効

            KakDft1 = 0
            KaKuse1 = False
            KakDft2 = 0
            KaKuse2 = False
            KakDft3 = 0
            KaKuse3 = False
            KakDft4 = 0
            KaKuse4 = False
            KakDft5 = 0
            KaKuse5 = False

            For I = 0 To Drm_suu - 1

                KAK_P2(I) = KAK_P1(I)
                KAK_P3(I) = KAK_P1(I)
                KAK_P4(I) = KAK_P1(I)
                KAK_P5(I) = KAK_P1(I)
                KAK_P6(I) = KAK_P1(I)

            Next I

        End If

    End Sub
    ''' <summary>
    ''' Copies the Load-time backups back into the shared tables, band caps, defaults and switches,
    ''' undoing what 確率調整 and 確率変更計算 changed, including switches turned off at 935.
    ''' </summary>
    Private Sub ResNinni()

        Dim I As Integer

        For I = 0 To 15

            KAK_P2(I) = BKAK_P2(I)
            KAK_P3(I) = BKAK_P3(I)
            KAK_P4(I) = BKAK_P4(I)
            KAK_P5(I) = BKAK_P5(I)
            KAK_P6(I) = BKAK_P6(I)

            ATA_P3(I) = BATA_P3(I)
            ATA_P4(I) = BATA_P4(I)
            ATA_P5(I) = BATA_P5(I)
            ATA_P6(I) = BATA_P6(I)

        Next I

        KakDft1 = BKakDft1
        KakDft2 = BKakDft2
        KakDft3 = BKakDft3
        KakDft4 = BKakDft4
        KakDft5 = BKakDft5

        KaKuse1 = BKakUse1
        KaKuse2 = BKakUse2
        KaKuse3 = BKakUse3
        KaKuse4 = BKakUse4
        KaKuse5 = BKakUse5


    End Sub
End Class
