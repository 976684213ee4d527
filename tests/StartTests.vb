''' <summary>
''' Exercises startup persistence: the round trip of KanriWrite and KanriRead, and the fallback to
''' defaults when a record file is bad or cannot be used. It also covers the refusal of an ID during
''' registration.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub KanriReadReadsBackWhatKanriWriteWrote()
        Drm_suu = 5 : PFNM(1, 3) = "C:\d\a b.gif" : PI_WT(2, 15) = 4860 : GAM_W = 1280
        InitPlay = False : 初回登録 = True : SgFlName = "x.csv"
        KanriWrite()
        ' Every field is blanked before reading, so each assertion can only pass if its value came
        ' from the file.
        Drm_suu = 0 : PFNM(1, 3) = "" : PI_WT(2, 15) = 0 : GAM_W = 0 : 初回登録 = False : SgFlName = ""
        Dim boxes = Answering(Sub() KanriRead(), "OK")
        Assert.Empty(boxes)
        Assert.Equal(5S, Drm_suu)
        Assert.Equal("C:\d\a b.gif", PFNM(1, 3))
        Assert.Equal(4860, PI_WT(2, 15))
        Assert.Equal(1280L, GAM_W)
        Assert.True(初回登録)
        Assert.Equal("x.csv", SgFlName)
    End Sub

    <Fact>
    Public Sub KanriReadOfABadFileFallsBackToTheDefaults()
        ' A single quoted field is not a valid record, so reading reports once and restores the
        ' defaults.
        File.WriteAllText(Path.Combine(ProgramDir(), "SKANRI.REC"), """only one field""")
        Drm_suu = 3
        Dim boxes = Answering(Sub() KanriRead(), "OK")
        Assert.Single(boxes)
        Assert.Equal(7S, Drm_suu)
        Assert.EndsWith("SAMPLE1.GIF", PFNM(0, 0))
    End Sub

    <Fact>
    Public Sub SettingsFilesThatCannotBeReadOrWrittenGoBackToTheDefaultsOnce()
        FreshInstall()
        Dim second As String = Path.Combine(ProgramDir(), "KANKYOU2.REC")
        File.Delete(second)
        停止時間 = 2
        Assert.Equal({"ERR-環境設定", "初期設定"}, Answering(Sub() KanRead2(), "OK"))
        Assert.True(File.Exists(second))
        Assert.Equal(7, 停止時間)

        ' A directory under the file's name makes writing fail. The error box then shows once more
        ' after the defaults box, not repeatedly.
        File.Delete(second) : Directory.CreateDirectory(second)
        Try
            Assert.Equal({"ERR-環境設定", "初期設定", "ERR-環境設定"}, Answering(Sub() KanSet2(), "OK"))
        Finally
            ' Removing the directory keeps later tests from inheriting it.
            Directory.Delete(second)
        End Try
    End Sub

    <Fact>
    Public Sub IdRegistrationRefusesAnIdAndKeepsTrialMode()
        Get_WMI()
        Assert.True(SikiSet())
        IDWriteInit()
        IDnum = True
        Dim form As New S_id()
        form.Show()
        form.TXT3.Text = "SampleID"
        Dim boxes = Answering(Sub() form.CmdUpd.PerformClick(), "OK")
        Assert.Equal({"ＩＤエラー"}, boxes)
        Assert.False(IDnum)
        ' The typed ID is still stored even though registration refused it.
        IDRead()
        Assert.Equal("SampleID", UserID)
        Assert.False(wakuwaku2(DemID, Nothing))
    End Sub
End Class
