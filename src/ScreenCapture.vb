Namespace ScreenShot
    ''' <summary>
    ''' Takes pictures of the screen and of single windows (controls) of this program.
    ''' </summary>
    Public Class ScreenCapture
        ''' <summary>
        ''' Returns a picture of the whole primary screen.
        ''' </summary>
        Public Function CaptureScreen() As Image
            Dim bounds As Rectangle = Screen.PrimaryScreen.Bounds
            Dim img As New Bitmap(bounds.Width, bounds.Height)
            Using g As Graphics = Graphics.FromImage(img)
                g.CopyFromScreen(bounds.Location, Point.Empty, bounds.Size)
            End Using
            Return img
        End Function

        ''' <summary>
        ''' Saves the window (control) of the given handle, as it is shown on the screen, to fileName
        ''' in the given format. The file is written through a stream so that the path goes through
        ''' the runtime's own file calls.
        ''' </summary>
        Public Sub CaptureWindowToFile(ByVal handle As IntPtr, ByVal filename As String, ByVal format As Imaging.ImageFormat)
            Dim ctl As Control = Control.FromHandle(handle)
            Dim area As Rectangle = ctl.RectangleToScreen(ctl.ClientRectangle)
            Using img As New Bitmap(area.Width, area.Height)
                Using g As Graphics = Graphics.FromImage(img)
                    g.CopyFromScreen(area.Location, Point.Empty, area.Size)
                End Using
                Using fs As New IO.FileStream(filename, IO.FileMode.Create)
                    img.Save(fs, format)
                End Using
            End Using
        End Sub
    End Class
End Namespace
