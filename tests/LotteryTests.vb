Imports System.Reflection

Public Class LotteryTests
    ''' <summary>Factory settings, a drum strip, and quick spins without reach or sound.</summary>
    Private Shared Sub QuickGame()
        FreshInstall()
        Using strip As New Bitmap(60, 60 * 9)
            strip.Save(Path.Combine(ProgramDir(), "drmwork.bmp"), Imaging.ImageFormat.Bmp)
        End Using
        停止時間 = 0 : リーチ確率 = 0 : 特殊リーチ = 0 : アタリ静止時間 = 0 : ハズレ静止時間 = 0 : 音使用 = False
        KanSet1()
        DrmSizeA = False : DrmSizeValue = 60 : KanSetG()
    End Sub

    Private Shared Sub Press(ByVal form As Sltmain, ByVal k As Keys)
        GetType(Sltmain).GetMethod("Sltmain_KeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {form, New KeyEventArgs(k)})
    End Sub

    <Fact>
    Public Sub ADrawWritesTheCountsTheOddsAndTheExternalRecord()
        QuickGame()
        OutOpx = True : OutStartSyu = 0 : OutFlName = Path.Combine(ProgramDir(), "slotwrk.txt") : KanSetF()
        File.Delete(OutFlName)
        Dim form As Sltmain = SLLOT6.My.MyProject.Forms.Sltmain
        Answering(Sub() form.Show(), "OK")
        Answering(Sub() Press(form, Keys.Enter), "OK")
        RndSetRead()
        Dim drawn As Long = KAK_OUT2
        For i As Integer = 0 To 15
            drawn += ATASUU(i)
        Next
        Assert.Equal(1L, drawn)
        Assert.Equal(99L, 残本数)
        For i As Integer = 0 To 6
            Assert.Equal(CSng((HONSUU(i) - ATASUU(i)) / 99), KAK_P1(i), 5)
        Next

        Dim rec As New OTDATA
        FileOpen(9, OutFlName, OpenMode.Random, OpenAccess.Read, OpenShare.Shared, Len(rec))
        FileGet(9, rec, 1)
        FileClose(9)
        Assert.Equal("1", rec.DOR1)
        Assert.Equal("000001", rec.DORA)
        Assert.Equal(If(KAK_OUT2 = 1, "18", rec.DOR3), rec.DOR8)
        Assert.False(form.OutAnswered())
        form.Close()
    End Sub

    <Fact>
    Public Sub NoTicketLeftEndsTheGame()
        QuickGame()
        KAK_OUT2 = ZENSUU : RndSetWrite()
        Dim form As Sltmain = SLLOT6.My.MyProject.Forms.Sltmain
        Answering(Sub() form.Show(), "OK")
        Dim boxes = Answering(Sub() Press(form, Keys.Enter), "OK")
        Assert.Equal({"終了"}, boxes)
        Assert.True(form.IsDisposed)
        RndSetRead()
        Assert.Equal(ZENSUU, KAK_OUT2)
    End Sub
End Class
