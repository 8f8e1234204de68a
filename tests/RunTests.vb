Public Class RunTests
    <Fact>
    Public Sub Run_and_results_for_both_programs()
        Dim f = StartForm1()
        f.CmdNextRep.PerformClick()
        Dim t0 = Now
        AnswerMessages(Sub()
                           f.CmdRun2.PerformClick()
                           WaitFor(Function() f.LblStat.Text = "Results are ready", 30)
                       End Sub)
        Console.WriteLine("run took " & (Now - t0).ToString())
        f.CmdRes.PerformClick()
        Console.WriteLine(f.LblProfitCow.Text)
    End Sub
End Class
