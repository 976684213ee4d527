''' <summary>
''' Runs the tool windows end to end: a simulation after a new game, declining a simulation, the
''' display mode setting and the auto mode file picker. Each case is checked through the files or
''' controls it changes.
''' </summary>
Public Class ToolTests
    <Fact>
    Public Sub SimulationAfterNewGameGivesEachPrizeItsCount()
        FreshInstall()
        Dim newGame As New Evset03()
        newGame.Show()
        newGame.CK1.Checked = True
        Answering(Sub() newGame.CmdClr.PerformClick(), "OK")
        Dim form As New S_tr2()
        Answering(Sub() form.Show(), "OK")
        Answering(Sub() form.CmdGO.PerformClick(), "Yes", "OK")
        ' There are sixteen slots, 0 to 15. Field 1 of a hit line is the one-based prize number,
        ' so prize 3 lands in wins(2).
        Dim wins(15) As Integer
        For Each line As String In form.List1.Items
            Dim f As String() = line.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            If line.EndsWith("*") Then wins(CInt(f(1)) - 1) += 1
        Next
        Assert.Equal(100, form.List1.Items.Count)
        ' The odds follow the draw: prizes come out among the misses, not only once these run out.
        Assert.Contains(form.List1.Items.Cast(Of String)().Take(62), Function(l) l.EndsWith("*"))
        For i As Integer = 0 To 15
            Assert.Equal(HONSUU(i), CLng(wins(i)))
        Next
        form.Close()
    End Sub

    <Fact>
    Public Sub DecliningTheSimulationAfterADrawKeepsTheCounts()
        FreshInstall()
        残本数 = ZENSUU - 1 : KAK_OUT2 = 1 : RndSetWrite()
        Dim counts As Byte() = File.ReadAllBytes(Path.Combine(ProgramDir(), "KAKURND1.REC"))
        Dim form As SLLOT6.S_tr2 = SLLOT6.My.MyProject.Forms.S_tr2
        Dim boxes = Answering(Sub() form.ShowDialog(), "No")
        Assert.Equal(1, boxes.Count)
        Assert.True(form.IsDisposed)
        Assert.Equal(counts, File.ReadAllBytes(Path.Combine(ProgramDir(), "KAKURND1.REC")))
    End Sub

    <Fact>
    Public Sub ChoosingADisplayModeSavesExternalOperationOff()
        FreshInstall()
        OutOpx = True : KanSetF()
        Dim form As New S_tr5()
        Answering(Sub() form.Show(), "OK")
        form.OP2.Checked = True
        form.CK2.Checked = True
        Answering(Sub() form.CmdX.PerformClick(), "Yes", "OK")
        ' Resetting the flag in memory first means the false value read below can only come from
        ' the saved file.
        OutOpx = True
        KanReadF()
        Assert.False(OutOpx)
        Assert.Equal(1S, DisPlayMode)
    End Sub

    <Fact>
    Public Sub EveryAutoModeCanPickItsSequenceFile()
        FreshInstall()
        Dim form As New S_tr5()
        Answering(Sub() form.Show(), "OK")
        form.OP4.Checked = True
        form.OP11.Checked = True
        Assert.True(form.CmdS0.Enabled)
        form.Close()
    End Sub
End Class
