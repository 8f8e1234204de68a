Public Class frmUpdater
    Inherits System.Windows.Forms.Form
    Public InternetConnection As Boolean
    Public MyDirectory As String
End Class
