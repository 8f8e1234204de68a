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
        ''' Returns a picture of the window (control) of the given handle with all it holds, each
        ''' control drawn by itself, so parts scrolled or moved off the screen come out too.
        ''' </summary>
        Public Function CaptureWindow(ByVal handle As IntPtr) As Image
            Dim ctl As Control = Control.FromHandle(handle)
            Dim img As New Bitmap(ctl.ClientSize.Width, ctl.ClientSize.Height)
            Using g As Graphics = Graphics.FromImage(img)
                DrawControl(ctl, g, ctl.PointToScreen(Point.Empty))
            End Using
            Return img
        End Function

        ''' <summary>
        ''' Saves the window (control) of the given handle as CaptureWindow pictures it to fileName in
        ''' the given format, through a stream so that the path goes through the runtime's file calls.
        ''' </summary>
        Public Sub CaptureWindowToFile(ByVal handle As IntPtr, ByVal filename As String, ByVal format As Imaging.ImageFormat)
            Using img As Image = CaptureWindow(handle), fs As New IO.FileStream(filename, IO.FileMode.Create)
                img.Save(fs, format)
            End Using
        End Sub

        ''' <summary>
        ''' Draws ctl and then its visible children over it; origin is the screen point of the
        ''' picture's top left corner. Mono's DrawToBitmap draws a control without its children.
        ''' </summary>
        Private Sub DrawControl(ByVal ctl As Control, ByVal g As Graphics, ByVal origin As Point)
            Dim at As Point = ctl.PointToScreen(Point.Empty) - New Size(origin)
            Using part As New Bitmap(ctl.Width, ctl.Height)
                ctl.DrawToBitmap(part, New Rectangle(Point.Empty, ctl.Size))
                g.DrawImage(part, at)
            End Using
            ' Mono keeps the text of an editable combo box in an inner box that is not among its Controls.
            If TypeOf ctl Is ComboBox AndAlso CType(ctl, ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then
                TextRenderer.DrawText(g, ctl.Text, ctl.Font, at + New Size(3, 3), ctl.ForeColor)
            End If
            For i As Integer = ctl.Controls.Count - 1 To 0 Step -1
                Dim child As Control = ctl.Controls(i)
                If child.Visible AndAlso child.Width > 0 AndAlso child.Height > 0 Then DrawControl(child, g, origin)
            Next
        End Sub
    End Class
End Namespace
