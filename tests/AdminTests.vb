Public Class AdminTests
    ' A percent cell's number.
    Private Function Pct(g As DataGridView, c As Integer, r As Integer) As Double
        Return CDbl(CStr(g(c, r).Value).TrimEnd(" "c, "%"c))
    End Function

    ' Each day's uninseminated share falls by that day's inseminations (0.02 points for rounding).
    Private Sub AssertOpenShareFallsByInseminations(g As DataGridView)
        For r = 0 To 749
            If Pct(g, 1, r) > 0 Then Assert.InRange(Pct(g, 3, r + 1) - (Pct(g, 3, r) - Pct(g, 1, r)), -0.02, 0.02)
        Next
    End Sub

    ' Under a culture whose week starts on Monday, the dynamics keep the calendar, count the
    ' heat-bred share before TAI in full, and let no day's inseminations be undone.
    <Fact>
    Public Sub ReproShow_dynamics_keep_the_week_and_every_insemination()
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.GetCultureInfo("en-GB")
        Try
            Dim f = StartForm1("AdminLogon")
            f.CmdNextRep.PerformClick()
            markov.My.MyProject.Forms.ReproDynamic = Nothing
            ' Ovsynch chosen with its first injection after the waiting period keeps 60% heat-bred
            ' before TAI; the injection then moved before the waiting period leaves a 2-day window.
            f.NDIM1stInj.Value = 70
            f.CmbFiSer.SelectedIndex = f.CmbFiSer.FindStringExact("Ovsynch-56")
            f.NDIM1stInj.Value = 40
            f.CmdReproShow.PerformClick()
            Dim dynamic = markov.My.MyProject.Forms.ReproDynamic
            For Each g In {dynamic.DataRepDynC, dynamic.DataRepDynA}
                AssertOpenShareFallsByInseminations(g)
                For r = 0 To 749
                    If CStr(g(6, r).Value) <> "" And CStr(g(6, r + 1).Value) <> "" Then
                        Dim day = CType([Enum].Parse(GetType(DayOfWeek), CStr(g(6, r).Value)), DayOfWeek)
                        Assert.Equal(CType((day + 1) Mod 7, DayOfWeek).ToString(), CStr(g(6, r + 1).Value))
                    End If
                Next
            Next
            Dim tai = Enumerable.Range(0, 751).First(Function(r) CStr(dynamic.DataRepDynC(5, r).Value) = "TAI")
            Assert.Equal(60, Enumerable.Range(0, tai).Sum(Function(r) Pct(dynamic.DataRepDynC, 1, r)), 1)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    ' Both programs check on Tuesdays and Fridays and give Ovsynch+CIDR as second service; the
    ' alternative's workers are doubled.
    <Fact>
    Public Sub ReproShow_costs_the_TAI_day_by_its_labour_and_the_checks_by_their_mean()
        Dim f = StartForm1("AdminLogon")
        f.CmdNextRep.PerformClick()
        markov.My.MyProject.Forms.ReproDynamic = Nothing
        For Each g In {f.DataHDays, f.DataHdays2}
            g(5, 3).Value = g(2, 3).Value
            g(5, 4).Value = g(2, 4).Value
        Next
        For c = 1 To 7
            f.DataHdays2(c, 0).Value = 2 * f.DataHDays(c, 0).Value
        Next
        f.CmbSecSer.SelectedIndex = f.CmbSecSer.FindStringExact("Ovsynch+CIDR")
        f.CmbSecSer2.SelectedIndex = f.CmbSecSer.SelectedIndex
        f.CmdReproShow.PerformClick()
        Dim dynamic = markov.My.MyProject.Forms.ReproDynamic
        ' The TAI day's cost (DaysinGCost) holds the injection labour, 1 $/cow more for the alternative.
        Assert.Equal(1, CDbl(dynamic.DataRepDynA(9, 0).Value) - CDbl(dynamic.DataRepDynC(9, 0).Value), 3)
        Dim check = dynamic.txtPregChkCost21.Text
        Assert.Equal(check, dynamic.txtPregChkCost11.Text)
        ' A heat-bred second service after the timed first one keeps the same mean check cost.
        f.CmbSecSer2.SelectedIndex = 14
        f.CmdReproShow.PerformClick()
        Assert.Equal(check, dynamic.txtPregChkCost21.Text)
    End Sub

    <Fact>
    Public Sub ReproShow_fills_both_programs_and_Button2_shows_the_summary()
        Dim f = StartForm1("AdminLogon")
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
        Dim f = StartForm1("AdminLogon")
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
        Dim f = StartForm1("MainAdminLogon")
        f.CmdNextRep.PerformClick()
        ' The alternative keeps an effective waiting period, the current program none.
        f.NumVWP2.Value = 60
        f.TabPar.SelectedTab = f.TabRun
        f.CmdInit.PerformClick()
        ' Lactation, day, pregnancy day, percent of the herd, sorted.
        Dim state = IO.Path.Combine(Application.StartupPath, f.TxtResLoad.Text & ".txt")
        Dim lines = {"1,60,0,30", "1,80,1,20", "2,150,100,30", "3,250,200,20"}
        IO.File.WriteAllLines(state, lines)
        Try
            f.CmdLoad.PerformClick()
            Assert.Equal("Average DIM 129", f.TxtAvgDIM1.Text)
            Assert.False(Double.IsNaN(CDbl(f.DataEconomic.Item(1, 0).Value)))
            ' The loaded file is let go, so it can be saved again.
            IO.File.WriteAllLines(state, lines)
            ' With own data, the performance grid gives the alternative its adjusted rate column
            ' too, and each row's calving interval follows from its days open.
            f.TxtProgram.Text = "2"
            f.CmdLoad.PerformClick()
            f.ChkOwndata.Checked = True
            f.TxtProgram.Text = "1"
            f.CmdLoad.PerformClick()
            Assert.Equal(5, f.Data21dPR.Columns.Count)
            For r = 0 To 1
                Assert.InRange(CDbl(f.Data21dPR(4, r).Value) - (CDbl(f.Data21dPR(3, r).Value) + 282) / 30, -0.05, 0.05)
            Next
        Finally
            IO.File.Delete(state)
        End Try
        ' A missing state file is not read.
        f.CmdLoad.PerformClick()
        ' Own data: the first lactation's pregnancy risks of HerdPars.xls start on day 50 with 0.01057.
        f.CmdInit.PerformClick()
        Assert.Equal(1.0, f.PregFact1(1, 50), 6)
        Assert.Equal(100 / (100 - 1.057), f.PregFact1(1, 51), 6)
    End Sub

    <Fact>
    Public Sub ReproForm_shows_programs_dynamics_and_prints_them()
        Dim f = StartForm1()
        f.Button1.PerformClick()
        Dim r = markov.My.MyProject.Forms.ReproForm
        Assert.True(r.CmbFiSer.Items.Count > 0 AndAlso r.CmbSecSer.Items.Count > 0)
        Assert.True(r.DataHdays.Rows.Count > 0 AndAlso r.DataPDays.Rows.Count > 0)
        ' GnRH-Ovsynch costs a second gestation day, which adds two columns before Accum %.
        r.CmbSecSer.SelectedIndex = r.CmbSecSer.FindStringExact("GnRH-Ovsynch")
        r.CmdShow.PerformClick()
        Assert.Equal(751, r.DataRepDyn.Rows.Count)
        Assert.Equal(13, r.DataRepDyn.Columns.Count)
        Assert.True(CDbl(r.DataRepDyn("Accum %", 700).Value) > 0)
        AssertOpenShareFallsByInseminations(r.DataRepDyn)
        Dim before = Pdfs()
        AcceptDialogs(Sub() r.CmdPrint.PerformClick())
        WaitForNewPdf(before)
        ' G-6-G allows no heat breeding before TAI, even when its first injection comes after VWP.
        r.CmbFiSer.SelectedIndex = r.CmbFiSer.FindStringExact("G-6-G")
        r.NDIM1stInj.Value = r.NumVWP.Value + 10
        GetType(Control).GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(r.NDIM1stInj, {EventArgs.Empty})
        Assert.False(r.HBBFTAI.Enabled)
        Assert.Equal(0, r.HBBFTAI.Value)
        r.Close()
    End Sub
End Class
