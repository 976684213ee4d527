' Drives the reach-stage reel animations on this form by moving the reel images in DRMG, changing
' their Top offset on a timed loop and slowing through numbered DrmActLevel stages until the
' offset equals Vdat of the chosen symbol. Every routine runs the same tick: wait 回転間隔3 via
' TMwaitMM, get the gap from DrmSabun, maybe change stage and step, advance and wrap the offset
' within one HeGK cycle, set Top, then pump messages with Application.DoEvents. They share form
' state (NTop1, NTop3, NTopAdd1, NTopAdd3, DrmActLevel, SD1-SD3), so each relies on the offsets
' and speed the previous spin left. FcEnd ends any loop on its next tick.
Imports Microsoft.VisualBasic

Partial Public Class Sltmain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves all three reels as one column, since DRMG 0-2 all take NTop3. It stops them
    ''' alternately on PreSD3 and on a different random symbol LastSD3. Once the reach time plus
    ''' three seconds has passed, the next stop lands on PreSD3 and the routine ends.
    ''' </summary>
    Private Sub DRM_RCHSTP7()      '  ----- リーチで停止 １... -----

        Randomize()
        Dim LastSD3 As Integer
        ' Rerolls until the value differs from PreSD3, giving any other symbol; with Drm_suu of 1
        ' this loop never ends.
        While (1)
            ' Int(Rnd() * Drm_suu) + 1 falls in 1..Drm_suu; for example, Rnd 0.62 with Drm_suu 8
            ' gives Int(4.96) + 1 = 5.
            LastSD3 = Int(Rnd() * Drm_suu) + 1
            If LastSD3 <> PreSD3 Then
                Exit While
            End If
            Application.DoEvents()
        End While
        ' A coin flip picks the first target: True starts with PreSD3, False with LastSD3; the
        ' flag then toggles on each pass.
        Dim Rwf As Boolean = CBool(Rnd() < 0.5)
        Dim LinSW As Boolean
        Dim Nxtsd As Integer
        Dim DRMSB As Long

        LinSW = False
        ' Each pass of this outer loop is one full spin-up and stop; the passes repeat until a
        ' stop made after the time limit.
        While (1)
            ' Resetting to stage 20 makes each pass accelerate from whatever NTopAdd3 the last
            ' stop left, which is 0 after a normal stop.
            DrmActLevel = 20
            If Rwf = True Then
                Nxtsd = PreSD3
                Rwf = False
            Else
                Nxtsd = LastSD3
                Rwf = True
            End If
            停止2 = timeGetTime()
            経過2 = (CDbl(停止2) - CDbl(開始2)) / 1000
            ' 開始2 is only read here, so the limit counts from when the caller started that timer.
            ' timeGetTime gives milliseconds, so dividing by 1000 gives seconds. Past リーチ時間 + 3,
            ' this pass ignores the alternation, targets PreSD3 and sets LinSW so it becomes the
            ' last pass.
            If (経過2 >= リーチ時間 + 3) Then
                LinSW = True
                Nxtsd = PreSD3
            End If

            While (1)
                ' Exit Sub rather than Exit While, so an end request also skips the final copy of
                ' offsets and symbols below.
                If FcEnd = True Then
                    Exit Sub
                End If
                ' Each tick waits 回転間隔3, so the visual speed is the step NTopAdd3 per interval.
                Dim ret As Boolean = TMwaitMM(回転間隔3)
                ' The last argument gives DrmSabun the scroll direction, 0 when DrmForw is 0 and 1
                ' otherwise, matching how the offset moves below.
                If DrmForw = 0 Then
                    DRMSB = DrmSabun(NTop3, Nxtsd, 0)
                Else
                    DRMSB = DrmSabun(NTop3, Nxtsd, 1)
                End If
                ' The stages are: 20 accelerate, 21 wait until near the target, 22-27 cut the step
                ' as the gap shrinks, 28 crawl at 1 until an exact match, 29 stopped.
                Select Case DrmActLevel
                    Case 20
                        ' Adds TopINC each tick until NTopAdd3 reaches TopSpeed3 * 2. For example,
                        ' TopINC 2 and TopSpeed3 10 from a standstill take ten increments to reach
                        ' 20, and the next tick moves to stage 21.
                        If NTopAdd3 < TopSpeed3 * 2 Then
                            NTopAdd3 = NTopAdd3 + TopINC
                        Else
                            DrmActLevel = 21
                        End If
                    Case 21
                        ' Waits until the offset is within TopSpeed3 * 2 of the target's Vdat and
                        ' its magnitude exceeds Vdat. Only then does it watch the DrmSabun gap.
                        ' The VB And evaluates both sides.
                        If Math.Abs(NTop3 - Vdat(Nxtsd)) <= TopSpeed3 * 2 And Math.Abs(NTop3) > Vdat(Nxtsd) Then
                            DrmActLevel = 22
                        End If
                    Case 22
                        ' The first slowdown needs the gap strictly between HeSig and 2 * HeSig; a
                        ' gap outside that window leaves the stage unchanged and the reel at full
                        ' speed.
                        If HeSig < DRMSB And DRMSB < HeSig * 2 Then
                            DrmActLevel = 23
                            NTopAdd3 = TopSpeed3 / 2
                        End If
                    Case 23
                        If DRMSB < HeSig Then
                            DrmActLevel = 24
                            NTopAdd3 = TopSpeed3 / 2
                            ' Small gaps skip stages: with HeSig 300 and a gap of 40, this tick
                            ' goes straight to stage 26 at step 5.
                            If DRMSB < 50 Then
                                NTopAdd3 = 5
                                DrmActLevel = 26
                            End If
                        End If
                    Case 24
                        If DRMSB < HeSig / 2 Then
                            NTopAdd3 = TopSpeed3 / 4
                            DrmActLevel = 25
                            If DRMSB < 50 Then
                                NTopAdd3 = 5
                                DrmActLevel = 26
                            End If
                        End If
                    Case 25
                        If DRMSB < 50 Then
                            NTopAdd3 = 5
                            DrmActLevel = 26
                        End If
                    ' The fixed steps 5, 3 and 1 at gaps under 50, 15 and 5 give the final creep.
                    ' At step 1 the offset moves one unit per tick, so the exact comparison in
                    ' stage 28 can be met.
                    Case 26
                        If DRMSB < 15 Then
                            NTopAdd3 = 3
                            DrmActLevel = 27
                        End If
                    Case 27
                        If DRMSB < 5 Then
                            NTopAdd3 = 1
                            DrmActLevel = 28
                        End If
                    Case 28
                        ' Stops only on exact equality. It sets the step to 0 so the offset below
                        ' stays put, then holds 200 ms before the pass ends.
                        If NTop3 = Vdat(Nxtsd) Then
                            DrmActLevel = 29
                            NTopAdd3 = 0
                            Dim ret2 As Boolean = TMwaitMM(200)
                        End If
                End Select

                ' DrmForw 0 scrolls by subtracting, and adding one HeGK keeps the offset from
                ' falling below -HeGK. For example, with HeGK 1000, NTop3 -995 and step 10, the
                ' result -1005 wraps to -5.
                If DrmForw = 0 Then
                    NTop3 = NTop3 - NTopAdd3
                    If NTop3 < 0 - HeGK Then
                        NTop3 = NTop3 + HeGK
                    End If
                Else
                    NTop3 = NTop3 + NTopAdd3
                    If NTop3 > 0 Then
                        NTop3 = NTop3 - HeGK
                    End If
                End If

                ' All three reels get the same Top, so in this routine they scroll as one.
                DRMG(0).Top = NTop3 : DRMG(1).Top = NTop3 : DRMG(2).Top = NTop3
                Application.DoEvents()
                If DrmActLevel = 29 Then
                    Exit While
                End If
            End While
            Application.DoEvents()
            ' Only a stop made after the time limit ends the routine. It then aligns NTop1 and
            ' NTop2 with NTop3 and sets SD1-SD3 from PreSD1-PreSD3, so later code sees matching
            ' symbols and offsets.
            If DrmActLevel = 29 And LinSW = True Then
                NTop1 = NTop3 : NTop2 = NTop3
                SD1 = PreSD1 : SD2 = PreSD2 : SD3 = PreSD3

                Exit While
            End If


        End While

    End Sub


    ''' <summary>
    ''' Calls Waku_STP, waits one second and calls Waku_GO(1). It then creeps reels 0 and 1
    ''' together, both on NTop1, onto the symbol SD3 at steps of 3, 2 and 1.
    ''' </summary>
    Private Sub DRM_RCHSTP8()      '  ----- リーチで停止 ２... -----

        Randomize()

        Waku_STP()
        Dim ret As Boolean = TMwaitMM(1000)
        Waku_GO(1)
        DrmActLevel = 20

        Dim Nxtsd As Integer = SD3
        Dim DRMSB As Long

        ' Starts already at crawl speed 3, so there is no acceleration phase; stages 20 to 22 only
        ' keep or lower the step.
        NTopAdd1 = 3
        While (1)
            ' Exit While falls through to End Sub, so an end request skips the copy into NTop2 and
            ' SD1-SD3.
            If FcEnd = True Then
                Exit While
            End If
            ret = TMwaitMM(回転間隔3)

            If DrmForw = 0 Then
                DRMSB = DrmSabun(NTop1, Nxtsd, 0)
            Else
                DRMSB = DrmSabun(NTop1, Nxtsd, 1)
            End If

            ' The gap thresholds are 100, 50 and 20. For example, a gap of 45 on the first tick
            ' moves stage 20 to 21 at step 3. On the next tick, with the gap still under 50, it
            ' drops to step 2.
            Select Case DrmActLevel
                Case 20
                    If DRMSB < 100 Then
                        NTopAdd1 = 3
                        DrmActLevel = 21
                    End If
                Case 21
                    If DRMSB < 50 Then
                        NTopAdd1 = 2
                        DrmActLevel = 22
                    End If
                Case 22
                    If DRMSB < 20 Then
                        NTopAdd1 = 1
                        DrmActLevel = 23
                    End If
                Case 23
                    ' Stops only on an exact match, and step 0 holds both reels still during the
                    ' 200 ms pause.
                    If NTop1 = Vdat(Nxtsd) Then
                        DrmActLevel = 24
                        NTopAdd1 = 0
                        ret = TMwaitMM(200)
                    End If
            End Select

            If DrmForw = 0 Then
                NTop1 = NTop1 - NTopAdd1
                If NTop1 < 0 - HeGK Then
                    NTop1 = NTop1 + HeGK
                End If
            Else
                NTop1 = NTop1 + NTopAdd1
                If NTop1 > 0 Then
                    NTop1 = NTop1 - HeGK
                End If
            End If

            ' Only reels 0 and 1 move; reel 2 keeps its last position.
            DRMG(0).Top = NTop1 : DRMG(1).Top = NTop1
            Application.DoEvents()
            If DrmActLevel = 24 Then
                ' NTop2 is synced because reels 0 and 1 were both driven by NTop1.
                NTop2 = NTop1
                SD1 = PreSD1 : SD2 = PreSD2 : SD3 = PreSD3
                Exit While
            End If
        End While

    End Sub

    ''' <summary>
    ''' Moves reel 2 alone on NTop3. It keeps its current step until the reach time passes, slows
    ''' onto SD2 and pauses. It then speeds up again and slides on to the neighbour of SD2 before
    ''' stopping.
    ''' </summary>
    Private Sub DRM_RCHSTP3()      '  ----- リーチで停止 ２... -----

        ' Stage 19 is a timed hold: NTopAdd3 stays at whatever the caller left until 経過2 reaches
        ' リーチ時間.
        DrmActLevel = 19
        Dim DRMSB As Long
        Dim Nxtsd As Integer = SD2
        While (1)
            If FcEnd = True Then
                Exit While
            End If
            Dim ret As Boolean = TMwaitMM(回転間隔3)

            If DrmForw = 0 Then
                DRMSB = DrmSabun(NTop3, Nxtsd, 0)
            Else
                DRMSB = DrmSabun(NTop3, Nxtsd, 1)
            End If

            Select Case DrmActLevel
                Case 19
                    停止2 = timeGetTime()
                    経過2 = (CDbl(停止2) - CDbl(開始2)) / 1000
                    ' Compared in seconds; 経過2 counts from 開始2, which is set outside this routine.
                    If (経過2 >= リーチ時間) Then
                        DrmActLevel = 20
                    End If
                Case 20
                    ' Slowdown starts earlier here than in the other routines, at gaps between 2 *
                    ' HeSig and 4 * HeSig.
                    If 2 * HeSig < DRMSB And DRMSB < 4 * HeSig Then
                        DrmActLevel = 21
                        NTopAdd3 = TopSpeed3 / 2
                    End If
                Case 21
                    If DRMSB < 2 * HeSig Then
                        NTopAdd3 = TopSpeed3 / 4
                        DrmActLevel = 22
                    End If
                Case 22
                    If DRMSB < HeSig Then
                        NTopAdd3 = TopSpeed3 / 8
                        DrmActLevel = 23
                        ' The nested checks let one tick skip stages: with HeSig 400 and a gap of
                        ' 70, stage 22 ends at stage 25 with step 2.
                        If DRMSB < 150 Then
                            NTopAdd3 = 3
                            DrmActLevel = 24
                            If DRMSB < 80 Then
                                NTopAdd3 = 2
                                DrmActLevel = 25
                            End If
                        End If
                    End If
                Case 23
                    If DRMSB < 150 Then
                        NTopAdd3 = 3
                        DrmActLevel = 24
                    End If
                Case 24
                    If DRMSB < 80 Then
                        NTopAdd3 = 2
                        DrmActLevel = 25
                    End If
                Case 25
                    If DRMSB < 20 Then
                        NTopAdd3 = 1
                        DrmActLevel = 26
                    End If
                Case 26
                    ' Reaching SD2 does not zero NTopAdd3, so the reel still moves by 1 this tick.
                    ' The pause then leads into the second leg toward the next symbol.
                    If NTop3 = Vdat(Nxtsd) Then
                        DrmActLevel = 27
                        Dim ret2 As Boolean = TMwaitMM(200)

                        ' The neighbour lies in the scroll direction and is wrapped into
                        ' 1..Drm_suu: forward from Drm_suu gives 1, and reverse from 1 gives
                        ' Drm_suu.
                        If DrmForw = 0 Then
                            Nxtsd = SD2 + 1
                            If Nxtsd > Drm_suu Then
                                Nxtsd = 1
                            End If
                        Else
                            Nxtsd = SD2 - 1
                            If Nxtsd = 0 Then
                                Nxtsd = Drm_suu
                            End If
                        End If

                    End If
                Case 27
                    ' Re-accelerates by 1 per tick while the gap to the new target exceeds HeSig /
                    ' 2, so from step 1 it goes 2, 3, 4 and so on. It then hands over to the fixed
                    ' slowdown.
                    If DRMSB > HeSig / 2 Then
                        NTopAdd3 += 1
                    Else
                        DrmActLevel = 28
                    End If
                Case 28
                    If DRMSB < 80 Then
                        NTopAdd3 = 2
                        DrmActLevel = 29
                    End If
                Case 29
                    If DRMSB < 20 Then
                        NTopAdd3 = 1
                        DrmActLevel = 30
                    End If
                Case 30
                    ' Only this final stop sets the step to 0, leaving the reel on the neighbour
                    ' of SD2.
                    If NTop3 = Vdat(Nxtsd) Then
                        DrmActLevel = 31
                        NTopAdd3 = 0
                    End If
            End Select

            If DrmForw = 0 Then
                NTop3 = NTop3 - NTopAdd3
                If NTop3 < 0 - HeGK Then
                    NTop3 = NTop3 + HeGK
                End If
            Else
                NTop3 = NTop3 + NTopAdd3
                If NTop3 > 0 Then
                    NTop3 = NTop3 - HeGK
                End If
            End If

            ' Only reel 2 is moved.
            DRMG(2).Top = NTop3
            Application.DoEvents()
            If DrmActLevel = 31 Then
                Exit While
            End If
        End While

        Exit Sub

    End Sub

    ''' <summary>
    ''' Slows reel 2 from its current speed onto one symbol and stops it there. The target is a
    ''' random neighbour of SD2, or SD3 when StopPT is 15 or 16.
    ''' </summary>
    Private Sub DRM_RCHSTP4PRE() '

        DrmActLevel = 50
        Dim DRMSB As Long

        Randomize()

        Dim Nxtsd As Integer
        ' Picks SD2 + 1 or SD2 - 1 with equal odds; the two checks below wrap 0 to Drm_suu and
        ' Drm_suu + 1 to 1.
        If Rnd() < 0.5 Then
            Nxtsd = SD2 + 1
        Else
            Nxtsd = SD2 - 1
        End If

        If Nxtsd = 0 Then
            Nxtsd = Drm_suu
        End If

        If Nxtsd > Drm_suu Then
            Nxtsd = 1
        End If

        ' StopPT 15 and 16 replace the random neighbour with SD3. This happens after the wrap, so
        ' SD3 is used unchanged.
        If StopPT = 15 Then
            Nxtsd = SD3
        End If

        If StopPT = 16 Then
            Nxtsd = SD3
        End If

        While (1)
            If FcEnd = True Then
                Exit Sub
            End If

            Dim ret As Boolean = TMwaitMM(回転間隔3)

            If DrmForw = 0 Then
                DRMSB = DrmSabun(NTop3, Nxtsd, 0)
            Else
                DRMSB = DrmSabun(NTop3, Nxtsd, 1)
            End If

            Select Case DrmActLevel
                ' There is no acceleration or timed stage here, so the routine relies on the step
                ' NTopAdd3 the caller left. Slowdown begins once the gap lies between HeSig and 2
                ' * HeSig.
                Case 50
                    If HeSig < DRMSB And DRMSB < HeSig * 2 Then
                        DrmActLevel = 51
                        NTopAdd3 = TopSpeed3 / 2
                    End If
                Case 51
                    If DRMSB < HeSig Then
                        NTopAdd3 = TopSpeed3 / 4
                        DrmActLevel = 52
                        ' If the gap is already under 80 when it first drops below HeSig, the reel
                        ' skips straight to step 3.
                        If DRMSB < 80 Then
                            NTopAdd3 = 3
                            DrmActLevel = 53
                        End If
                    End If
                Case 52
                    If DRMSB < 80 Then
                        NTopAdd3 = 3
                        DrmActLevel = 53
                    End If
                Case 53
                    If DRMSB < 30 Then
                        NTopAdd3 = 2
                        DrmActLevel = 54
                    End If
                Case 54
                    If DRMSB < 10 Then
                        NTopAdd3 = 1
                        DrmActLevel = 55
                    End If
                Case 55
                    If NTop3 = Vdat(Nxtsd) Then
                        DrmActLevel = 56
                        NTopAdd3 = 0
                    End If
            End Select

            If DrmForw = 0 Then
                NTop3 = NTop3 - NTopAdd3
                If NTop3 < 0 - HeGK Then
                    NTop3 = NTop3 + HeGK
                End If
            Else
                NTop3 = NTop3 + NTopAdd3
                If NTop3 > 0 Then
                    NTop3 = NTop3 - HeGK
                End If
            End If

            DRMG(2).Top = NTop3
            Application.DoEvents()
            If DrmActLevel = 56 Then
                Exit While
            End If
        End While

        ' Only StopPT 15 adds the 200 ms hold after stopping.
        If StopPT = 15 Then
            Dim ret2 As Boolean = TMwaitMM(200)
        End If

        Exit Sub

    End Sub

    ''' <summary>
    ''' Spins reel 2 and stops it first on SD2, then repeatedly on one fixed neighbour of SD2. A
    ''' pass that starts after the reach time plus three seconds targets SD3 and is the last.
    ''' </summary>
    Private Sub DRM_RCHSTP4() '

        Randomize()

        Dim Nxtsd As Integer
        If Rnd() < 0.5 Then
            Nxtsd = SD2 + 1
        Else
            Nxtsd = SD2 - 1
        End If

        If Nxtsd = 0 Then
            Nxtsd = Drm_suu
        End If

        If Nxtsd > Drm_suu Then
            Nxtsd = 1
        End If

        ' Rwf starts True, is set False on the first pass and is never set back. Only the first
        ' pass targets SD2; later passes target Nxtsd.
        Dim Rwf As Boolean = True
        Dim LinSW As Boolean
        Dim DRMSB As Long

        LinSW = False

        While (1)

            DrmActLevel = 20

            ' Preset is the target symbol for the current pass.
            Dim Preset As Integer
            If Rwf = True Then
                Preset = SD2
                Rwf = False
            Else
                Preset = Nxtsd
            End If

            停止2 = timeGetTime()
            経過2 = (CDbl(停止2) - CDbl(開始2)) / 1000
            If (経過2 >= リーチ時間 + 3) Then
                LinSW = True
                Preset = SD3
            End If

            While (1)
                If FcEnd = True Then
                    Exit Sub
                End If
                Dim ret As Boolean = TMwaitMM(回転間隔3)
                If DrmForw = 0 Then
                    DRMSB = DrmSabun(NTop3, Preset, 0)
                Else
                    DRMSB = DrmSabun(NTop3, Preset, 1)
                End If
                Select Case DrmActLevel
                    Case 20
                        If NTopAdd3 < TopSpeed3 * 2 Then
                            NTopAdd3 = NTopAdd3 + TopINC
                        Else
                            DrmActLevel = 21
                        End If
                    Case 21
                        If Math.Abs(NTop3 - Vdat(Preset)) <= TopSpeed3 * 2 And Math.Abs(NTop3) > Vdat(Preset) Then
                            DrmActLevel = 22
                        End If
                    Case 22
                        ' Unlike DRM_RCHSTP7, entering stage 23 keeps full speed; the first cut,
                        ' to TopSpeed3 / 2, comes once the gap is under HeSig.
                        If HeSig < DRMSB And DRMSB < HeSig * 2 Then
                            DrmActLevel = 23
                        End If
                    Case 23
                        If DRMSB < HeSig Then
                            DrmActLevel = 24
                            NTopAdd3 = TopSpeed3 / 2
                        End If
                    Case 24
                        If DRMSB < HeSig / 2 Then
                            NTopAdd3 = TopSpeed3 / 4
                            DrmActLevel = 25
                            ' Both checks run in order, so the smallest matching threshold wins;
                            ' for example, a gap of 10 ends at stage 27 with step 3.
                            If DRMSB < 50 Then
                                NTopAdd3 = 5
                                DrmActLevel = 26
                            End If
                            If DRMSB < 15 Then
                                NTopAdd3 = 3
                                DrmActLevel = 27
                            End If
                        End If
                    Case 25
                        If DRMSB < 50 Then
                            NTopAdd3 = 5
                            DrmActLevel = 26
                        End If
                    Case 26
                        If DRMSB < 15 Then
                            NTopAdd3 = 3
                            DrmActLevel = 27
                        End If
                    Case 27
                        If DRMSB < 5 Then
                            NTopAdd3 = 1
                            DrmActLevel = 28
                        End If
                    Case 28
                        If NTop3 = Vdat(Preset) Then
                            DrmActLevel = 29
                            NTopAdd3 = 0
                            Dim ret2 As Boolean = TMwaitMM(200)
                        End If
                End Select

                If DrmForw = 0 Then
                    NTop3 = NTop3 - NTopAdd3
                    If NTop3 < 0 - HeGK Then
                        NTop3 = NTop3 + HeGK
                    End If
                Else
                    NTop3 = NTop3 + NTopAdd3
                    If NTop3 > 0 Then
                        NTop3 = NTop3 - HeGK
                    End If
                End If
                DRMG(2).Top = NTop3
                Application.DoEvents()
                If DrmActLevel = 29 Then
                    Exit While
                End If
            End While
            ' A pass aimed at SD3 (LinSW) ends the routine once it stops; otherwise the outer loop
            ' spins up again.
            If DrmActLevel = 29 And LinSW = True Then
                Exit While
            End If
            Application.DoEvents()

        End While

    End Sub

    ''' <summary>
    ''' Uses the same pass structure as DRM_RCHSTP4, but scrolls reel 2 against DrmForw. Targets
    ''' alternate between SD2 and the neighbour on each pass, until the pass after the time limit
    ''' stops on SD3.
    ''' </summary>
    Private Sub DRM_RCHSTP5() '   逆回転
        '逆回転8

        Randomize()

        Dim Nxtsd As Integer
        If Rnd() < 0.5 Then
            Nxtsd = SD2 + 1
        Else
            Nxtsd = SD2 - 1
        End If

        If Nxtsd = 0 Then
            Nxtsd = Drm_suu
        End If

        If Nxtsd > Drm_suu Then
            Nxtsd = 1
        End If

        Dim Rwf As Boolean = True
        Dim LinSW As Boolean
        Dim DRMSB As Long

        LinSW = False

        While (1)

            DrmActLevel = 20

            Dim Preset As Integer
            If Rwf = True Then
                Preset = SD2
                Rwf = False
            Else
                Preset = Nxtsd
                ' Toggling here makes the passes go SD2, Nxtsd, SD2 and so on, until the time
                ' limit forces SD3.
                Rwf = True
            End If

            停止2 = timeGetTime()
            経過2 = (CDbl(停止2) - CDbl(開始2)) / 1000
            If (経過2 >= リーチ時間 + 3) Then
                LinSW = True
                Preset = SD3
            End If

            While (1)
                If FcEnd = True Then
                    Exit Sub
                End If
                Dim ret As Boolean = TMwaitMM(回転間隔3)
                ' The direction argument is inverted relative to DrmForw, to match the reversed
                ' movement below.
                If DrmForw = 0 Then
                    DRMSB = DrmSabun(NTop3, Preset, 1)
                Else
                    DRMSB = DrmSabun(NTop3, Preset, 0)
                End If
                Select Case DrmActLevel
                    Case 20
                        If NTopAdd3 < TopSpeed3 * 2 Then
                            NTopAdd3 = NTopAdd3 + TopINC
                        Else
                            DrmActLevel = 21
                        End If
                    Case 21
                        If Math.Abs(NTop3 - Vdat(Preset)) <= TopSpeed3 * 2 And Math.Abs(NTop3) > Vdat(Preset) Then
                            DrmActLevel = 22
                        End If
                    Case 22
                        If HeSig < DRMSB And DRMSB < HeSig * 2 Then
                            DrmActLevel = 23
                        End If
                    Case 23
                        If DRMSB < HeSig Then
                            DrmActLevel = 24
                            NTopAdd3 = TopSpeed3 / 2
                        End If
                    Case 24
                        If DRMSB < HeSig / 2 Then
                            NTopAdd3 = TopSpeed3 / 4
                            DrmActLevel = 25
                            If DRMSB < 50 Then
                                NTopAdd3 = 5
                                DrmActLevel = 26
                            End If
                            If DRMSB < 15 Then
                                NTopAdd3 = 3
                                DrmActLevel = 27
                            End If
                        End If
                    Case 25
                        If DRMSB < 50 Then
                            NTopAdd3 = 5
                            DrmActLevel = 26
                        End If
                    Case 26
                        If DRMSB < 15 Then
                            NTopAdd3 = 3
                            DrmActLevel = 27
                        End If
                    Case 27
                        If DRMSB < 5 Then
                            NTopAdd3 = 1
                            DrmActLevel = 28
                        End If
                    Case 28
                        If NTop3 = Vdat(Preset) Then
                            DrmActLevel = 29
                            NTopAdd3 = 0
                            Dim ret2 As Boolean = TMwaitMM(200)
                        End If
                End Select

                ' With DrmForw 0 the offset grows, and subtracting HeGK wraps it once it passes 0.
                ' For example, with HeGK 1000, NTop3 -3 and step 5, the result 2 wraps to -998.
                If DrmForw = 0 Then
                    NTop3 = NTop3 + NTopAdd3
                    If NTop3 > 0 Then
                        NTop3 = NTop3 - HeGK
                    End If
                Else
                    NTop3 = NTop3 - NTopAdd3
                    If NTop3 < 0 - HeGK Then
                        NTop3 = NTop3 + HeGK
                    End If
                End If


                DRMG(2).Top = NTop3
                Application.DoEvents()
                If DrmActLevel = 29 Then
                    Exit While
                End If
            End While
            Application.DoEvents()

            If DrmActLevel = 29 And LinSW = True Then
                Exit While
            End If
        End While

    End Sub

    ''' <summary>
    ''' Like DRM_RCHSTP5, but the scroll direction flips after every stop. Reel 2 thus rocks back
    ''' and forth between SD2 and a neighbour, until the pass after the time limit stops on SD3.
    ''' </summary>
    Private Sub DRM_RCHSTP6() '   逆回転

        Randomize()

        Dim Nxtsd As Integer
        If Rnd() < 0.5 Then
            Nxtsd = SD2 + 1
        Else
            Nxtsd = SD2 - 1
        End If

        If Nxtsd = 0 Then
            Nxtsd = Drm_suu
        End If

        If Nxtsd > Drm_suu Then
            Nxtsd = 1
        End If


        Dim Rwf As Boolean = True
        Dim LinSW As Boolean
        Dim DRMSB As Long

        Dim DrmRevRW As Boolean
        LinSW = False

        ' The first pass runs against DrmForw: DrmForw 0 gives DrmRevRW False, which adds to the
        ' offset below.
        If DrmForw = 0 Then
            DrmRevRW = False
        Else
            DrmRevRW = True
        End If

        While (1)

            DrmActLevel = 20

            Dim Preset As Integer
            If Rwf = True Then
                Preset = SD2
                Rwf = False
            Else
                Preset = Nxtsd
                Rwf = True
            End If

            停止2 = timeGetTime()
            経過2 = (CDbl(停止2) - CDbl(開始2)) / 1000
            If (経過2 >= リーチ時間 + 3) Then
                LinSW = True
                Preset = SD3
            End If

            While (1)
                If FcEnd = True Then
                    Exit Sub
                End If
                Dim ret As Boolean = TMwaitMM(回転間隔3)
                ' The two separate Ifs on one Boolean act as an If/Else, keeping DrmSabun's
                ' direction argument in step with the movement chosen below.
                If DrmRevRW = False Then
                    DRMSB = DrmSabun(NTop3, Preset, 1)
                End If
                If DrmRevRW = True Then
                    DRMSB = DrmSabun(NTop3, Preset, 0)
                End If
                Select Case DrmActLevel
                    Case 20
                        If NTopAdd3 < TopSpeed3 * 2 Then
                            NTopAdd3 = NTopAdd3 + TopINC
                        Else
                            DrmActLevel = 21
                        End If
                    Case 21
                        If Math.Abs(NTop3 - Vdat(Preset)) <= TopSpeed3 * 2 And Math.Abs(NTop3) > Vdat(Preset) Then
                            DrmActLevel = 22
                        End If
                    Case 22
                        If HeSig < DRMSB And DRMSB < HeSig * 2 Then
                            DrmActLevel = 23
                        End If
                    Case 23
                        If DRMSB < HeSig Then
                            DrmActLevel = 24
                            NTopAdd3 = TopSpeed3 / 2
                            ' Here stage 23 can jump straight to stage 26 at step 5 when the gap
                            ' is already under 50.
                            If DRMSB < 50 Then
                                NTopAdd3 = 5
                                DrmActLevel = 26
                            End If
                        End If
                    Case 24
                        If DRMSB < HeSig / 2 Then
                            NTopAdd3 = TopSpeed3 / 4
                            DrmActLevel = 25
                            If DRMSB < 50 Then
                                NTopAdd3 = 5
                                DrmActLevel = 26
                            End If
                            If DRMSB < 15 Then
                                NTopAdd3 = 3
                                DrmActLevel = 27
                            End If
                        End If
                    Case 25
                        If DRMSB < 50 Then
                            NTopAdd3 = 5
                            DrmActLevel = 26
                        End If
                    Case 26
                        If DRMSB < 15 Then
                            NTopAdd3 = 3
                            DrmActLevel = 27
                        End If
                    Case 27
                        If DRMSB < 5 Then
                            NTopAdd3 = 1
                            DrmActLevel = 28
                        End If
                    Case 28
                        If NTop3 = Vdat(Preset) Then
                            DrmActLevel = 29
                            NTopAdd3 = 0
                            Dim ret2 As Boolean = TMwaitMM(200)
                        End If
                End Select

                ' DrmRevRW False adds the step and wraps above 0; True subtracts it and wraps
                ' below -HeGK.
                If DrmRevRW = False Then
                    NTop3 = NTop3 + NTopAdd3
                    If NTop3 > 0 Then
                        NTop3 = NTop3 - HeGK
                    End If
                End If
                If DrmRevRW = True Then
                    NTop3 = NTop3 - NTopAdd3
                    If NTop3 < 0 - HeGK Then
                        NTop3 = NTop3 + HeGK
                    End If
                End If


                DRMG(2).Top = NTop3
                Application.DoEvents()
                If DrmActLevel = 29 Then
                    Exit While
                End If
            End While
            Application.DoEvents()

            ' The flip happens before the exit test, so it only affects later passes.
            If DrmRevRW = False Then
                DrmRevRW = True
            Else
                DrmRevRW = False
            End If

            If DrmActLevel = 29 And LinSW = True Then
                Exit While
            End If
        End While


    End Sub

End Class
