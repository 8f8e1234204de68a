Public Class FitTests
    ' MilkBot of parity p stays within 4 lb of grid column p at each of the 14 test days.
    Private Sub AssertMilkBotFollowsGrid(f As markov.Form1, p As Byte)
        For r = 0 To 13
            Dim dim_ = CInt(f.GridLact.Item(0, r).Value)
            Assert.InRange(markov.MainModule.MilkBot(p, dim_) - CDbl(f.GridLact.Item(p, r).Value), -4, 4)
        Next
    End Sub

    <Fact>
    Public Sub Next_fits_the_milk_curves_to_the_grid_and_opens_the_reproduction_tab()
        Dim f = StartForm1()
        f.CmdNextRep.PerformClick()
        Assert.True(f.TabPar.TabPages.Contains(f.TabRepro))
        Assert.Equal(24, f.CmbFiSer.Items.Count)
        Assert.Equal(15, f.CmbSecSer2.Items.Count)
        ' openInvCulling, before each run, hands the fitted parameters of program 1 to MilkBot.
        f.openInvCulling(1)
        For p As Byte = 1 To 3
            AssertMilkBotFollowsGrid(f, p)
        Next
    End Sub

    <Fact>
    Public Sub Next_with_an_incomplete_grid_says_so_and_the_run_refits_the_grid_put_right()
        Dim f = StartForm1()
        Dim good = f.GridLact.Item(2, 5).Value
        f.GridLact.Item(2, 5).Value = 0
        AnswerMessages(Sub() f.CmdNextRep.PerformClick())
        Assert.Contains("The data should be complete", Messages)
        Assert.True(f.TabPar.TabPages.Contains(f.TabRepro))
        ' No curve is fitted to the incomplete parity.
        Assert.Equal(0.0F, f.milkParr(0, 2))
        f.GridLact.Item(2, 5).Value = good
        ' Sequential, so that Cancel's Abort stops the chain itself and no task outlives the test.
        f.OptSeq.Checked = True
        AnswerMessages(Sub() f.CmdRun2.PerformClick())
        f.CmdCancel.PerformClick()
        f.openInvCulling(1)
        AssertMilkBotFollowsGrid(f, 2)
    End Sub
End Class
