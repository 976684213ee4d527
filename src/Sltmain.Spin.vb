' Animates three vertically scrolling reel images, DRMG(0) to DRMG(2), as a tick-driven state
' machine held in DrmActLevel. On each tick the code waits a fixed interval and measures each
' reel's distance to its target Top, Vdat(SDn), through DrmSabun. It then sets the per-tick step
' NTopAddn, moves and wraps the Top offsets, and pumps UI messages so the stop flags can change.
' DrmMovAct spins all reels up, then brakes reels 1, 2 and 3 in turn. When reels 1 and 2 match
' below ReachCut, it hands reel 3 to a DRM_RCHSTP routine, which reuses DrmActLevel from 19 and
' times the reach from 開始2. DRM_Stop then judges the outcome, shows results, writes logs and
' clears the shared flags for the next round.
Imports System.Runtime.InteropServices.Marshal
Imports System.Management
Imports Microsoft
Partial Public Class Sltmain
    Inherits System.Windows.Forms.Form

#Region " Windows ƒtƒHپ[ƒ€ ƒfƒUƒCƒi‚Ő‚ق‚é‚²ژإ "

    '----------------------------------------------------------------------------
    Private Sub DrmMovAct()

        ' Runs the whole spin until DrmActLevel reaches 36, or leaves early at level 26 on a
        ' reach. The loop also ends as soon as FcEnd becomes True, leaving the reels wherever they
        ' are.
        Call SndGO(0)
        Call Waku_GO(0)
        ' Level 1 accelerates reel 1 only. NextDrmMovCnt counts ticks so that reels 2 and 3 start
        ' one 動作間隔 apart.
        DrmActLevel = 1
        NextDrmMovCnt = 0
        ' This loop runs on the UI thread. The Application.DoEvents call at the bottom of each
        ' pass is what lets FcEnd, DRMSTP and the other flags change while it runs.
        Do While FcEnd = False
            ' VB keeps these locals alive across iterations. sbn1 to sbn3 are reassigned at the
            ' top of every pass, so only the current tick's values are ever read.
            Dim sbn1, sbn2, sbn3, S As Long
            ' Paces one animation tick. The returned value is not used.
            S = TMwaitMM(回転間隔1)
            ' Distances are taken before this tick's move, so every level test below reacts to the
            ' position drawn on the previous tick. The third DrmSabun argument follows the scroll
            ' direction.
            If DrmForw = 0 Then

                sbn1 = DrmSabun(NTop1, SD1, 0)
                sbn2 = DrmSabun(NTop2, SD2, 0)
                sbn3 = DrmSabun(NTop3, SD3, 0)

            Else
                sbn1 = DrmSabun(NTop1, SD1, 1)
                sbn2 = DrmSabun(NTop2, SD2, 1)
                sbn3 = DrmSabun(NTop3, SD3, 1)
            End If
            NextDrmMovCnt = NextDrmMovCnt + 1

            Select Case DrmActLevel

                Case 1
                    ' The speed grows by TopINC per tick only while it is below TopSpeed1, so it
                    ' stops growing on the first tick it reaches or passes that value.
                    If NTopAdd1 < TopSpeed1 Then NTopAdd1 = NTopAdd1 + TopINC

                    ' Example with 動作間隔 = 10: the count hits 10 on tick 10, so reel 2 first
                    ' accelerates on tick 11. The count hits 20 on tick 20, so reel 3 first
                    ' accelerates on tick 21.
                    If NextDrmMovCnt >= 動作間隔 Then DrmActLevel = 2

                Case 2
                    If NTopAdd1 < TopSpeed1 Then NTopAdd1 = NTopAdd1 + TopINC
                    If NTopAdd2 < TopSpeed2 Then NTopAdd2 = NTopAdd2 + TopINC
                    If NextDrmMovCnt >= 2 * 動作間隔 Then DrmActLevel = 3

'高速になった
                Case 3
                    If NTopAdd1 < TopSpeed1 Then NTopAdd1 = NTopAdd1 + TopINC
                    If NTopAdd2 < TopSpeed2 Then NTopAdd2 = NTopAdd2 + TopINC
                    If NTopAdd3 < TopSpeed3 Then NTopAdd3 = NTopAdd3 + TopINC

                    ' Full speed is judged by reel 3 alone. The stop label is shown only if no
                    ' stop is already pending and the label is not already ストップ文字.
                    If NTopAdd3 >= TopSpeed3 Then
                        DrmActLevel = 4
                        If DRMSTP = False Then
                            If BotNow <> ストップ文字 Then BOTHYO("ストップ")
                        End If

                    End If
                    ' The counter is cleared on every level-3 tick. Only levels 1 and 2 read it.
                    NextDrmMovCnt = 0

                Case 4
                    停止 = timeGetTime()
                    経過 = (CDbl(停止) - CDbl(開始)) / 1000
                    ' 経過 is (停止 - 開始) / 1000, i.e. seconds from the millisecond timeGetTime
                    ' counter. Level 4 spins at full speed until a stop request arrives or 停止時間
                    ' seconds pass. The timeout sets DRMSTP itself, so later code sees the same
                    ' state as after a manual stop.
                    If DRMSTP = True Then
                        DrmActLevel = 5
                        If BotNow = ストップ文字 Then BOTHYO("減速")
                    End If
                    If 経過 > 停止時間 Then
                        DRMSTP = True
                        DrmActLevel = 5
                        If BotNow = ストップ文字 Then BOTHYO("減速")
                    End If

                Case 5
                    ' Level 5 waits until reel 1's Top is within TopSpeed1 pixels of Vdat(SD1) and
                    ' |NTop1| exceeds Vdat(SD1). Only then does level 6 start watching the
                    ' distance.
                    If Math.Abs(NTop1 - Vdat(SD1)) <= TopSpeed1 And Math.Abs(NTop1) > Vdat(SD1) Then
                        DrmActLevel = 6
                    End If
'減速
                Case 6
                    ' Braking starts only when the distance lies strictly between HeSig and
                    ' 2*HeSig, and each later level halves the step again as the distance halves.
                    ' Example with TopSpeed1 = 64 and HeSig = 400: step 32 at distance 500, 16
                    ' below 400, 8 below 200, 4 below 100, then 3 below 50, because the under-80
                    ' check overrides the /32 step.
                    If HeSig < sbn1 And sbn1 < 2 * HeSig Then
                        NTopAdd1 = TopSpeed1 / 2
                        DrmActLevel = 7
                    End If

                Case 7
                    ' Each of levels 7 to 10 jumps straight to level 12 with a 3-pixel step once
                    ' the distance is already under 80, skipping the remaining halvings.
                    If sbn1 < HeSig Then
                        NTopAdd1 = TopSpeed1 / 4
                        DrmActLevel = 8
                        If sbn1 < 80 Then
                            NTopAdd1 = 3
                            DrmActLevel = 12
                        End If
                    End If

                Case 8
                    If sbn1 < HeSig / 2 Then
                        NTopAdd1 = TopSpeed1 / 8
                        DrmActLevel = 9
                        If sbn1 < 80 Then
                            NTopAdd1 = 3
                            DrmActLevel = 12
                        End If
                    End If

                Case 9
                    If sbn1 < HeSig / 4 Then
                        NTopAdd1 = TopSpeed1 / 16
                        DrmActLevel = 10
                        If sbn1 < 80 Then
                            NTopAdd1 = 3
                            DrmActLevel = 12
                        End If
                    End If

                Case 10
                    If sbn1 < HeSig / 8 Then
                        NTopAdd1 = TopSpeed1 / 32
                        DrmActLevel = 11
                        If sbn1 < 80 Then
                            NTopAdd1 = 3
                            DrmActLevel = 12
                        End If
                    End If

                ' Level 11 waits for the 80 threshold that level 10 had not yet passed.
                Case 11
                    If sbn1 < 80 Then
                        NTopAdd1 = 3
                        DrmActLevel = 12
                    End If

                ' Levels 12 to 14 creep at 3, 2 and then 1 pixel per tick below distances 80, 30
                ' and 10. The final 1-pixel step lets the Top land exactly on Vdat(SD1), which
                ' level 14 tests with equality.
                Case 12
                    If sbn1 < 30 Then
                        NTopAdd1 = 2
                        DrmActLevel = 13
                    End If
                Case 13
                    If sbn1 < 10 Then
                        NTopAdd1 = 1
                        DrmActLevel = 14
                    End If

                Case 14
                    If NTop1 = Vdat(SD1) Then
                        ' With StopHow = 1, reel 2 waits in level 15 for its own stop request or
                        ' timeout. Any other value brakes reel 2 straight away at level 16.
                        If StopHow = 1 Then
                            開始BT2 = timeGetTime()
                            DrmActLevel = 15
                        Else
                            DrmActLevel = 16
                        End If
                        NTopAdd1 = 0
                        ' Level 14 is left on the same tick the reel settles, so this sound call
                        ' is made once per stop.
                        Call SndGO(1)
                    End If
                Case 15
                    ' Same wait as level 4, applied to the second reel, measured from 開始BT2 (set
                    ' in level 14) and ended by DRMSTP2.
                    If BotNow <> ストップ文字 Then BOTHYO("ストップ")
                    停止 = timeGetTime()
                    経過BT2 = (CDbl(停止) - CDbl(開始BT2)) / 1000

                    If DRMSTP2 = True Then DrmActLevel = 16
                    If 経過BT2 > 停止時間 Then
                        DRMSTP2 = True
                        DrmActLevel = 16
                    End If
                Case 16
                    ' Levels 16 to 24 brake reel 2 exactly as levels 6 to 14 brake reel 1, using
                    ' sbn2, TopSpeed2 and NTopAdd2.
                    If BotNow = ストップ文字 Then BOTHYO("減速")

                    If HeSig < sbn2 And sbn2 < 2 * HeSig Then
                        NTopAdd2 = TopSpeed2 / 2
                        DrmActLevel = 17
                    End If

                Case 17
                    If sbn2 < HeSig Then
                        NTopAdd2 = TopSpeed2 / 4
                        DrmActLevel = 18
                        If sbn2 < 80 Then
                            NTopAdd2 = 3
                            DrmActLevel = 22
                        End If
                    End If

                Case 18
                    If sbn2 < HeSig / 2 Then
                        NTopAdd2 = TopSpeed2 / 8
                        DrmActLevel = 19
                        If sbn2 < 80 Then
                            NTopAdd2 = 3
                            DrmActLevel = 22
                        End If
                    End If

                Case 19
                    If sbn2 < HeSig / 4 Then
                        NTopAdd2 = TopSpeed2 / 16
                        DrmActLevel = 20
                        If sbn2 < 80 Then
                            NTopAdd2 = 3
                            DrmActLevel = 22
                        End If
                    End If

                Case 20
                    If sbn2 < HeSig / 8 Then
                        NTopAdd2 = TopSpeed2 / 32
                        DrmActLevel = 21
                        If sbn2 < 80 Then
                            NTopAdd2 = 3
                            DrmActLevel = 22
                        End If
                    End If

                Case 21
                    If sbn2 < 80 Then
                        NTopAdd2 = 3
                        DrmActLevel = 22
                    End If

                Case 22
                    If sbn2 < 30 Then
                        NTopAdd2 = 2
                        DrmActLevel = 23
                    End If
                Case 23
                    If sbn2 < 10 Then
                        NTopAdd2 = 1
                        DrmActLevel = 24
                    End If

                Case 24
                    ' NTopAdd2 is zeroed before the reach test, so reel 2 stays put whichever
                    ' branch follows.
                    If NTop2 = Vdat(SD2) Then
                        NTopAdd2 = 0
                        If StopHow = 1 Then
                            開始BT3 = timeGetTime()
                            DrmActLevel = 25
                        Else
                            DrmActLevel = 26
                        End If
                        ' A reach means reels 1 and 2 show the same symbol and SD1 is below
                        ' ReachCut; it calls SndGO(2) and Waku_GO(1) instead of plain SndGO(1).
                        ' Example with ReachCut = 8: SD1 = SD2 = 3 is a reach, but SD1 = SD2 = 9
                        ' is not.
                        If SD1 = SD2 Then
                            If SD1 < ReachCut Then
                                Call SndGO(2)
                                Call Waku_GO(1)
                            Else
                                Call SndGO(1)
                            End If
                        Else
                            Call SndGO(1)
                        End If
                    End If

                Case 25
                    ' Third-reel wait, working like level 15 but on 開始BT3 and DRMSTP3.
                    If BotNow <> ストップ文字 Then BOTHYO("ストップ")
                    停止 = timeGetTime()
                    経過BT3 = (CDbl(停止) - CDbl(開始BT3)) / 1000

                    If DRMSTP3 = True Then DrmActLevel = 26
                    If 経過BT3 > 停止時間 Then
                        DRMSTP3 = True
                        DrmActLevel = 26
                    End If
                ' DrmActLevel is set to 27 before the reach test, so a round without a reach goes
                ' on to brake reel 3 on the next tick.
                Case 26
                    If BotNow = ストップ文字 Then BOTHYO("減速")
                    DrmActLevel = 27
                    ' On a reach the loop exits with reel 3 still moving at its current NTopAdd3.
                    ' REACH_STP and 開始2 carry the state to the DRM_RCHSTP routines, whose level 19
                    ' measures リーチ時間 from 開始2.
                    If SD1 = SD2 Then
                        If SD1 < ReachCut Then
                            REACH_STP = True
                            開始2 = timeGetTime()
                            Exit Do
                        End If
                    End If

                Case 27
                    ' Levels 27 to 35 brake reel 3 with the same halving and 80/30/10 creep stages
                    ' used for reels 1 and 2. Level 35 zeroes the step on the exact target, and
                    ' level 36 ends the loop.
                    If HeSig < sbn3 And sbn3 < 2 * HeSig Then
                        NTopAdd3 = TopSpeed3 / 2
                        DrmActLevel = 28
                    End If

                Case 28
                    If sbn3 < HeSig Then
                        NTopAdd3 = TopSpeed3 / 4
                        DrmActLevel = 29
                        If sbn3 < 80 Then
                            NTopAdd3 = 3
                            DrmActLevel = 33
                        End If
                    End If

                Case 29
                    If sbn3 < HeSig / 2 Then
                        NTopAdd3 = TopSpeed3 / 8
                        DrmActLevel = 30
                        If sbn3 < 80 Then
                            NTopAdd3 = 3
                            DrmActLevel = 33
                        End If
                    End If

                Case 30
                    If sbn3 < HeSig / 4 Then
                        NTopAdd3 = TopSpeed3 / 16
                        DrmActLevel = 31
                        If sbn3 < 80 Then
                            NTopAdd3 = 3
                            DrmActLevel = 33
                        End If
                    End If

                Case 31
                    If sbn3 < HeSig / 8 Then
                        NTopAdd3 = TopSpeed3 / 32
                        DrmActLevel = 32
                        If sbn3 < 80 Then
                            NTopAdd3 = 3
                            DrmActLevel = 33
                        End If
                    End If

                Case 32
                    If sbn3 < 80 Then
                        NTopAdd3 = 3
                        DrmActLevel = 33
                    End If

                Case 33
                    If sbn3 < 30 Then
                        NTopAdd3 = 2
                        DrmActLevel = 34
                    End If
                Case 34
                    If sbn3 < 10 Then
                        NTopAdd3 = 1
                        DrmActLevel = 35
                    End If

                Case 35
                    If NTop3 = Vdat(SD3) Then
                        DrmActLevel = 36
                        NTopAdd3 = 0
                    End If
            End Select

            ' With DrmForw = 0, Top decreases and wraps by adding HeGK once it passes -HeGK.
            ' Otherwise Top increases and wraps by subtracting HeGK once it turns positive, which
            ' keeps each Top near the range -HeGK to 0. Example with HeGK = 1000: -995 minus a
            ' step of 10 gives -1005, which wraps to -5.
            If DrmForw = 0 Then

                NTop1 = NTop1 - NTopAdd1
                If NTop1 < -HeGK Then NTop1 = NTop1 + HeGK
                NTop2 = NTop2 - NTopAdd2
                If NTop2 < -HeGK Then NTop2 = NTop2 + HeGK
                NTop3 = NTop3 - NTopAdd3
                If NTop3 < -HeGK Then NTop3 = NTop3 + HeGK

            Else
                NTop1 = NTop1 + NTopAdd1
                If NTop1 > 0 Then NTop1 = NTop1 - HeGK
                NTop2 = NTop2 + NTopAdd2
                If NTop2 > 0 Then NTop2 = NTop2 - HeGK
                NTop3 = NTop3 + NTopAdd3
                If NTop3 > 0 Then NTop3 = NTop3 - HeGK
            End If

            ' All three reels are redrawn on every tick, including those whose step is 0.
            DRMG(0).Top = NTop1
            DRMG(1).Top = NTop2
            DRMG(2).Top = NTop3


            ' Pending clicks and timer events are handled before the exit test, so the final
            ' position has already been drawn when the loop ends.
            Application.DoEvents()
            If DrmActLevel = 36 Then Exit Do
        Loop
    End Sub
    '----------------------------------------------------------------------------
    Private Sub DRM_RCHSTP1()
        ' Drives reel 3 alone, reusing DrmActLevel values 19 to 27 with meanings of their own.
        ' Reels 1 and 2 are not touched, and reel 3 keeps its current step until level 20 starts
        ' braking.
        DrmActLevel = 19
        Do While FcEnd = False
            Dim sbn3 As Long
            Dim S As Long
            ' Ticks use 回転間隔3 rather than 回転間隔1, so this phase runs at its own pace.
            S = TMwaitMM(回転間隔3)
            If DrmForw = 0 Then

                sbn3 = DrmSabun(NTop3, SD3, 0)
            Else
                sbn3 = DrmSabun(NTop3, SD3, 1)
            End If

            Select Case DrmActLevel
                Case 19
                    停止2 = timeGetTime()
                    経過2 = (CDbl(停止2) - CDbl(開始2)) / 1000
                    ' Reel 3 keeps its speed until リーチ時間 seconds have passed since 開始2, or until
                    ' DRMSTP3 is set, whichever comes first.
                    If 経過2 >= リーチ時間 Then DrmActLevel = 20

                    If DRMSTP3 = True Then DrmActLevel = 20

                Case 20
                    ' Braking starts only inside the window from 2*HeSig to 4*HeSig and drops
                    ' straight to a quarter of TopSpeed3. After that the step becomes a sixth
                    ' below 2*HeSig, then 4, 3, 2 and 1 pixels below HeSig, 150, 80 and 30.
                    If 2 * HeSig < sbn3 And sbn3 < 4 * HeSig Then
                        DrmActLevel = 21
                        NTopAdd3 = TopSpeed3 / 4
                    End If

                Case 21
                    If sbn3 < 2 * HeSig Then
                        NTopAdd3 = TopSpeed3 / 6
                        DrmActLevel = 22
                        If sbn3 < HeSig Then
                            NTopAdd3 = 4
                            DrmActLevel = 23
                        End If
                    End If

                ' The nested tests let one tick skip several stages when the distance is already
                ' small. For example, a distance of 70 at level 22 sets the step to 2 and the
                ' level to 25 at once.
                Case 22
                    If sbn3 < HeSig Then
                        NTopAdd3 = 4
                        DrmActLevel = 23
                        If sbn3 < 150 Then
                            NTopAdd3 = 3
                            DrmActLevel = 24
                            If sbn3 < 80 Then
                                NTopAdd3 = 2
                                DrmActLevel = 25
                            End If
                        End If
                    End If

                Case 23
                    If sbn3 < 150 Then
                        NTopAdd3 = 3
                        DrmActLevel = 24
                        If sbn3 < 80 Then
                            NTopAdd3 = 2
                            DrmActLevel = 25
                        End If
                    End If

                Case 24
                    If sbn3 < 80 Then
                        NTopAdd3 = 2
                        DrmActLevel = 25
                    End If
                Case 25
                    If sbn3 < 30 Then
                        NTopAdd3 = 1
                        DrmActLevel = 26
                    End If

                Case 26
                    ' Only an exact match ends braking, so the 1-pixel stage must begin before the
                    ' target. The step is then zeroed and the loop exits at level 27.
                    If NTop3 = Vdat(SD3) Then
                        DrmActLevel = 27
                        NTopAdd3 = 0
                    End If

            End Select

            ' Only reel 3 is moved and redrawn here, using the same wrap rule as DrmMovAct.
            If DrmForw = 0 Then
                NTop3 = NTop3 - NTopAdd3
                If NTop3 < -HeGK Then NTop3 = NTop3 + HeGK
            Else
                NTop3 = NTop3 + NTopAdd3
                If NTop3 > 0 Then NTop3 = NTop3 - HeGK
            End If

            DRMG(2).Top = NTop3
            Application.DoEvents()
            If DrmActLevel = 27 Then Exit Do
        Loop
    End Sub

    Private Sub DRM_Stop()
        Dim S As Long
        ' Nothing is evaluated or reset when FcEnd is already set.
        If FcEnd = True Then Exit Sub
        ' RndRelWrite_MAIN and UsrRndWrite run only for single plays, where MltGoSuu is 1 or less.
        If MltGoSuu <= 1 Then
            RndRelWrite_MAIN()
            UsrRndWrite()
        End If
        BOTHYO("停止")
        ' All three reels on the same symbol is a win. WIN_NO takes that symbol number; symbol 1
        ' gets SndGO(5) and any other symbol gets SndGO(4).
        If SD1 = SD2 And SD2 = SD3 Then
            WIN_NO = SD1
            Call Waku_GO(2)
            If SD1 = 1 Then
                Call SndGO(5)
            Else
                Call SndGO(4)
            End If

            ' With StpFrsh set, the display holds until TMR_BK3.Enabled becomes False, while
            ' DoEvents keeps the form and timers running; 開始9 records when the hold began.
            ' Otherwise the code simply waits アタリ静止時間 seconds.
            If StpFrsh = True Then
                開始9 = timeGetTime()

                TMR_BK3.Enabled = True
                Do
                    Application.DoEvents()
                    If TMR_BK3.Enabled = False Then Exit Do

                Loop

            Else
                S = TMwaitMM(1000 * アタリ静止時間)
            End If
            ' Waku_STP follows the hold, then a 100 ms pause comes before the optional modal
            ' SltHyo dialog, which opens with WIN_NO already set.
            Waku_STP()
            S = TMwaitMM(100)

            If アタリ表示 = True Then
                SltHyo.ShowDialog()

            End If

        Else
            ' Losing round: SndGO(3), then Waku_STP, then a hold of ハズレ静止時間 seconds.
            Call SndGO(3)

            Waku_STP()

            S = TMwaitMM(1000 * ハズレ静止時間)
            If ハズレ表示 = True Then
                ' WIN_NO becomes 17 after a reach and 18 otherwise. It is set before the optional
                ' dialog and again after it, so the value holds whether or not the dialog is
                ' shown.
                If REACH_STP = True Then
                    WIN_NO = 17
                Else ' reach_STPがFALSE
                    WIN_NO = 18
                End If
                SltHyo.ShowDialog()


            End If

            If REACH_STP = True Then
                WIN_NO = 17
            Else ' reach_STPがFALSE
                WIN_NO = 18
            End If
        End If

        ' The multi-play result dialog appears only when MltGoSuu is 2 or more, MltUse is 2 and
        ' MltResHYo is 1.
        If MltGoSuu >= 2 And MltUse = 2 Then
            If MltResHYo = 1 Then
                SltHyo_mlt.ShowDialog()
            End If
        End If

        If LogUse = True Then
            ' LogFileWrite_Mlt is used only when both MltGoSuu and MltUse are above 1; every other
            ' case uses LogFileWrite.
            If MltGoSuu <= 1 Or MltUse <= 1 Then
                LogFileWrite()
            Else
                LogFileWrite_Mlt()
            End If
        End If

        If OutOpx = True Then
            OutDatWrite()
        End If

        If BackMiHyo = False Then
            BOT1.Visible = False
        End If
        ' Per-round state is cleared so the next start has no pending stop requests, no reach and
        ' a single play (MltGoSuu = 1). DrmActLevel is left as it is, because DrmMovAct sets it
        ' back to 1.
        NiniAtari = 0
        LBCTS.Text = "[*]"
        DRMACT = False
        DRMSTP = False
        REACH_STP = False
        DRMSTP2 = False
        DRMSTP3 = False
        MltGoSuu = 1
        WaitCnt = 0

        ' WaitTmr and OutTmr are started only when their features are enabled, while OutReady is
        ' cleared in every case.
        If TkGamUse = True Then
            WaitTmr.Enabled = True
        End If


        If OutOpx = True Then
            OutTmr.Enabled = True
        End If
        OutReady = False


        ' StartLockReady is cleared and the button label returns to スタート. BOT1's final visibility
        ' comes from BackBtHyo, whatever the earlier BackMiHyo test set.
        StartLockReady = False
        BOTHYO("スタート")

        If BackBtHyo = False Then
            BOT1.Visible = False
        Else
            BOT1.Visible = True
        End If
    End Sub

    '----------------------------------------------------------------------------
    Private Sub DRM_RCHSTP2()
        ' A reach routine that ignores DRMSTP3: level 19 waits only for リーチ時間. Reel 3 then brakes,
        ' lands on Vdat(SD3), runs past it and comes back.
        DrmActLevel = 19
        Do While FcEnd = False
            Dim sbn3, S As Long
            Dim Cnt As Long
            S = TMwaitMM(回転間隔3)
            If DrmForw = 0 Then

                sbn3 = DrmSabun(NTop3, SD3, 0)
            Else
                sbn3 = DrmSabun(NTop3, SD3, 1)
            End If

            Select Case DrmActLevel
                Case 19
                    停止2 = timeGetTime()
                    経過2 = (CDbl(停止2) - CDbl(開始2)) / 1000
                    If 経過2 >= リーチ時間 Then DrmActLevel = 20

                Case 20
                    If 2 * HeSig < sbn3 And sbn3 < 4 * HeSig Then
                        DrmActLevel = 21
                        ' The step becomes a half, quarter and eighth of TopSpeed3 as the distance
                        ' falls below 4*HeSig, 2*HeSig and HeSig. It then drops to 3, 2 and 1
                        ' pixels below 150, 80 and 20.
                        NTopAdd3 = TopSpeed3 / 2
                    End If

                Case 21
                    If sbn3 < 2 * HeSig Then
                        NTopAdd3 = TopSpeed3 / 4
                        DrmActLevel = 22
                        If sbn3 < HeSig Then
                            NTopAdd3 = TopSpeed3 / 8
                            DrmActLevel = 23
                        End If
                    End If

                Case 22
                    If sbn3 < HeSig Then
                        NTopAdd3 = TopSpeed3 / 8
                        DrmActLevel = 23
                        If sbn3 < 150 Then
                            NTopAdd3 = 3
                            DrmActLevel = 24
                            If sbn3 < 80 Then
                                NTopAdd3 = 2
                                DrmActLevel = 25
                            End If
                        End If
                    End If

                Case 23
                    If sbn3 < 150 Then
                        NTopAdd3 = 3
                        DrmActLevel = 24
                        If sbn3 < 80 Then
                            NTopAdd3 = 2
                            DrmActLevel = 25
                        End If
                    End If

                Case 24
                    If sbn3 < 80 Then
                        NTopAdd3 = 2
                        DrmActLevel = 25
                    End If
                Case 25
                    If sbn3 < 20 Then
                        NTopAdd3 = 1
                        DrmActLevel = 26
                    End If

                Case 26
                    ' The step is left at 1 here, so after the 200 ms pause the reel keeps moving
                    ' one pixel per tick past the symbol.
                    If NTop3 = Vdat(SD3) Then
                        DrmActLevel = 27
                        S = TMwaitMM(200)
                    End If

                Case 27

                    ' Cnt is declared inside the loop without an initializer, so VB keeps its
                    ' value across passes and it counts level-27 ticks from 0. After DRM_H/3 ticks
                    ' (e.g. 40 for DRM_H = 120), the reel is about that many pixels past the
                    ' target, and a step of -1 starts running it back.
                    Cnt = Cnt + 1
                    If Cnt >= DRM_H / 3 Then

                        NTopAdd3 = -1
                        DrmActLevel = 28
                    End If


                Case 28
                    ' Level 28 walks back one pixel per tick until Top equals Vdat(SD3) again. It
                    ' then zeroes the step, and the loop ends at level 29.
                    If NTop3 = Vdat(SD3) Then
                        NTopAdd3 = 0
                        DrmActLevel = 29
                    End If

            End Select
            ' CmdLV shows the current level and reel 3's Top on every tick.
            CmdLV.Text = DrmActLevel & Str(NTop3)

            ' A negative step reverses the movement, so the wrap test must follow the actual
            ' direction. The usual edge is checked only when NTopAdd3 >= 0, and the opposite edge
            ' when the step is negative.
            If DrmForw = 0 Then
                NTop3 = NTop3 - NTopAdd3
                If NTop3 < -HeGK And NTopAdd3 >= 0 Then NTop3 = NTop3 + HeGK
                If NTop3 > 0 And NTopAdd3 < 0 Then NTop3 = NTop3 - HeGK
            Else
                NTop3 = NTop3 + NTopAdd3
                If NTop3 > 0 And NTopAdd3 >= 0 Then NTop3 = NTop3 - HeGK
                If NTop3 < -HeGK And NTopAdd3 < 0 Then NTop3 = NTop3 + HeGK
            End If

            DRMG(2).Top = NTop3
            Application.DoEvents()
            If DrmActLevel = 29 Then Exit Do
        Loop
    End Sub
    '----------------------------------------------------------------------------
    Private Sub DRM_RCHSTP2A()
        ' A reach routine with two stops: reel 3 first brakes onto reel 2's symbol SDx and pauses.
        ' It then creeps on to its real target SD3.
        DrmActLevel = 19
        Dim S As Long
        Dim SDx As Integer
        SDx = SD2
        ' SDx falls back to symbol 1 when SD2 is above Drm_suu, so the first target index never
        ' exceeds Drm_suu.
        If SDx > Drm_suu Then SDx = 1

        Do While FcEnd = False
            Dim sbn3 As Long
            S = TMwaitMM(回転間隔3)
            If DrmForw = 0 Then

                ' The distance is measured to SDx, so switching SDx at level 26 redirects every
                ' later stage to SD3 with no other change.
                sbn3 = DrmSabun(NTop3, SDx, 0)
            Else
                sbn3 = DrmSabun(NTop3, SDx, 1)
            End If

            Select Case DrmActLevel
                Case 19
                    停止2 = timeGetTime()
                    経過2 = (CDbl(停止2) - CDbl(開始2)) / 1000
                    If 経過2 >= リーチ時間 Then DrmActLevel = 20

                Case 20
                    If 2 * HeSig < sbn3 And sbn3 < 4 * HeSig Then
                        DrmActLevel = 21
                        NTopAdd3 = TopSpeed3 / 2
                    End If

                ' Below 150 at level 21, the eighth-speed stage is skipped and the reel goes
                ' straight to 3 pixels.
                Case 21
                    If sbn3 < 2 * HeSig Then
                        NTopAdd3 = TopSpeed3 / 4
                        DrmActLevel = 22
                        If sbn3 < 150 Then
                            NTopAdd3 = 3
                            DrmActLevel = 24
                        End If
                    End If

                Case 22
                    If sbn3 < HeSig Then
                        NTopAdd3 = TopSpeed3 / 8
                        DrmActLevel = 23
                        If sbn3 < 150 Then
                            NTopAdd3 = 3
                            DrmActLevel = 24
                        End If
                    End If

                Case 23
                    If sbn3 < 150 Then
                        NTopAdd3 = 3
                        DrmActLevel = 24
                    End If

                Case 24
                    If sbn3 < 80 Then
                        NTopAdd3 = 2
                        DrmActLevel = 25
                    End If
                Case 25
                    If sbn3 < 40 Then
                        NTopAdd3 = 1
                        DrmActLevel = 26
                    End If

                Case 26
                    ' After landing on SDx and pausing 200 ms, the target becomes SD3. The reel
                    ' moves on at 3 pixels per tick, dropping to 2 below 80 and to 1 below 20.
                    If NTop3 = Vdat(SDx) Then
                        DrmActLevel = 27
                        S = TMwaitMM(200)
                        SDx = SD3
                        NTopAdd3 = 3
                    End If

                Case 27

                    If sbn3 < 80 Then

                        NTopAdd3 = 2
                        DrmActLevel = 28
                    End If


                Case 28
                    If sbn3 < 20 Then
                        NTopAdd3 = 1
                        DrmActLevel = 29
                    End If

                Case 29
                    ' Only an exact match on Vdat(SD3) stops the reel, and level 30 then ends the
                    ' loop.
                    If NTop3 = Vdat(SD3) Then
                        NTopAdd3 = 0
                        DrmActLevel = 30
                    End If

            End Select

            If DrmForw = 0 Then
                NTop3 = NTop3 - NTopAdd3
                If NTop3 < -HeGK Then NTop3 = NTop3 + HeGK
            Else
                NTop3 = NTop3 + NTopAdd3
                If NTop3 > 0 Then NTop3 = NTop3 - HeGK
            End If

            DRMG(2).Top = NTop3
            Application.DoEvents()
            If DrmActLevel = 30 Then Exit Do
        Loop
    End Sub
    '----------------------------------------------------------------------------


#End Region

End Class
