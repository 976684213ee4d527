''' <summary>
''' Drives the odds dialogs and the simulation window through their controls, answering each prompt
''' through Answering. It then reloads the tables with UsrRndInit and UsrRndRead, so the assertions
''' check what reached the files and not what the forms hold. Every test starts from FreshInstall.
''' The third test writes its table directly before it opens the simulation.
''' </summary>
Public Class OddsTests
    <Fact>
    Public Sub TimeWindowDialogSavesItsTables()
        FreshInstall()
        Dim form As New S_rnd2_a()
        Answering(Sub() form.Show(), "OK")
        form.TxtP0.Text = "0.1" : form.TxtC0.Text = "1"
        form.TxtQ6.Text = "0.5" : form.TxtD6.Text = "4"
        form.CK1.Checked = True
        form.TxtST1.Text = "09:00:00" : form.TxtET1.Text = "10:30:00"
        ' Saving answers two boxes, Yes then OK. The values only become visible after the reinit
        ' and reread that follow.
        Answering(Sub() form.CmdUpd.PerformClick(), "Yes", "OK")
        UsrRndInit()
        UsrRndRead()
        Assert.Equal(0.1F, KAK_P3(0), 5)
        Assert.Equal(1L, ATA_P3(0))
        Assert.Equal(0.5F, KAK_P4(6), 5)
        Assert.Equal(4L, ATA_P4(6))
        Assert.True(KaKuse2)
        Assert.False(KaKuse3)
        Assert.Equal("10:30:00", Format(ETime1, "HH:mm:ss"))
        ' The test expects 0.9 here after 0.1 was typed as the first probability above.
        Assert.Equal(0.9F, KakDft2, 5)
    End Sub

    <Fact>
    Public Sub DrawNumberDialogRefusesOverlappingRangesAndSavesGoodOnes()
        FreshInstall()
        Dim form As New S_rnd2_b()
        Answering(Sub() form.Show(), "OK")
        form.CK1.Checked = True : form.CK2.Checked = True
        form.TxtST1.Text = "1" : form.TxtET1.Text = "20"
        form.TxtST2.Text = "20" : form.TxtET2.Text = "30"
        form.TxtC0.Text = "2"
        ' Both ranges contain the number 20, so saving is refused with the same two boxes.
        Assert.Equal({"確認", "制限"}, Answering(Sub() form.CmdUpd.PerformClick(), "Yes", "OK"))
        form.TxtC0.Text = "1"
        ' The refusal does not depend on the count, because 1 gives the same result as 2.
        Assert.Equal({"確認", "制限"}, Answering(Sub() form.CmdUpd.PerformClick(), "Yes", "OK"))
        ' Starting the second range at 21 makes the two ranges disjoint, so this save goes
        ' through.
        form.TxtST2.Text = "21"
        Answering(Sub() form.CmdUpd.PerformClick(), "Yes", "OK")
        UsrRndInit()
        UsrRndRead()
        Assert.True(KaKuse4 And KaKuse5)
        Assert.Equal(21L, STHon2)
        Assert.Equal(1L, ATA_P5(0))
    End Sub

    <Fact>
    Public Sub SimulationUsesTheDrawNumberTableInsideItsRange()
        FreshInstall()
        SpKakType = 2 : RndSetWrite()
        KAK_P5(6) = 1 : ATA_P5(6) = 10 : KaKuse4 = True : STHon1 = 1 : ETHon1 = 10
        UsrRndWrite()
        Dim form As New S_tr2()
        Answering(Sub() form.Show(), "OK")
        Answering(Sub() form.CmdGO.PerformClick(), "Yes", "OK")
        Dim lines = form.List1.Items.Cast(Of String)().ToList()
        ' Str(1) yields " 1" with a leading space, so the marker is built the same way. The ten
        ' lines after it cover draws 1 to 10.
        Dim at As Integer = lines.IndexOf("任意設定確率１(本数帯開始)" & Str(1))
        Assert.True(at >= 0)
        For Each line In lines.Skip(at + 1).Take(10)
            Dim f As String() = line.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            ' Table slot 6 shows as "7" because field 1 is one-based; the ToolTests counting
            ' subtracts one from it.
            Assert.Equal({"7", "7", "7", "*"}, {f(1), f(2), f(3), f(f.Length - 1)})
        Next
        form.Close()
    End Sub
End Class
