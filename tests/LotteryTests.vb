''' <summary>
''' Drives the draw screens Sltmain, SltMainDisp, SltHyo and SltHyo_mlt through their own key and
''' mouse handlers, then reads back what a draw stored through RndSetRead, KanriRead or the external
''' record file. QuickGame writes factory settings and a drum strip and zeroes the spin and reach
''' timings, so a draw finishes inside one answered call. The tests share module globals and setting
''' files, which is why some reset the flags they changed and why tests run one at a time.
''' MicrophoneTests times one draw while mciSendString's save copies samples from the WAV named by
''' SLLOT_MIC_WAV.
''' </summary>
Public Class LotteryTests
    ''' <summary>Factory settings, a drum strip, and quick spins without reach or sound.</summary>
    Friend Shared Sub QuickGame()
        FreshInstall()
        ' The strip is 60 × 540 pixels, 60 being also the DrmSizeValue given below.
        Using strip As New Bitmap(60, 60 * 9)
            strip.Save(Path.Combine(ProgramDir(), "drmwork.bmp"), Imaging.ImageFormat.Bmp)
        End Using
        停止時間 = 0 : リーチ確率 = 0 : 特殊リーチ = 0 : アタリ静止時間 = 0 : ハズレ静止時間 = 0 : 音使用 = False
        KanSet1()
        DrmSizeA = False : DrmSizeValue = 60 : KanSetG()
    End Sub

    <Fact>
    Public Sub ADrawWritesTheCountsTheOddsAndTheExternalRecord()
        QuickGame()
        ' The file is deleted first so that record 1, read further down, can only come from this
        ' draw.
        OutOpx = True : OutStartSyu = 0 : OutFlName = Path.Combine(ProgramDir(), "slotwrk.txt") : KanSetF()
        File.Delete(OutFlName)
        Dim form As Sltmain = SLLOT6.My.MyProject.Forms.Sltmain
        Answering(Sub() form.Show(), "OK")
        ' Press calls Sltmain_KeyDown directly, so the whole draw runs inside this call, with
        ' every box it raises answered OK.
        Answering(Sub() Press(form, Keys.Enter), "OK")
        RndSetRead()
        ' Misses (KAK_OUT2) plus the wins of all 16 prizes must add up to 1 after a single draw
        ' from fresh counts.
        Dim drawn As Long = KAK_OUT2
        For i As Integer = 0 To 15
            drawn += ATASUU(i)
        Next
        Assert.Equal(1L, drawn)
        ' The factory total of 100 (see MenuTests) less the one ticket drawn leaves 99, and each
        ' of the first seven prizes' odds becomes its remaining count over 99; for example, a
        ' count of 5 with no win gives 5 / 99 ≈ 0.0505, checked to five places.
        Assert.Equal(99L, 残本数)
        For i As Integer = 0 To 6
            Assert.Equal(CSng((HONSUU(i) - ATASUU(i)) / 99), KAK_P1(i), 5)
        Next

        Dim rec As New OTDATA
        ' Random access with OTDATA's length as the record length; FileGet then reads record 1
        ' into rec.
        FileOpen(9, OutFlName, OpenMode.Random, OpenAccess.Read, OpenShare.Shared, Len(rec))
        FileGet(9, rec, 1)
        FileClose(9)
        Assert.Equal("1", rec.DOR1)
        Assert.Equal("000001", rec.DORA)
        ' A miss whose first two drums agree below ReachCut was a reach: 17, else 18.
        Dim reach As Boolean = rec.DOR3 = rec.DOR4 And CInt(rec.DOR3) < ReachCut
        Assert.Equal(If(KAK_OUT2 = 1, If(reach, "17", "18"), rec.DOR3), rec.DOR8)
        Assert.False(form.OutAnswered())
        form.Close()
    End Sub

    <Fact>
    Public Sub NoTicketLeftEndsTheGame()
        QuickGame()
        ' Booking as many misses as ZENSUU leaves no ticket, so Enter must raise only the 終了 box,
        ' dispose the form and book nothing further.
        KAK_OUT2 = ZENSUU : RndSetWrite()
        Dim form As Sltmain = SLLOT6.My.MyProject.Forms.Sltmain
        Answering(Sub() form.Show(), "OK")
        Dim boxes = Answering(Sub() Press(form, Keys.Enter), "OK")
        Assert.Equal({"終了"}, boxes)
        Assert.True(form.IsDisposed)
        RndSetRead()
        Assert.Equal(ZENSUU, KAK_OUT2)
    End Sub

    ''' <summary>Multi-draw one by one (個別), stocked by the right button (MltKey 0) or the → key (MltKey 2), up to 3 tickets.</summary>
    Private Shared Function MultiDrawGame(ByVal key As Short) As Sltmain
        QuickGame()
        MltUse = 2 : MltMax = 3 : MltKey = key : KanSetD()
        Dim form As Sltmain = SLLOT6.My.MyProject.Forms.Sltmain
        Answering(Sub() form.Show(), "OK")
        Return form
    End Function

    <Fact>
    Public Sub TheStockLabelGoesOnceTheStockIsDrawn()
        ' Two right clicks stock two more tickets, and Enter then takes three of them (100 − 97),
        ' after which BOT2 hides and BOT1 follows ストップ使用 And BackBtHyo.
        Dim form As Sltmain = MultiDrawGame(0)
        Dim down = GetType(Sltmain).GetMethod("Sltmain_MouseDown", BindingFlags.NonPublic Or BindingFlags.Instance)
        For i As Integer = 1 To 2
            down.Invoke(form, {form, New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0)})
        Next
        Assert.True(form.BOT2.Visible)
        Answering(Sub() Press(form, Keys.Enter), "OK")
        RndSetRead()
        Assert.Equal(97L, 残本数)
        Assert.False(form.BOT2.Visible)
        Assert.Equal(ストップ使用 And BackBtHyo, form.BOT1.Visible)
        form.Close()
    End Sub

    <Fact>
    Public Sub TheRightArrowKeyAddsAStock()
        Dim form As Sltmain = MultiDrawGame(2)
        ' Three → presses with MltMax 3 must leave MltGoSuu at 3, with the label text to match.
        Press(form, Keys.Right) : Press(form, Keys.Right) : Press(form, Keys.Right)
        Assert.Equal("３回分の抽選", form.BOT2.Text)
        Assert.Equal(3, MltGoSuu)
        form.Close()
    End Sub

    <Fact>
    Public Sub ABatchDrawOfBlanksBooksOneMiss()
        QuickGame()
        ' Every prize's wins equal its count and its odds are 0, so no prize is left; the stocked
        ' batch must then book exactly one miss.
        For i As Integer = 0 To 15
            ATASUU(i) = HONSUU(i) : KAK_P1(i) = 0
        Next
        RndSetWrite()
        MltUse = 1 : MltMax = 3 : MltKey = 2 : KanSetD()
        Dim form As Sltmain = SLLOT6.My.MyProject.Forms.Sltmain
        Answering(Sub() form.Show(), "OK")
        Press(form, Keys.Right) : Press(form, Keys.Right)
        Answering(Sub() Press(form, Keys.Enter), "OK")
        RndSetRead()
        Assert.Equal(1L, KAK_OUT2)
        form.Close()
    End Sub

    <Fact>
    Public Sub TheMultiDrawResultShowsTheMissRowAfterEveryPrize()
        QuickGame()
        ハズレ表示 = True : KanSet1()
        Drm_suu = 2 : KanriWrite()
        ' Results 1 and 2 are prizes and result 3 holds 99; with ハズレ表示 on, HYO2 must show はずれ.
        MltGoSuu = 3 : AtaMlt(1) = 1 : AtaMlt(2) = 2 : AtaMlt(3) = 99
        Dim form As SltHyo_mlt = SLLOT6.My.MyProject.Forms.SltHyo_mlt
        Answering(Sub() form.Show(), "OK")
        Assert.Equal("はずれ", form.HYO2.Text)
        Assert.True(form.HYO2.Visible)
        form.Close()
    End Sub

    <Fact>
    Public Sub TheNextResultInTextDropsThePictureOfTheOneBefore()
        QuickGame()
        MltUse = 2 : MltMax = 3 : KanSetD()
        MltGoSuu = 2 : AtaMlt(1) = 1 : AtaMlt(2) = 2 : WIN_NO = 1 : AtahyoFlg = True
        ' AtaGamUse(0) is on and AtaGamUse(1) is off, so the first result carries a picture and
        ' the next carries none, which Space must clear.
        AtaGamUse(0) = True : AtaGam(0) = Path.Combine(ProgramDir(), "w1.gif") : AtaGamUse(1) = False
        Dim form As New SltHyo()
        Answering(Sub() form.Show(), "OK")
        Assert.NotNull(form.BackgroundImage)
        Press(form, Keys.Space)
        Assert.Null(form.BackgroundImage)
        form.Close()
        ' MltGoSuu and AtahyoFlg are shared globals, so they are reset here to keep them out of
        ' later tests.
        MltGoSuu = 1 : AtahyoFlg = False
    End Sub

    <Fact>
    Public Sub EscapeDuringADisplaySpinClosesTheScreen()
        QuickGame()
        停止時間 = 30 : KanSet1()
        SgFlName = Path.Combine(ProgramDir(), "display.csv") : DisPlayMode = 1 : KanriWrite()
        File.WriteAllText(SgFlName, "1,2,3,0,2" & vbCrLf & "2,2,2,0,1" & vbCrLf)
        Dim form As SltMainDisp = SLLOT6.My.MyProject.Forms.SltMainDisp
        Dim started, escaped As Boolean
        ' onDialog runs on each tick while SltMainDisp is modal: the first tick queues Enter to
        ' start a spin, a later tick queues Escape once DRMACT is set, and returning True stops
        ' further visits. The 確認 box is answered Yes, after which the form must be disposed.
        Dim boxes = Driving(Sub() form.ShowDialog(),
                            Function(f)
                                If Not started Then started = True : PressLater(form, Keys.Enter)
                                If Spinning(form) And Not escaped Then escaped = True : PressLater(form, Keys.Escape)
                                Return escaped
                            End Function, "Yes", "OK")
        Assert.Equal({"確認"}, boxes)
        Assert.True(form.IsDisposed)
    End Sub
End Class

''' <summary>
''' Times one draw stopped by voice: DrawSeconds points SLLOT_MIC_WAV at a generated WAV, so the
''' recording that mciSendString saves is filled with that WAV's samples.
''' </summary>
Public Class MicrophoneTests
    ''' <summary>An 8-bit 8000 Hz mono WAV of one second, every sample the given value.</summary>
    Private Shared Function Wav(ByVal name As String, ByVal sample As Byte) As String
        Dim path As String = IO.Path.Combine(ProgramDir(), name)
        Using w As New BinaryWriter(File.Create(path))
            ' A RIFF size of 36 + 8000 counts "WAVE", the 24-byte fmt chunk and the 8-byte data
            ' header ahead of the 8000 samples.
            w.Write(Text.Encoding.ASCII.GetBytes("RIFF")) : w.Write(36 + 8000) : w.Write(Text.Encoding.ASCII.GetBytes("WAVEfmt "))
            ' The fmt fields are PCM format 1, one channel, 8000 Hz, a byte rate of 8000 × 1 × 1 =
            ' 8000, a block align of 1, and 8 bits.
            w.Write(16) : w.Write(CShort(1)) : w.Write(CShort(1)) : w.Write(8000) : w.Write(8000) : w.Write(CShort(1)) : w.Write(CShort(8))
            w.Write(Text.Encoding.ASCII.GetBytes("data")) : w.Write(8000) : w.Write(Enumerable.Repeat(sample, 8000).ToArray())
        End Using
        Return path
    End Function

    ''' <summary>Seconds that one draw takes with StopHow 2, the microphone hearing the given WAV.</summary>
    Private Shared Function DrawSeconds(ByVal micWav As String, ByVal stopSeconds As Integer) As Double
        LotteryTests.QuickGame()
        StopHow = 2 : 停止時間 = stopSeconds : KanSet1()
        SndGoLV = 10000 : SndCutLV = 20 : VoiceHyo = True : KanSetB()
        Environment.SetEnvironmentVariable("SLLOT_MIC_WAV", micWav)
        Dim form As Sltmain = SLLOT6.My.MyProject.Forms.Sltmain
        Answering(Sub() form.Show(), "OK")
        Dim clock = Stopwatch.StartNew()
        Answering(Sub() Press(form, Keys.Enter), "OK")
        clock.Stop()
        form.Close()
        ' The variable is cleared so that later saves return to silence.
        Environment.SetEnvironmentVariable("SLLOT_MIC_WAV", Nothing)
        Return clock.Elapsed.TotalSeconds
    End Function

    <Fact>
    Public Sub ALoudVoiceStopsTheSpinAndSilenceDoesNot()
        ' 8-bit PCM is unsigned, with silence at 128: samples of 250 must stop the draw within 15
        ' s against a 30 s stop time, while samples of 128 let it run its full 4 s.
        Assert.InRange(DrawSeconds(Wav("loud.wav", 250), 30), 0, 15)
        Assert.InRange(DrawSeconds(Wav("silent.wav", 128), 4), 4, 60)
    End Sub
End Class
