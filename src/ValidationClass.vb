''' <summary>
''' Checks the input of the running Form1 before CmdRun2 goes on.
''' </summary>
Public Class ValidationClass
    ''' <summary>
    ''' True when GridLact holds what XYdirect and fitCurve need: at least 4 rows with days in milk,
    ''' and in each of them nonzero days in milk and milk for the three parities.
    ''' </summary>
    Public Function lactValidate() As Boolean
        Dim grid As DataGridView = My.Forms.Form1.GridLact
        Dim n As Integer = My.Forms.Form1.datarow(grid)
        If n < 4 Then Return False
        For i As Integer = 0 To n - 1
            For col As Integer = 0 To 3
                Dim v As Object = grid.Rows(i).Cells(col).Value
                If Not IsNumeric(v) OrElse CDbl(v) = 0 Then Return False
            Next
        Next
        Return True
    End Function
End Class
