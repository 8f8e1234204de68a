<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    ' Milk of parity p (grid column p) at test row r, as the chart draws it.
    Private Function Curve(f As markov.Form1, p As Integer, r As Integer) As Double
        Return f.ChLact.Series(p - 1).Points(r).YValue
    End Function

    <Fact>
    Public Sub Start_fills_the_fourteen_lactation_data_sets()
        Dim f = StartForm1()
        Assert.Equal(14, f.CmbLact.Items.Count)
        Assert.Equal(14, f.GridLact.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        For p = 1 To 3
            Assert.Equal(14, f.ChLact.Series(p - 1).Points.Count)
            Assert.Equal(CDbl(f.GridLact.Item(p, 4).Value), Curve(f, p, 4))
        Next
    End Sub

    <Fact>
    Public Sub Another_data_set_changes_the_grid_and_the_curves()
        Dim f = StartForm1()
        Dim first = Curve(f, 2, 3)
        f.CmbLact.SelectedIndex = 13
        Assert.NotEqual(first, Curve(f, 2, 3))
        Assert.Equal(CDbl(f.GridLact.Item(2, 3).Value), Curve(f, 2, 3))
        ' The data sets are laid out one under the other: the last one starts at a first test day.
        Assert.InRange(CDbl(f.GridLact.Item(0, 0).Value), 1, 10)
    End Sub

    <Fact>
    Public Sub Editing_the_grid_redraws_the_curves()
        Dim f = StartForm1()
        f.GridLact.Item(1, 6).Value = 88
        Assert.Equal(88, Curve(f, 1, 6))
        Assert.True(f.lactIsChanged)
    End Sub
End Class
