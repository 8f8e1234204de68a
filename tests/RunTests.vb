''' <summary>
''' Runs whole simulations through the form and checks the economic and culling figures, along with
''' the guards around a run. Run clicks CmdRun2, waits up to 30 minutes for the status that marks
''' results ready, then opens the results tab. NetValue reads row 0 of DataEconomic, where column 1
''' is the current program and 2 the alternative. The Galligan test sets shared MainModule values
''' directly and restores them in Finally, because later tests see the same module.
''' </summary>
Public Class RunTests
    Private Sub Run(f As markov.Form1)
        AnswerMessages(Sub()
                           f.CmdRun2.PerformClick()
                           ' The wait runs inside AnswerMessages so that message boxes raised
                           ' while the run works are answered too.
                           WaitFor(Function() f.LblStat.Text = "Results are ready", 30)
                       End Sub)
        f.CmdRes.PerformClick()
        Assert.Same(f.TabResult, f.TabPar.SelectedTab)
    End Sub

    Private Function NetValue(f As markov.Form1, program As Integer) As Double
        Return CDbl(f.DataEconomic(program, 0).Value)
    End Function

    <Fact>
    Public Sub Run_compares_the_current_program_with_another_alternative()
        Dim f = StartForm1()
        f.CmdNextRep.PerformClick()
        f.CmbFiSer2.SelectedIndex = 14    ' heat detection only
        Run(f)
        Assert.InRange(NetValue(f, 1), 500, 5000)
        Assert.InRange(NetValue(f, 2), 500, 5000)
        Assert.NotEqual(NetValue(f, 1), NetValue(f, 2))
        ' Column 3 is the difference shown to one decimal, so it is compared with the rounded
        ' difference: 1800.26 and 1750.1 give 50.16, shown as 50.2.
        Assert.Equal(Math.Round(NetValue(f, 2) - NetValue(f, 1), 1), CDbl(f.DataEconomic(3, 0).Value), 1)
        Assert.NotEqual("", f.LblProfit.Text)
    End Sub

    <Fact>
    Public Sub Sequential_run_of_the_same_programs_gives_the_same_figures()
        Dim f = StartForm1()
        f.CmdNextRep.PerformClick()
        f.OptSeq.Checked = True
        Run(f)
        Assert.InRange(NetValue(f, 1), 500, 5000)
        ' Both columns hold the same default programs, so the sequential run must give exactly
        ' equal figures.
        Assert.Equal(NetValue(f, 1), NetValue(f, 2))
        ' Total culling: program 2's chain does not wipe program 1's tallies.
        Assert.InRange(CDbl(f.DataCulling(1, 0).Value), 20, 60)
        Assert.Equal(f.DataCulling(1, 0).Value, f.DataCulling(2, 0).Value)
    End Sub

    ' The chain holds no cows past the last lactation: its calvers leave as replacements.
    <Fact>
    Public Sub A_herd_kept_to_three_lactations_runs_to_its_results()
        Dim f = StartForm1("MainAdminLogon")
        f.CmdNextRep.PerformClick()
        f.Txtlastlac.Text = "3"
        f.OptSeq.Checked = True
        Run(f)
        Assert.InRange(NetValue(f, 1), 500, 5000)
        Assert.Equal(NetValue(f, 1), NetValue(f, 2))
    End Sub

    ' Past 222 days pregnant the Galligan equation feeds a dry cow by her weight alone:
    ' 1.92 kg plus 1.2% of her weight in kg, whatever milk was priced before.
    <Fact>
    Public Sub Galligan_intake_of_a_dry_cow_rests_on_her_weight()
        ' The three values are kept so they can be put back in Finally, since the test changes
        ' them on the shared module.
        Dim keep = (markov.MainModule.DMIEQ, markov.MainModule.INP, markov.MainModule.TotalMilk)
        Try
            markov.MainModule.DMIEQ = "Galigan"
            markov.MainModule.INP.BW = 1500
            markov.MainModule.INP.DryFeed = 1
            ' Dividing by 2.2 gives kilograms, and the expected intake is turned back by the same
            ' factor. For 1200 on that scale: 545.45 kg, 1.92 + 6.545 = 8.465, times 2.2 gives
            ' about 18.62.
            Dim kg = CDbl(markov.MainModule.LiveWeight(2, 300, 250)) / 2.2
            ' Milk of 0 and of 80 must give the same figure, showing that TotalMilk has no part in
            ' this case.
            For Each milk In {0, 80}
                markov.MainModule.TotalMilk = milk
                Assert.Equal((1.92 + 0.012 * kg) * 2.2, markov.MainModule.FeedCost(2, 300, 250), 3)
            Next
        Finally
            markov.MainModule.DMIEQ = keep.Item1
            markov.MainModule.INP = keep.Item2
            markov.MainModule.TotalMilk = keep.Item3
        End Try
    End Sub

    <Fact>
    Public Sub Cancel_stops_a_running_simulation()
        Dim f = StartForm1()
        f.CmdNextRep.PerformClick()
        AnswerMessages(Sub()
                           f.CmdRun2.PerformClick()
                           ' Waiting until the day counter passes 5 makes the cancel land on a
                           ' simulation already under way.
                           WaitFor(Function() Val(f.SlblP1.Text) > 5)
                       End Sub)
        f.CmdCancel.PerformClick()
        Assert.Equal(" The program has been canceled", f.LblStat.Text)
        Assert.True(f.CmdRun2.Enabled)
        ' A day under way ends, then the day count stands still.
        Dim day = ""
        ' Two 3-second pumps of the message loop follow. The first lets a day in progress finish,
        ' and the day read before the second must still show after it.
        For i = 1 To 2
            day = f.SlblP1.Text
            Dim until = Now.AddSeconds(3)
            While Now < until
                Application.DoEvents()
            End While
        Next
        Assert.Equal(day, f.SlblP1.Text)
        Assert.False(f.CmdRes.Enabled)
    End Sub

    <Fact>
    Public Sub Run_refuses_two_pregnancy_checks_and_an_incomplete_lactation_grid()
        Dim f = StartForm1()
        f.CmdNextRep.PerformClick()
        ' A nonzero UltraCst beside the default check cost is the two-checks case that the message
        ' refuses.
        f.UltraCst.Value = 50
        AnswerMessages(Sub() f.CmdRun2.PerformClick())
        Assert.Contains("Please use just one type of pregnancy check by providing the appropriate cost!", Messages)
        f.UltraCst.Value = 0
        ' A zero in parity 3's column leaves the grid incomplete. After both refusals, the run and
        ' cancel buttons must stand as they did before any run.
        f.GridLact.Item(3, 2).Value = 0
        AnswerMessages(Sub() f.CmdRun2.PerformClick())
        Assert.Contains("There are something wrong in inputting the lactation curve in tabPar2", Messages)
        Assert.True(f.CmdRun2.Enabled)
        Assert.False(f.CmdCancel.Enabled)
    End Sub
End Class
