''' <summary>
''' Opens the menu and the settings dialogs on fresh factory settings, sets their controls, clicks
''' their buttons with the confirmations answered, and reads the files back to check what was
''' stored. A failure is provoked through the file system, by putting a folder where drmwork.bmp
''' should be, and an escape is sent through PressLater from the timer that answers dialogs. Mouse
''' input goes through Control's protected OnMouse methods, called by reflection.
''' </summary>
Public Class MenuTests
    <Fact>
    Public Sub FirstStartWritesTheSettingsAndTheDrumStrip()
        FreshInstall()
        ' Both flags set to True mark a first start; with the strip and KANKYOU9.REC deleted,
        ' showing the menu must recreate both files without a LOAD ERR box.
        InitPlay = True : 初回登録 = True : KanriWrite()
        File.Delete(Path.Combine(ProgramDir(), "drmwork.bmp"))
        File.Delete(Path.Combine(ProgramDir(), "KANKYOU9.REC"))
        Dim menu As New Sltmenu()
        Dim boxes = Answering(Sub() menu.Show(), "OK")
        Assert.DoesNotContain(boxes, Function(c) c.StartsWith("LOAD ERR"))
        Assert.True(File.Exists(Path.Combine(ProgramDir(), "drmwork.bmp")))
        Assert.True(File.Exists(Path.Combine(ProgramDir(), "KANKYOU9.REC")))
        ' The flags are set True again in memory, so a False after KanriRead can only come from
        ' the file the menu rewrote.
        InitPlay = True : 初回登録 = True
        KanriRead()
        Assert.False(InitPlay)
        Assert.False(初回登録)
        menu.Close()
    End Sub

    <Fact>
    Public Sub ADrumStripThatCannotBeSavedRegistersNothing()
        FreshInstall()
        Dim strip As String = Path.Combine(ProgramDir(), "drmwork.bmp")
        ' A folder at the strip's path makes saving it fail, so the update must raise 確認 and then
        ' エラー and leave the stored Drm_suu at 7 rather than 5.
        File.Delete(strip) : Directory.CreateDirectory(strip)
        Try
            DrmSetFlg = 0
            Dim form As New S_rnd3()
            Answering(Sub() form.Show(), "OK")
            form.NUN1.Value = 5
            Assert.Equal({"確認", "エラー"}, Answering(Sub() form.CmdUpd.PerformClick(), "Yes", "OK"))
        Finally
            Directory.Delete(strip)
        End Try
        KanriRead()
        Assert.Equal(7S, Drm_suu)
    End Sub

    <Fact>
    Public Sub MotionDialogSavesWhatItsControlsHold()
        FreshInstall()
        Dim form As New S_rnd4()
        Answering(Sub() form.Show(), "OK")
        form.NUM1.Value = 12
        form.NUM6.Value = 80
        form.CK4.Checked = True
        form.OPS2.Checked = True
        form.OPL1.Checked = True
        Answering(Sub() form.CmdUpd.PerformClick(), "Yes", "OK")
        停止時間 = 0 : リーチ確率 = 0 : アタリ表示 = False : StopHow = 0 : StartLock = 0
        KanRead1()
        Assert.Equal(12, 停止時間)
        Assert.Equal(80, リーチ確率)
        Assert.True(アタリ表示)
        Assert.Equal(2, StopHow)
        Assert.Equal(1S, StartLock)
    End Sub

    <Fact>
    Public Sub EscapeDuringTheSpeedTestGoesBackToTheSpeedDialog()
        LotteryTests.QuickGame()
        Dim form As New S_spa()
        Answering(Sub() form.Show(), "OK")
        Dim test As SltDrmSp = Nothing
        ' onDialog returns False until the modal SltDrmSp spins, so it is offered again on every
        ' tick; the queued Escape must then end the test with the 中断 box.
        Dim boxes = Driving(Sub() form.CmdTst.PerformClick(),
                            Function(f)
                                test = TryCast(f, SltDrmSp)
                                If test Is Nothing OrElse Not Spinning(test) Then Return False
                                PressLater(test, Keys.Escape)
                                Return True
                            End Function, "OK")
        Assert.Equal({"中断"}, boxes)
        Assert.True(test.IsDisposed)
        form.Close()
    End Sub

    <Fact>
    Public Sub TheKeyHintSitsInsideEachPreview()
        FreshInstall()
        KEY説明 = True : KanSet2()
        For Each form As Form In New Form() {New S_spb(), New S_sp4(), New S_sp9()}
            Answering(Sub() form.Show(), "OK")
            Dim preview As Control = form.Controls.Find("PIC1", True)(0)
            Dim hint As Control = form.Controls.Find("LB9", True)(0)
            Assert.True(hint.Visible)
            Assert.InRange(hint.Bottom, 0, preview.Height)
            form.Close()
        Next
    End Sub

    <Fact>
    Public Sub DraggingTheFrameBodyMovesTheFrame()
        LotteryTests.QuickGame()
        Dim form As New SltMainEdit()
        Answering(Sub() form.Show(), "OK")
        Dim frame As Control = form.PicBack
        Dim left As Integer = frame.Left, top As Integer = frame.Top
        Dim raise = Sub(c As Control, name As String, x As Integer, y As Integer)
                        GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
                    End Sub
        ' Down at (20, 20) on the frame and up at (left + 50, top + 30) on PIC1 move the frame by
        ' 30 and 10: left + 50 − 20 = left + 30, and top + 30 − 20 = top + 10.
        raise(frame, "OnMouseMove", 20, 20)
        raise(frame, "OnMouseDown", 20, 20)
        raise(form.PIC1, "OnMouseUp", left + 50, top + 30)
        Assert.Equal({left + 30, top + 10}, {frame.Left, frame.Top})
        form.Close()
    End Sub

    <Fact>
    Public Sub CountDialogSavesCountsAndRecomputesTheOdds()
        FreshInstall()
        Dim form As New S_rnd1()
        Answering(Sub() form.Show(), "OK")
        form.TxtS0.Text = "2"
        form.TOTAL.Text = "200"
        Answering(Sub() form.CmdUpd.PerformClick(), "Yes", "OK")
        RndSetRead()
        Assert.Equal(2L, HONSUU(0))
        Assert.Equal(200L, ZENSUU)
        ' With HONSUU(0) at 2 out of 200, KAK_OUT1 = 200 − 39 = 161, KAK_P1(0) = 2 / 200 = 0.01
        ' and KAK_OUT3 = 1 − 39 / 200 = 0.805; UsrRndRead must give the same 0.01 in KAK_P2(0).
        Assert.Equal(200L - 39L, KAK_OUT1)
        Assert.Equal(0.01F, KAK_P1(0), 5)
        Assert.Equal(1.0F - 39.0F / 200.0F, KAK_OUT3, 5)
        UsrRndRead()
        Assert.Equal(0.01F, KAK_P2(0), 5)
    End Sub

    <Fact>
    Public Sub CountDialogRefusesATotalBelowTheCounts()
        FreshInstall()
        Dim form As New S_rnd1()
        Answering(Sub() form.Show(), "OK")
        form.TOTAL.Text = "37"
        Dim boxes = Answering(Sub() form.CmdUpd.PerformClick(), "Yes", "OK")
        ' A total of 37 raises two boxes and leaves the factory ZENSUU of 100 in the saved counts.
        Assert.Equal(2, boxes.Count)
        RndSetRead()
        Assert.Equal(100L, ZENSUU)
        form.Close()
    End Sub
End Class
