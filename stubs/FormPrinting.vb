' Stand-in for the FormPrinting printing library, which can't be had here.
' Form1 only declares a field of this type; nothing is called on it.
Namespace Global.FormPrinting
    Public Class FormPrinting
    End Class
End Namespace
