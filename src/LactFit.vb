Namespace Global.WGL_Dll
    Public Module LactFit
        Public X() As Double
        Public Y() As Double
        Public Model As String
        Public Deriv_Approx As Boolean
        Public Sub LMNoLinearFit(ByVal X() As Double, ByVal Y() As Double, ByRef c() As Double, ByRef minF As Double, ByRef iter As Long, ByVal maxFun As Long)
        End Sub
    End Module
End Namespace
