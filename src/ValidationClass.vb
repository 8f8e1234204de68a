Public Class ValidationClass
    Public Function lactValidate() As Boolean
        Return True
    End Function
End Class
