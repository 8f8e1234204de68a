Namespace ScreenShot
    Public Class ScreenCapture
        Public Function CaptureScreen() As Image
            Return Nothing
        End Function
        Public Sub CaptureWindowToFile(ByVal handle As IntPtr, ByVal filename As String, ByVal format As Imaging.ImageFormat)
        End Sub
    End Class
End Namespace
