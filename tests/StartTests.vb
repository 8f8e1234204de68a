<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    <Fact>
    Public Sub Start_fills_the_fourteen_lactation_data_sets()
        Dim f = StartForm1()
        Assert.Equal(14, f.CmbLact.Items.Count)
        Assert.Equal(3, f.ChLact.Series.Count)
        Assert.Equal(14, f.ChLact.Series(0).Points.Count)
    End Sub
End Class
