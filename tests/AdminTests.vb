Public Class AdminTests
    <Fact>
    Public Sub ReproShow_fills_both_programs_and_Button2_shows_the_summary()
        Dim f = StartAnew("AdminLogon")
        f.CmdNextRep.PerformClick()
        markov.My.MyProject.Forms.ReproDynamic = Nothing
        f.CmdReproShow.PerformClick()
        Dim dynamic = markov.My.MyProject.Forms.ReproDynamic
        Assert.True(dynamic.Visible)
        Assert.Equal(751, dynamic.DataRepDynC.Rows.Count)
        Assert.Equal(751, dynamic.DataRepDynA.Rows.Count)
        ClickHidden(f.Button2)
        Assert.Contains(f.TabResult, f.TabPar.TabPages.Cast(Of TabPage))
        Assert.Equal(13, f.DataRepSummary.Rows.Count)
        Assert.Equal(f.CmbFiSer.Text, f.DataRepSummary.Item(1, 0).Value)
    End Sub

    ' Each program's heat breds before the first TAI are shown by whether its own box is in use.
    <Fact>
    Public Sub Summary_shows_each_programs_own_heat_breds()
        Dim f = StartAnew("AdminLogon")
        f.CmdNextRep.PerformClick()
        f.CmbFiSer.SelectedIndex = f.CmbFiSer.FindStringExact("G-6-G")
        Assert.False(f.HBBFTAI.Enabled)
        Assert.True(f.HBBFTAI2.Enabled)
        ClickHidden(f.Button2)
        Assert.Equal("--", f.DataRepSummary.Item(1, 7).Value)
        Assert.Equal(CStr(f.HBBFTAI2.Value), CStr(f.DataRepSummary.Item(2, 7).Value))
    End Sub

    <Fact>
    Public Sub Run_tab_initializes_loads_a_saved_state_and_reads_own_data()
        Dim f = StartAnew("MainAdminLogon")
        f.CmdNextRep.PerformClick()
        f.TabPar.SelectedTab = f.TabRun
        f.CmdInit.PerformClick()
        ' Lactation, day, pregnancy day, percent of the herd, sorted.
        Dim state = IO.Path.Combine(Application.StartupPath, f.TxtResLoad.Text & ".txt")
        IO.File.WriteAllLines(state, {"1,60,0,30", "1,80,1,20", "2,150,100,30", "3,250,200,20"})
        Try
            f.CmdLoad.PerformClick()
        Finally
            IO.File.Delete(state)
        End Try
        Assert.Equal("Average DIM 129", f.TxtAvgDIM1.Text)
        Assert.False(Double.IsNaN(CDbl(f.DataEconomic.Item(1, 0).Value)))
        ' Own data: the first lactation's pregnancy risks of HerdPars.xls start on day 50 with 0.01057.
        f.ChkOwndata.Checked = True
        f.CmdInit.PerformClick()
        Assert.Equal(1.0, f.PregFact1(1, 50), 6)
        Assert.Equal(100 / (100 - 1.057), f.PregFact1(1, 51), 6)
    End Sub

    <Fact>
    Public Sub ReproForm_shows_programs_dynamics_and_prints_the_weekday_grid()
        Dim f = StartAnew()
        f.Button1.PerformClick()
        Dim r = markov.My.MyProject.Forms.ReproForm
        Assert.True(r.CmbFiSer.Items.Count > 0 AndAlso r.CmbSecSer.Items.Count > 0)
        Assert.True(r.DataHdays.Rows.Count > 0 AndAlso r.DataPDays.Rows.Count > 0)
        r.CmdShow.PerformClick()
        Assert.Equal(751, r.DataRepDyn.Rows.Count)
        Dim before = Pdfs()
        AcceptDialogs(Sub() r.CmdPrint.PerformClick())
        WaitForNewPdf(before)
        r.Close()
    End Sub
End Class
