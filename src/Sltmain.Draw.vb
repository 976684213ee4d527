' Draws the three reel symbols for each spin of a prize drawing and keeps the shared prize
' counters on A_main in step. Data_cr first shows a random non-winning display, then hands the
' real win or miss decision to 確率調整 for a single draw or to the multi-draw routines, and finally
' picks a stop pattern code in StopPT. The tables KAK_P1 to KAK_P6 hold one win chance per drum,
' ATASUU counts prizes paid per drum against the HONSUU limits, and KAK_OUT2 counts misses against
' the ZENSUU total, and after a single draw 確率変更計算 rebuilds the chances from what is left. The
' CHECK_ functions compare the same totals with ZENSUU to end the drawing or refuse a batch.
' 確率調整_R1 picks a drum without counting it and 確率調整_R2 counts the pick stored in SDnum, so R1 has
' to run first.
Partial Public Class Sltmain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds one spin: a random display, an optional forced match of the first two reels, the real
    ''' draw that may overwrite the reels, and then the stop pattern; it returns early when HonEnd
    ''' is set or when the first reel is at or above ReachCut.
    ''' </summary>
    Private Sub Data_cr()
        Randomize()
        ' Rnd returns a value in [0,1), so each reel lands in 1..Drm_suu; with 10 drums and Rnd
        ' 0.37 the result is Int(3.7)+1 = 4.
        SD1 = Int(A_main.Drm_suu * Rnd()) + 1
        SD2 = Int(A_main.Drm_suu * Rnd()) + 1
        SD3 = Int(A_main.Drm_suu * Rnd()) + 1


        Randomize()
        ' RndNum is the natural percent chance that two random reels match, for example
        ' Int(100*0.2) = 20 with 5 drums; a match is forced only when this natural rate is below
        ' the configured リーチ確率.
        Dim RndNum As Integer = Int(100 * (1 / A_main.Drm_suu)) 'リーチ確率の求め方注意
        ' ch_Num is in 0..99, so the test below passes about リーチ確率 percent of the time; with a
        ' rate of 30 and ch_Num 12, SD2 becomes a copy of SD1.
        Dim ch_Num As Integer = Int(100 * Rnd())
        If RndNum < A_main.リーチ確率 Then
            If ch_Num < A_main.リーチ確率 Then
                SD2 = SD1
            End If
        End If
        ' Any match of the first two reels, forced or by chance, gets stop pattern 2 for now; it
        ' is set again after the real draw.
        If SD2 = SD1 Then
            StopPT = 2
        End If

        '2015/10/15 新確率
        '複数抽選に備わる
        'ベース確率を求める

0:
        ' Rerolls the third reel until it differs from the second, so the random display never
        ' shows three alike before the real draw decides the result.
        If SD2 = SD3 Then
            SD3 = Int(A_main.Drm_suu * Rnd()) + 1
            GoTo 0
        End If
        OutMatch = True
        '複数抽選に備わる

        If A_main.MltGoSuu <= 1 Then
            ' Single draw: RndRelRead_MAIN runs first, then 本数確認 sets TyuNum, which the count
            ' windows in 確率調整 test, then the draw itself, then 確率変更計算 rebuilds the chances for the
            ' next spin.
            RndRelRead_MAIN()
            '2015/10/15 新確率
            '1個抽選はここを付け足し
            本数確認()
            ' HonEnd is set by the display branch of CHECK_END when it closes the form; once it is
            ' set, the spin stops before any drawing.
            If HonEnd = True Then Exit Sub
            確率調整()
            確率変更計算()

        Else
            ' MltUse 1 and 2 select the two batch routines; any other value draws nothing here and
            ' keeps the random display.
            If A_main.MltUse = 1 Then 複数抽選処理一括()
            If A_main.MltUse = 2 Then 複数抽選処理()
            If HonEnd = True Then Exit Sub
        End If

        '2015/10/15 新確率
        '複数抽選に備わる
        '2015/10/15 新確率
        '調整で決まった確率ランプの数で終わらせる
        Dim ReachYes As Boolean 'リーチかどうか判断

        ' A real hit shows as three equal reels and gets pattern 1; anything else gets pattern 2
        ' before a special pattern may replace it.
        If SD1 = SD2 And SD2 = SD3 Then
            ReachYes = True
            StopPT = 1
        Else
            ReachYes = False
            StopPT = 2
        End If

        ' A first reel at or above ReachCut keeps the plain pattern and skips the special roll;
        ' for a miss SD1 is still the random display value.
        If SD1 >= A_main.ReachCut Then
            Exit Sub
        End If

        Randomize()
        ' RndKaku is in 0..99, so a special pattern is chosen about 特殊リーチ percent of the time.
        Dim RndKaku As Integer = Int(100 * Rnd())
        If RndKaku < A_main.特殊リーチ Then
            Dim SpRndKaku As Integer = Int(100 * Rnd())

            If ReachYes Then 'リーチの場合
                ' SpKakuRL(0..4) act as percent shares stacked into bands for a hit: with shares
                ' of 10 and 20, SpRndKaku 25 fails <=10 and then passes <=30, giving pattern 12; a
                ' value above all five bands falls to 16.
                If SpRndKaku <= A_main.SpKakuRL(0) Then
                    StopPT = 11
                    Exit Sub
                ElseIf SpRndKaku <= A_main.SpKakuRL(0) + A_main.SpKakuRL(1) Then
                    StopPT = 12
                    Exit Sub
                ElseIf SpRndKaku <= A_main.SpKakuRL(0) + A_main.SpKakuRL(1) + A_main.SpKakuRL(2) Then
                    StopPT = 13
                    Exit Sub
                ElseIf SpRndKaku <= A_main.SpKakuRL(0) + A_main.SpKakuRL(1) + A_main.SpKakuRL(2) + A_main.SpKakuRL(3) Then
                    StopPT = 14
                    Exit Sub
                ElseIf SpRndKaku <= A_main.SpKakuRL(0) + A_main.SpKakuRL(1) + A_main.SpKakuRL(2) + A_main.SpKakuRL(3) + A_main.SpKakuRL(4) Then
                    StopPT = 15
                    Exit Sub
                Else
                    StopPT = 16
                    Exit Sub
                End If

            Else 'リーチ以外の場合

                ' A miss uses SpKakuRL(6..8) in the same stacked way, falling to pattern 24;
                ' SpKakuRL(5) is not read on either path.
                If SpRndKaku <= A_main.SpKakuRL(6) Then
                    StopPT = 21
                    Exit Sub
                ElseIf SpRndKaku <= A_main.SpKakuRL(6) + A_main.SpKakuRL(7) Then
                    StopPT = 22
                    Exit Sub
                ElseIf SpRndKaku <= A_main.SpKakuRL(6) + A_main.SpKakuRL(7) + A_main.SpKakuRL(8) Then
                    StopPT = 23
                    Exit Sub
                Else
                    StopPT = 24
                    Exit Sub
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns False as soon as any drum's base chance KAK_P1 is zero, and True only when every
    ''' drum from 0 to Drm_suu-1 still has a nonzero base chance.
    ''' </summary>
    Private Function Zan_Atari(ByVal DM As String) As Boolean
        Dim AtariCheck As Boolean = True
        Dim i As Integer
        RndRelRead_MAIN()

        For i = 0 To A_main.Drm_suu - 1
            If A_main.KAK_P1(i) = 0 Then
                AtariCheck = False
                Exit For
            End If
        Next
        Return AtariCheck
    End Function
    ''' <summary>
    ''' TyuNum is the 1-based number of the draw about to happen: misses plus prizes paid, plus one,
    ''' so 7 misses and 3 prizes give draw 11; in batch mode only the first draw of the batch (MltNo
    ''' 1) sets it, and the rest of the batch reuse that value.
    ''' </summary>
    Private Sub 本数確認()
        Dim ATASUU As Long = 0
        For i As Integer = 0 To A_main.Drm_suu - 1
            ATASUU = ATASUU + A_main.ATASUU(i)
        Next
        If A_main.MltGoSuu >= 2 Then
            If MltNo = 1 Then TyuNum = A_main.KAK_OUT2 + ATASUU + 1
        Else
            TyuNum = A_main.KAK_OUT2 + ATASUU + 1
        End If
    End Sub
    ''' <summary>
    ''' Once misses plus prizes reach ZENSUU, it sets WIN_NO to 99 and closes the form, either after
    ''' showing SltHyo as a dialog or after a beep and a message box, and returns True; otherwise it
    ''' returns False.
    ''' </summary>
    Private Function CHECK_END(ByVal DM As String) As Boolean
        Dim ATASUU As Long = 0
        For i As Integer = 0 To A_main.Drm_suu - 1
            ATASUU = ATASUU + A_main.ATASUU(i)
        Next
        CHECK_END = False
        If A_main.KAK_OUT2 + ATASUU >= A_main.ZENSUU Then
            A_main.WIN_NO = 99
            If A_main.終了表示 Then
                SltHyo.ShowDialog()
                ' Only this branch sets HonEnd; the message branch closes the form without setting
                ' it.
                HonEnd = True
                Me.Close()
            Else
                Beep()
                Dim ret As Long = MsgBox("残り本数がなくなりました！" & vbCrLf & "処理を終了します。", MsgBoxStyle.Information, "終了")

                Me.Close()
            End If

            CHECK_END = True

            Exit Function
        End If

    End Function

    ''' <summary>
    ''' Runs the same used-up test with no display; when the draws are used up it calls RndDataInit
    ''' and returns True.
    ''' </summary>
    Private Function CHECK_END_2(ByVal DM As String) As Boolean
        Dim ATASUU As Long = 0
        For i As Integer = 0 To A_main.Drm_suu - 1
            ATASUU = ATASUU + A_main.ATASUU(i)
        Next
        CHECK_END_2 = False
        If A_main.KAK_OUT2 + ATASUU >= A_main.ZENSUU Then
            RndDataInit()
            CHECK_END_2 = True
        End If
    End Function
    ''' <summary>
    ''' Returns True after showing the message when the batch size is larger than the draws left;
    ''' for example, with ZENSUU 100, 98 used and MltGoSuu 3, the test 3 &gt; 2 blocks the batch.
    ''' </summary>
    Private Function CHECK_MLT(ByVal DM As String) As Boolean
        Dim ATASUU As Long = 0
        For i As Integer = 0 To A_main.Drm_suu - 1
            ATASUU = ATASUU + A_main.ATASUU(i)
        Next
        CHECK_MLT = False
        If A_main.MltGoSuu > A_main.ZENSUU - (A_main.KAK_OUT2 + ATASUU) Then

            Dim ret As Long = MsgBox("複数抽選をするための残り本数が足りません！", _
                                       MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "制限")
            CHECK_MLT = True
        End If

    End Function


    ''' <summary>
    ''' Chooses which chance table applies, then adds up the drum chances in that table until the
    ''' running total passes one uniform number; the drum where that happens wins, all reels show
    ''' it, and the prize is counted.
    ''' </summary>
    Private Sub 確率調整()
        Dim rand As Single
        Dim TOTAL As Single
        Dim i As Integer
        Dim TOKI As Long
        ' TOKI is seconds since midnight, so 13:05:20 gives 3600*13 + 60*5 + 20 = 47120.
        TOKI = 3600 * DateAndTime.Hour(Now()) + 60 * DateAndTime.Minute(Now()) + DateAndTime.Second(Now())
        Dim TMFG1, EMFG1, EMFG2, TMFG2, HOFG As Long
        Dim KakType As Integer = 0 '確率の計算分岐のタイミング
        ' Each later test overrides the earlier ones, so priority rises from base table 0, through
        ' KaKuse1 (1), time window 1 (2), time window 2 (3), count window 1 (4) and count window 2
        ' (5), to a chosen drum (6).
        If A_main.KaKuse1 = True Then KakType = 1 '条件の無し
        If A_main.SpKakType = 1 And A_main.KaKuse2 = True Then '時間指定
            ' Window bounds are compared as seconds of the day, both ends included, so a window
            ' whose start is later than its end matches no time.
            EMFG1 = 3600 * DateAndTime.Hour(A_main.STime1) + 60 * DateAndTime.Minute(A_main.STime1) + DateAndTime.Second(A_main.STime1)
            TMFG1 = 3600 * DateAndTime.Hour(A_main.ETime1) + 60 * DateAndTime.Minute(A_main.ETime1) + DateAndTime.Second(A_main.ETime1)
            If EMFG1 <= TOKI And TOKI <= TMFG1 Then
                KakType = 2
            End If
        End If
        If A_main.SpKakType = 1 And A_main.KaKuse3 = True Then '時間指定
            EMFG2 = 3600 * DateAndTime.Hour(A_main.STime2) + 60 * DateAndTime.Minute(A_main.STime2) + DateAndTime.Second(A_main.STime2)
            TMFG2 = 3600 * DateAndTime.Hour(A_main.ETime2) + 60 * DateAndTime.Minute(A_main.ETime2) + DateAndTime.Second(A_main.ETime2)
            If EMFG2 <= TOKI And TOKI <= TMFG2 Then
                KakType = 3
            End If
        End If
        If A_main.SpKakType = 2 And A_main.KaKuse4 = True Then '本数指定
            ' Uses TyuNum from 本数確認, so the window is an inclusive range of draw numbers such as
            ' draws 50 to 60.
            If A_main.STHon1 <= TyuNum And TyuNum <= A_main.ETHon1 Then
                KakType = 4
            End If
        End If
        If A_main.SpKakType = 2 And A_main.KaKuse5 = True Then '本数指定
            If A_main.STHon2 <= TyuNum And TyuNum <= A_main.ETHon2 Then
                KakType = 5
            End If
        End If
        Dim SIME As Integer
        ' NiniAtari 1..16 names a drum to win next; the case is used only while that drum still
        ' has prizes left, and SIME is its 0-based index.
        If 1 <= NiniAtari And NiniAtari <= 16 Then
            SIME = NiniAtari - 1
            If A_main.HONSUU(SIME) > A_main.ATASUU(SIME) Then
                KakType = 6
            End If
        End If
        Dim HitCHK As Boolean
        ' With NiniAtari 99 or 98 no random pick happens, and the spin goes on to the miss
        ' handling below.
        If NiniAtari = 99 Or NiniAtari = 98 Then
            'チャンス目終了しているときは飛ばす
            HitCHK = False
        Else
            HitCHK = False

            Randomize()
            ' One uniform number is compared with the running total: with chances 0.1 and 0.05 and
            ' rand 0.12, the total is 0.1 after drum 1 and 0.15 after drum 2, so drum 2 wins; if
            ' rand is larger than the sum of all chances, nothing wins.
            rand = Rnd()

            For i = 0 To A_main.Drm_suu - 1
                Select Case KakType
                    Case 0
                        TOTAL += A_main.KAK_P1(i)
                        If rand < TOTAL Then
                            SD1 = i + 1
                            SD2 = i + 1
                            SD3 = i + 1
                            '動作重視処理　抽選処理が中途で弾かれることなく確実にドラムデータの抽出を行う
                            SX1 = SD1
                            SX2 = SD2
                            SX3 = SD3
                            ' When the paid count reaches HONSUU, the drum's chance is zeroed in
                            ' tables P1 to P4 so none of them can pick it again.
                            A_main.ATASUU(i) += 1 '当たったら足す
                            If A_main.HONSUU(i) <= A_main.ATASUU(i) Then
                                A_main.KAK_P1(i) = 0
                                A_main.KAK_P2(i) = 0
                                A_main.KAK_P3(i) = 0
                                A_main.KAK_P4(i) = 0
                            End If
                            HitCHK = True
                            Exit For
                        End If
                    Case 1
                        TOTAL += A_main.KAK_P2(i)
                        If rand < TOTAL Then
                            SD1 = i + 1
                            SD2 = i + 1
                            SD3 = i + 1
                            A_main.ATASUU(i) += 1 '当たったら足す
                            If A_main.HONSUU(i) <= A_main.ATASUU(i) Then
                                A_main.KAK_P1(i) = 0
                                A_main.KAK_P2(i) = 0
                                A_main.KAK_P3(i) = 0
                                A_main.KAK_P4(i) = 0
                            End If
                            HitCHK = True
                            Exit For
                        End If
                    Case 2
                        TOTAL += A_main.KAK_P3(i)
                        If rand < TOTAL Then
                            SD1 = i + 1
                            SD2 = i + 1
                            SD3 = i + 1
                            A_main.ATASUU(i) += 1 '当たったら足す
                            If A_main.HONSUU(i) <= A_main.ATASUU(i) Then
                                A_main.KAK_P1(i) = 0
                                A_main.KAK_P2(i) = 0
                                A_main.KAK_P3(i) = 0
                                A_main.KAK_P4(i) = 0
                            End If
                            ' Besides the full-drum reset, tables P3 and P4 have their own
                            ' per-drum limits ATA_P3 and ATA_P4; reaching one zeroes only that
                            ' table's chance, and the drum can still be picked from the other
                            ' tables.
                            If A_main.ATA_P3(i) <= A_main.ATASUU(i) Then
                                A_main.KAK_P3(i) = 0
                            End If
                            HitCHK = True
                            Exit For
                        End If
                    Case 3
                        TOTAL += A_main.KAK_P4(i)
                        If rand < TOTAL Then
                            SD1 = i + 1
                            SD2 = i + 1
                            SD3 = i + 1
                            A_main.ATASUU(i) += 1 '当たったら足す
                            If A_main.HONSUU(i) <= A_main.ATASUU(i) Then
                                A_main.KAK_P1(i) = 0
                                A_main.KAK_P2(i) = 0
                                A_main.KAK_P3(i) = 0
                                A_main.KAK_P4(i) = 0
                            End If
                            If A_main.ATA_P4(i) <= A_main.ATASUU(i) Then
                                A_main.KAK_P4(i) = 0
                            End If
                            HitCHK = True
                            Exit For
                        End If
                    Case 4
                        TOTAL += A_main.KAK_P5(i)
                        If rand < TOTAL Then
                            SD1 = i + 1
                            SD2 = i + 1
                            SD3 = i + 1
                            A_main.ATASUU(i) += 1 '当たったら足す
                            ' The count-window tables clear P1, P2, P5 and P6 when a drum is full,
                            ' not P3 and P4.
                            If A_main.HONSUU(i) <= A_main.ATASUU(i) Then
                                A_main.KAK_P1(i) = 0
                                A_main.KAK_P2(i) = 0
                                A_main.KAK_P5(i) = 0
                                A_main.KAK_P6(i) = 0
                            End If
                            If A_main.ATA_P5(i) <= A_main.ATASUU(i) Then
                                A_main.KAK_P5(i) = 0
                            End If
                            HitCHK = True
                            Exit For
                        End If
                    Case 5
                        TOTAL += A_main.KAK_P6(i)
                        If rand < TOTAL Then
                            SD1 = i + 1
                            SD2 = i + 1
                            SD3 = i + 1
                            A_main.ATASUU(i) += 1 '当たったら足す
                            If A_main.HONSUU(i) <= A_main.ATASUU(i) Then
                                A_main.KAK_P1(i) = 0
                                A_main.KAK_P2(i) = 0
                                A_main.KAK_P5(i) = 0
                                A_main.KAK_P6(i) = 0
                            End If
                            If A_main.ATA_P6(i) <= A_main.ATASUU(i) Then
                                A_main.KAK_P6(i) = 0
                            End If
                            HitCHK = True
                            Exit For
                        End If
                    Case 6
                        ' Ignores rand and wins on the first pass of the loop; NiniAtari is reset
                        ' to 0 so the chosen drum is used only once, and a drum that becomes full
                        ' is cleared from all six tables.
                        SIME = NiniAtari - 1
                        NiniAtari = 0
                        If A_main.HONSUU(SIME) > A_main.ATASUU(SIME) Then
                            SD1 = SIME + 1
                            SD2 = SIME + 1
                            SD3 = SIME + 1
                            A_main.ATASUU(SIME) += 1
                            If A_main.HONSUU(SIME) <= A_main.ATASUU(SIME) Then
                                A_main.KAK_P1(SIME) = 0
                                A_main.KAK_P2(SIME) = 0
                                A_main.KAK_P3(SIME) = 0
                                A_main.KAK_P4(SIME) = 0
                                A_main.KAK_P5(SIME) = 0
                                A_main.KAK_P6(SIME) = 0
                            End If
                            HitCHK = True
                            Exit For
                        End If
                End Select
            Next
        End If

        If HitCHK = False Then '全部ハズレた時
            '元の台にまだ本数があれば全て終わったらだめ
            If A_main.KAK_OUT2 >= A_main.KAK_OUT1 Then
                For i = A_main.Drm_suu - 1 To 0 Step -1
                    If A_main.HONSUU(i) > A_main.ATASUU(i) Then
                        A_main.ATASUU(i) += 1 '当たったら足す
                        If A_main.HONSUU(i) <= A_main.ATASUU(i) Then
                            A_main.KAK_P1(i) = 0
                            A_main.KAK_P2(i) = 0
                            A_main.KAK_P3(i) = 0
                            A_main.KAK_P4(i) = 0
                        End If
                        SD1 = i + 1
                        SD2 = i + 1
                        SD3 = i + 1
                        HitCHK = True
                        Exit For
                    End If
                Next
                ' A downward loop that ends without Exit For leaves i at -1, which means no drum
                ' has prizes left; the form closes and FcEnd is set.
                If i < 0 Then
                    HOFG = MsgBox("残り本数がなくなりました。処理を終了します。", MsgBoxStyle.Information, "終了")
                    Me.Close()
                    FcEnd = True
                    Exit Sub
                End If
            End If
            ' A real miss: with NiniAtari 98 the preset NiniDrm1 to NiniDrm3 reels are shown, the
            ' miss count grows, and SDnum 99 marks that no drum won.
            If HitCHK = False Then
                If NiniAtari = 98 Then
                    SD1 = NiniDrm1
                    SD2 = NiniDrm2
                    SD3 = NiniDrm3
                End If
                A_main.KAK_OUT2 += 1
                SDnum = 99
            End If
        End If
        ' SDnum is the 1-based winning drum, which 確率変更計算 and 確率調整_R2 read afterwards.
        If HitCHK Then SDnum = SD1
    End Sub
    ''' <summary>
    ''' Uses the same table choice as 確率調整, without the chosen-drum case and with no check for
    ''' NiniAtari 98 or 99, and the same running-total pick; it only sets the reels and SDnum and
    ''' leaves ATASUU and KAK_OUT2 for 確率調整_R2 to count.
    ''' </summary>
    Private Sub 確率調整_R1()
        Dim rand As Single
        Dim TOTAL As Single
        Dim i As Integer
        Dim TOKI As Long
        TOKI = 3600 * DateAndTime.Hour(Now()) + 60 * DateAndTime.Minute(Now()) + DateAndTime.Second(Now())
        Dim TMFG1, EMFG1, EMFG2, TMFG2, HOFG As Long
        Dim KakType As Integer = 0 '確率の計算分岐のタイミング
        If A_main.KaKuse1 = True Then KakType = 1 '条件の無し
        If A_main.SpKakType = 1 And A_main.KaKuse2 = True Then '時間指定
            EMFG1 = 3600 * DateAndTime.Hour(A_main.STime1) + 60 * DateAndTime.Minute(A_main.STime1) + DateAndTime.Second(A_main.STime1)
            TMFG1 = 3600 * DateAndTime.Hour(A_main.ETime1) + 60 * DateAndTime.Minute(A_main.ETime1) + DateAndTime.Second(A_main.ETime1)
            If EMFG1 <= TOKI And TOKI <= TMFG1 Then
                KakType = 2
            End If
        End If
        If A_main.SpKakType = 1 And A_main.KaKuse3 = True Then '時間指定
            EMFG2 = 3600 * DateAndTime.Hour(A_main.STime2) + 60 * DateAndTime.Minute(A_main.STime2) + DateAndTime.Second(A_main.STime2)
            TMFG2 = 3600 * DateAndTime.Hour(A_main.ETime2) + 60 * DateAndTime.Minute(A_main.ETime2) + DateAndTime.Second(A_main.ETime2)
            If EMFG2 <= TOKI And TOKI <= TMFG2 Then
                KakType = 3
            End If
        End If
        If A_main.SpKakType = 2 And A_main.KaKuse4 = True Then '本数指定
            If A_main.STHon1 <= TyuNum And TyuNum <= A_main.ETHon1 Then
                KakType = 4
            End If
        End If
        If A_main.SpKakType = 2 And A_main.KaKuse5 = True Then '本数指定
            If A_main.STHon2 <= TyuNum And TyuNum <= A_main.ETHon2 Then
                KakType = 5
            End If
        End If

        Dim HitCHK As Boolean
        Randomize()
        rand = Rnd()

        For i = 0 To A_main.Drm_suu - 1
            Select Case KakType
                Case 0
                    TOTAL += A_main.KAK_P1(i)
                    If rand < TOTAL Then
                        SD1 = i + 1
                        SD2 = i + 1
                        SD3 = i + 1
                        '動作重視処理　抽選処理が中途で弾かれることなく確実にドラムデータの抽出を行う
                        SX1 = SD1
                        SX2 = SD2
                        SX3 = SD3
                        HitCHK = True
                        Exit For
                    End If
                Case 1
                    TOTAL += A_main.KAK_P2(i)
                    If rand < TOTAL Then
                        SD1 = i + 1
                        SD2 = i + 1
                        SD3 = i + 1
                        HitCHK = True
                        Exit For
                    End If
                Case 2
                    TOTAL += A_main.KAK_P3(i)
                    If rand < TOTAL Then
                        SD1 = i + 1
                        SD2 = i + 1
                        SD3 = i + 1
                        HitCHK = True
                        Exit For
                    End If
                Case 3
                    TOTAL += A_main.KAK_P4(i)
                    If rand < TOTAL Then
                        SD1 = i + 1
                        SD2 = i + 1
                        SD3 = i + 1
                        HitCHK = True
                        Exit For
                    End If
                Case 4
                    TOTAL += A_main.KAK_P5(i)
                    If rand < TOTAL Then
                        SD1 = i + 1
                        SD2 = i + 1
                        SD3 = i + 1
                        HitCHK = True
                        Exit For
                    End If
                Case 5
                    TOTAL += A_main.KAK_P6(i)
                    If rand < TOTAL Then
                        SD1 = i + 1
                        SD2 = i + 1
                        SD3 = i + 1
                        ' Table P6 is the only one whose limit is checked at pick time here;
                        ' 確率調整_R2 checks the other limits when it counts the prize.
                        If A_main.ATA_P6(i) <= A_main.ATASUU(i) Then
                            A_main.KAK_P6(i) = 0
                        End If
                        HitCHK = True
                        Exit For
                    End If
            End Select
        Next

        If HitCHK = False Then
            'ベース確率の残り本数が元の機種より多い時、テンゲーム続けるとまだ残ってる状態
            '各台の残り本数が残りの際は元の台にまだ本数があれば必ずストップさせて出さなければならない。
            If A_main.KAK_OUT2 >= A_main.KAK_OUT1 Then
                ' Uses the same forced win on the highest drum with prizes left as 確率調整, but here
                ' the drum is only chosen, not counted.
                For i = A_main.Drm_suu - 1 To 0 Step -1
                    If A_main.HONSUU(i) > A_main.ATASUU(i) Then
                        SD1 = i + 1
                        SD2 = i + 1
                        SD3 = i + 1
                        HitCHK = True
                        Exit For
                    End If
                Next
                If i < 0 Then
                    HOFG = MsgBox("残り本数がなくなりました。処理を終了します。", MsgBoxStyle.Information, "終了")
                    Me.Close()
                    FcEnd = True
                    Exit Sub
                End If
            End If
            If HitCHK = False Then
                ' A miss does not change KAK_OUT2 here; 確率調整_R2 adds it when SDnum is above 16.
                SDnum = 99
            End If
        End If
        If HitCHK Then SDnum = SD1
    End Sub
    ''' <summary>
    ''' Counts the pick held in SDnum: values up to 16 add one prize to that drum, clear its P1 to
    ''' P4 chances once it is full, and zero each special table whose ATA limit is reached; other
    ''' values, such as 99, count as one miss.
    ''' </summary>
    Private Sub 確率調整_R2()
        Dim SIME As Integer
        Dim HitCHK As Boolean = False
        If SDnum <= 16 Then
            SIME = SDnum - 1
            A_main.ATASUU(SIME) += 1
            If A_main.HONSUU(SIME) <= A_main.ATASUU(SIME) Then
                A_main.KAK_P1(SIME) = 0
                A_main.KAK_P2(SIME) = 0
                A_main.KAK_P3(SIME) = 0
                A_main.KAK_P4(SIME) = 0
            End If
            If A_main.ATA_P3(SIME) <= A_main.ATASUU(SIME) Then
                A_main.KAK_P3(SIME) = 0
            End If
            If A_main.ATA_P4(SIME) <= A_main.ATASUU(SIME) Then
                A_main.KAK_P4(SIME) = 0
            End If
            If A_main.ATA_P5(SIME) <= A_main.ATASUU(SIME) Then
                A_main.KAK_P5(SIME) = 0
            End If
            If A_main.ATA_P6(SIME) <= A_main.ATASUU(SIME) Then
                A_main.KAK_P6(SIME) = 0
            End If
            HitCHK = True
        End If

        If HitCHK = False Then A_main.KAK_OUT2 += 1
    End Sub

    ''' <summary>
    ''' Draws left (残本数) equal ZENSUU minus prizes and misses, and each drum's base chance is its
    ''' prizes left divided by draws left, so 3 prizes left in 20 draws give 0.15.
    ''' </summary>
    Private Sub 確率変更計算()
        Dim i As Integer
        Dim ATASUU As Long = 0
        For i = 0 To A_main.Drm_suu - 1
            ATASUU = ATASUU + A_main.ATASUU(i)
        Next
        A_main.残本数 = A_main.ZENSUU - (ATASUU + A_main.KAK_OUT2) ' まだ場所が不明
        For i = 0 To A_main.Drm_suu - 1
            ' When no draws are left, KAK_P1 keeps its previous values and no division by zero
            ' takes place.
            If A_main.残本数 >= 1 Then
                A_main.KAK_P1(i) = (A_main.HONSUU(i) - A_main.ATASUU(i)) / A_main.残本数
                ' While KaKuse1 is off, the first alternative table copies the base chance.
                If A_main.KaKuse1 = False Then A_main.KAK_P2(i) = A_main.KAK_P1(i)
            End If
            If A_main.KAK_P1(i) = 0 Then    'ドラムが上がっちゃった台の時、残りドラムのベース確率を上げる
                Dim 下げる率 As Single = A_main.KAK_P1(i)
                If SDnum - 1 = i Then
                    For j As Integer = 0 To A_main.Drm_suu - 1
                        If j <> i Then
                            A_main.KAK_P2(j) = A_main.KAK_P2(j) + A_main.KAK_P2(j) * 下げる率
                            A_main.KAK_P3(j) = A_main.KAK_P3(j) + A_main.KAK_P3(j) * 下げる率
                            A_main.KAK_P4(j) = A_main.KAK_P4(j) + A_main.KAK_P4(j) * 下げる率
                            A_main.KAK_P5(j) = A_main.KAK_P5(j) + A_main.KAK_P5(j) * 下げる率
                            A_main.KAK_P6(j) = A_main.KAK_P6(j) + A_main.KAK_P6(j) * 下げる率
                        End If
                    Next
                End If
                ' A drum whose base chance is zero is cleared from every alternative table, so no
                ' table can pick it.
                A_main.KAK_P2(i) = 0
                A_main.KAK_P3(i) = 0
                A_main.KAK_P4(i) = 0
                A_main.KAK_P5(i) = 0
                A_main.KAK_P6(i) = 0
            End If
        Next
        Dim P1T As Single
        Dim P2T As Single
        Dim P3T As Single
        Dim P4T As Single
        Dim P5T As Single
        Dim P6T As Single
        Dim ZANSUU As Long = 0
        For i = 0 To A_main.Drm_suu - 1
            P1T = P1T + A_main.KAK_P1(i)
            P2T = P2T + A_main.KAK_P2(i)
            P3T = P3T + A_main.KAK_P3(i)
            P4T = P4T + A_main.KAK_P4(i)
            P5T = P5T + A_main.KAK_P5(i)
            P6T = P6T + A_main.KAK_P6(i)
            ' ZANSUU counts prizes left across all drums, for the comparison with the draws left
            ' below.
            ZANSUU = ZANSUU + (A_main.HONSUU(i) - A_main.ATASUU(i))
        Next
        ' Each table's miss chance is 1 minus the sum of its drum chances; base chances that add
        ' up to 0.35 give KAK_OUT3 = 0.65.
        A_main.KAK_OUT3 = 1 - P1T
        A_main.KakDft1 = 1 - P2T
        A_main.KakDft2 = 1 - P3T
        A_main.KakDft3 = 1 - P4T
        A_main.KakDft4 = 1 - P5T
        A_main.KakDft5 = 1 - P6T
        ' A zero miss chance, or as many prizes left as draws, means every remaining draw must pay
        ' a prize. So all alternative tables are switched off and copied from the base table.
        If A_main.KAK_OUT3 = 0 Or (A_main.残本数 >= 1 And ZANSUU = A_main.残本数) Then
            A_main.KakDft1 = 0
            A_main.KaKuse1 = False
            '当選条件1が全部上がってしまったらランク通りの抽選となる。
            A_main.KakDft2 = 0
            A_main.KaKuse2 = False
            A_main.KakDft3 = 0
            A_main.KaKuse3 = False
            A_main.KakDft4 = 0
            A_main.KaKuse4 = False
            A_main.KakDft5 = 0
            A_main.KaKuse5 = False
            '四択の記憶
            For i = 0 To A_main.Drm_suu - 1
                A_main.KAK_P2(i) = A_main.KAK_P1(i)
                A_main.KAK_P3(i) = A_main.KAK_P1(i)
                A_main.KAK_P4(i) = A_main.KAK_P1(i)
                A_main.KAK_P5(i) = A_main.KAK_P1(i)
                A_main.KAK_P6(i) = A_main.KAK_P1(i)
            Next
            '全部の台がドラム上がっちゃった時
        End If
    End Sub
End Class
