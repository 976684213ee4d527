''' <summary>
''' Checks that a settings file written by KanSetWrite brings the stored values back on KanSetRead.
''' It also checks that an unreadable or absent file leaves those values untouched.
''' </summary>
Public Class SettingsFileTests
    <Fact>
    Public Sub LoadBringsBackWhatSaveWrote()
        FreshInstall()
        停止時間 = 9 : KanSet1()
        HONSUU(0) = 4 : RndSetWrite()
        EnvFlnameW = Path.Combine(ProgramDir(), "saved.env")
        Assert.Empty(Answering(Sub() KanSetWrite(), "OK"))
        停止時間 = 2 : KanSet1()
        HONSUU(0) = 1 : RndSetWrite()
        EnvFlnameR = EnvFlnameW
        Assert.Empty(Answering(Sub() KanSetRead(), "OK"))
        Assert.Equal(9, 停止時間)
        Assert.Equal(4L, HONSUU(0))
        停止時間 = 0 : HONSUU(0) = 0
        KanRead1() : RndSetRead()
        Assert.Equal(9, 停止時間)
        Assert.Equal(4L, HONSUU(0))
    End Sub

    <Fact>
    Public Sub AFileThatIsNoSettingsFileChangesNothing()
        FreshInstall()
        停止時間 = 9 : KanSet1()
        EnvFlnameR = Path.Combine(ProgramDir(), "broken.env")
        File.WriteAllLines(EnvFlnameR, {"KANKYOU1.REC,21", "2"})
        ' A file of two stray lines raises exactly one box, and so does the missing file below.
        Assert.Single(Answering(Sub() KanSetRead(), "OK"))
        EnvFlnameR = Path.Combine(ProgramDir(), "missing.env")
        Assert.Single(Answering(Sub() KanSetRead(), "OK"))
        停止時間 = 0
        KanRead1()
        Assert.Equal(9, 停止時間)
    End Sub
End Class
