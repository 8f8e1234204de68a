''' <summary>
''' Checks how the reproduction tab's program boxes react to the first-service choice: which
''' controls get locked, shown or reset, and when a program is refused. Each test starts from
''' NextForm, a fresh Form1 taken past the lactation step. The tests set combo indexes directly, so
''' they rely on entries such as 13, 14, 16 and 20 keeping their places in the program list.
''' </summary>
Public Class ReproTests
    Private Function NextForm() As markov.Form1
        Dim f = StartForm1()
        f.CmdNextRep.PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub Heat_detection_for_first_service_forces_it_for_second_service()
        Dim f = NextForm()
        ' Index 14 is heat detection. The second-service box takes it over and is locked, while
        ' the alternative's second box stays free until its own first box does the same.
        f.CmbFiSer.SelectedIndex = 14
        Assert.Equal("Heat detection", f.CmbSecSer.Text)
        Assert.False(f.CmbSecSer.Enabled)
        Assert.True(f.panHeat.Visible)
        Assert.True(f.CmbSecSer2.Enabled)
        f.CmbFiSer2.SelectedIndex = 14
        Assert.Equal("Heat detection", f.CmbSecSer2.Text)
        Assert.False(f.CmbSecSer2.Enabled)
        f.CmbFiSer.SelectedIndex = 0
        Assert.True(f.CmbSecSer.Enabled)
    End Sub

    <Fact>
    Public Sub A_select_program_is_refused_and_the_first_entry_comes_back()
        Dim f = NextForm()
        ' The refusal comes from the selection change itself, so the assignment runs under
        ' AnswerMessages, which clicks the message box away and records its text.
        AnswerMessages(Sub() f.CmbFiSer.SelectedIndex = 16)
        Assert.Contains("This program is not accessible in this version!", Messages)
        Assert.Equal(0, f.CmbFiSer.SelectedIndex)
    End Sub

    <Fact>
    Public Sub Synchronized_programs_set_heat_breeding_before_timed_AI()
        Dim f = NextForm()
        f.CmbFiSer.SelectedIndex = 13    ' G-6-G
        Assert.Equal(0, f.HBBFTAI.Value)
        Assert.False(f.HBBFTAI.Enabled)
        f.CmbFiSer.SelectedIndex = 4     ' Ovsynch, first injection before the waiting period ends
        Assert.Equal(0, f.HBBFTAI.Value)
        f.CmbFiSer.SelectedIndex = 0
        Assert.Equal(60, f.HBBFTAI.Value)
        Assert.True(f.HBBFTAI.Enabled)
    End Sub

    <Fact>
    Public Sub Cherry_pick_shows_its_heat_shares_and_caps_them_at_100()
        Dim f = NextForm()
        Assert.False(f.ChkCherryPick.Visible)
        f.CmbFiSer.SelectedIndex = 20
        Assert.EndsWith("+CherryPick", f.CmbFiSer.Text)
        Assert.True(f.ChkCherryPick.Visible)
        Assert.False(f.HBBFTAI.Enabled)
        ' The first injection is put 10 days past the waiting period. Raising one of program 1's
        ' three heat shares to 60 must then leave the other shares giving way, so the sum stays
        ' 100.
        f.NDIM1stInj.Value = f.NumVWP.Value + 10
        f.ChkCherryPick.Checked = True
        Assert.True(f.GrpCherry.Visible)
        Assert.True(f.PanChB1.Enabled)
        Assert.False(f.PanCherry2.Enabled)
        f.HBBFP1.Value = 60
        Assert.Equal(100, f.HBBFP1.Value + f.HBAFP1.Value + f.HBASP1.Value)
        Assert.Equal(60, f.HBBFP1.Value)
        f.ChkCherryPick.Checked = False
        Assert.False(f.GrpCherry.Visible)
        ' The alternative's after-share raised past 100 while its last share is 0 takes the rest
        ' from its share before.
        f.CmbFiSer2.SelectedIndex = 20
        f.NDIM1stInj2.Value = f.NumVWP2.Value + 10
        f.ChkCherryPick.Checked = True
        Assert.True(f.PanChB2.Enabled)
        f.HBASP2.Value = 0
        ' 101 - HBBFP2 asks for one point more than the room left while the last share is already
        ' 0.
        f.HBAFP2.Value = 101 - f.HBBFP2.Value
        Assert.Equal(100, f.HBBFP2.Value + f.HBAFP2.Value + f.HBASP2.Value)
        Assert.Equal(0, f.HBASP2.Value)
    End Sub
End Class
