Imports System.IO
Imports System.Net

''' <summary>
''' Shows the installed and the available version with the patch notes from the update folder at
''' linkAddress, and on Update replaces the program file with the one there.
''' </summary>
Public Class frmUpdater
    ' The program's folder; checkVersion deletes markovChain.old here.
    Public MyDirectory As String = Application.StartupPath

    ' Whether the update site answers. checkConnection reads this on its own thread, so it is
    ' Shared: no form is made there.
    Public Shared ReadOnly Property InternetConnection() As Boolean
        Get
            Try
                Dim request As WebRequest = WebRequest.Create(linkAddress & "version.txt")
                request.Timeout = 5000
                request.GetResponse().Close()
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Get
    End Property

    Private Sub frmUpdater_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LblInstalled.Text = Me.ProductVersion
        Try
            Dim myWeb As New WebClient
            ' As in checkVersion, the first comma-separated field of version.txt is the version.
            LblAvailable.Text = myWeb.DownloadString(linkAddress & "version.txt").Split(",")(0)
            TxtNotes.Text = myWeb.DownloadString(linkAddress & "PatchNotes.txt")
            CmdUpdate.Enabled = New Version(Me.ProductVersion) < New Version(LblAvailable.Text.Trim())
        Catch ex As Exception
            LblAvailable.Text = "not available"
            TxtNotes.Text = ex.Message
            CmdUpdate.Enabled = False
        End Try
    End Sub

    Private Sub CmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpdate.Click
        Dim exeFile As String = Application.ExecutablePath
        Dim newFile As String = Path.Combine(MyDirectory, "markovChain.new")
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The update folder holds the program file under the running one's name. The running
            ' file is moved aside as markovChain.old, which checkVersion deletes at the next start.
            Dim myWeb As New WebClient
            myWeb.DownloadFile(linkAddress & Path.GetFileName(exeFile), newFile)
            File.Move(exeFile, Path.Combine(MyDirectory, "markovChain.old"))
            File.Move(newFile, exeFile)
            CmdUpdate.Enabled = False
            MsgBox("Version " & LblAvailable.Text & " is installed. Please restart the program.", MsgBoxStyle.Information, "Update")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Update Error!")
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub CmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdClose.Click
        Me.Close()
    End Sub
End Class
