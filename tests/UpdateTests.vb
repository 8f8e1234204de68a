Imports System.Reflection

''' <summary>
''' Checks the start-up update check and the About tab's links against a local HTTP server, or a
''' free port where nothing answers. linkAddress and PATH are restored afterwards because later
''' tests share them.
''' </summary>
Public Class UpdateTests
    ' A free port on 127.0.0.1, with nothing listening once this returns.
    Private Function FreePort() As Integer
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        ' Port 0 lets the system choose a port. The number is read before Stop releases it.
        FreePort = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
    End Function

    ' Opens frmUpdater anew through the About tab's button.
    Private Function OpenUpdater(f As markov.Form1) As markov.frmUpdater
        ' Clearing the default instance makes the next access build a new form, so its labels show
        ' what this click fetched rather than an earlier one.
        markov.My.MyProject.Forms.frmUpdater = Nothing
        f.TabPar.SelectedTab = f.TabAbout
        f.cmdUpdateCheck.PerformClick()
        Return markov.My.MyProject.Forms.frmUpdater
    End Function

    <Fact>
    Public Sub Start_offers_the_version_of_the_update_site()
        ' A unique temporary folder is the site root. version.txt holds the version, a comma and a
        ' description, and PatchNotes.txt holds the notes the updater shows.
        Dim site = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "markov-site-" & Guid.NewGuid().ToString("N"))).FullName
        IO.File.WriteAllText(IO.Path.Combine(site, "version.txt"), "9.9.9,test release")
        IO.File.WriteAllText(IO.Path.Combine(site, "PatchNotes.txt"), "Version 9.9.9 notes")
        Dim port = FreePort()
        ' timeout bounds the server should the test host die; TERM to timeout stops the server.
        Dim server = Process.Start(New ProcessStartInfo("timeout", "120 python3 -m http.server " & port & " --bind 127.0.0.1 --directory " & site) With {.UseShellExecute = False, .RedirectStandardError = True, .RedirectStandardOutput = True})
        ' The server's output is read asynchronously so its pipes cannot fill up and stall it.
        server.BeginOutputReadLine()
        server.BeginErrorReadLine()
        Dim oldLink = markov.MainModule.linkAddress
        Try
            ' Polls for up to 0.2 minutes until a TCP connect succeeds, since the server process
            ' needs time before it listens.
            WaitFor(Function()
                        Try
                            Using c As New Net.Sockets.TcpClient("127.0.0.1", port)
                            End Using
                            Return True
                        Catch
                            Return False
                        End Try
                    End Function, 0.2)
            ' linkAddress must point at the local server before the form starts, because the check
            ' begins with the form.
            markov.MainModule.linkAddress = "http://127.0.0.1:" & port & "/"
            Dim f As markov.Form1 = Nothing
            ' Starting inside AnswerMessages lets the availability message be clicked and
            ' recorded. The wait ends once the check has enabled CmdUpdateTool.
            AnswerMessages(Sub()
                               f = StartForm1()
                               WaitFor(Function() f.CmdUpdateTool.Enabled, 0.5)
                           End Sub)
            Assert.Equal("Update to 9.9.9", f.CmdUpdateTool.Text)
            Assert.Contains(Messages, Function(m) m.Contains("9.9.9 is now available"))
            Dim u = OpenUpdater(f)
            Assert.Equal(f.ProductVersion, u.LblInstalled.Text)
            Assert.Equal("9.9.9", u.LblAvailable.Text)
            Assert.Equal("Version 9.9.9 notes", u.TxtNotes.Text)
            Assert.True(u.CmdUpdate.Enabled)
            u.Close()
            ' The installed version, written with a line end, is no update.
            IO.File.WriteAllText(IO.Path.Combine(site, "version.txt"), f.ProductVersion & vbLf)
            AnswerMessages(Sub()
                               f = StartForm1()
                               ' checkThread is private, so it is read through reflection. Waiting
                               ' for it to end makes the missing message and the disabled button a
                               ' final result rather than something not yet reached.
                               Dim check = CType(GetType(markov.Form1).GetField("checkThread", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), Threading.Thread)
                               WaitFor(Function() Not check.IsAlive, 0.5)
                           End Sub)
            Assert.False(f.CmdUpdateTool.Enabled)
            Assert.DoesNotContain(Messages, Function(m) m.Contains("is now available"))
            u = OpenUpdater(f)
            Assert.False(u.CmdUpdate.Enabled)
            u.Close()
        Finally
            markov.MainModule.linkAddress = oldLink
            ' The TERM signal goes to the timeout process, which ends the server. Kill after 5
            ' seconds handles a server that does not exit, and the site folder is removed last.
            Process.Start("sh", "-c ""kill -TERM " & server.Id & """").WaitForExit()
            If Not server.WaitForExit(5000) Then server.Kill()
            IO.Directory.Delete(site, True)
        End Try
    End Sub

    <Fact>
    Public Sub Start_without_update_site_keeps_update_disabled()
        Dim oldLink = markov.MainModule.linkAddress
        ' With nothing listening on the free port, the check cannot connect, and the form must
        ' still start with update left disabled.
        markov.MainModule.linkAddress = "http://127.0.0.1:" & FreePort() & "/"
        Try
            Dim f = StartForm1()
            ' Lets the start-up check (checkThread) end.
            Dim check = CType(GetType(markov.Form1).GetField("checkThread", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), Threading.Thread)
            WaitFor(Function() Not check.IsAlive, 0.5)
            ' The 14 lactation sets show that the rest of start-up went on after the failed check.
            Assert.Equal(14, f.CmbLact.Items.Count)
            Assert.False(f.CmdUpdateTool.Enabled)
            Dim u = OpenUpdater(f)
            Assert.Equal("not available", u.LblAvailable.Text)
            Assert.False(u.CmdUpdate.Enabled)
            u.Close()
        Finally
            markov.MainModule.linkAddress = oldLink
        End Try
    End Sub

    ' The link hands the PDF beside the exe to xdg-open; a stand-in xdg-open first on PATH records it.
    <Fact>
    Public Sub Pdf_link_opens_the_instructions()
        Dim bin = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "markov-bin-" & Guid.NewGuid().ToString("N"))).FullName
        Dim record = IO.Path.Combine(bin, "opened")
        ' The script writes its working directory joined with its argument into the record file,
        ' so a relative argument still yields a full path.
        IO.File.WriteAllText(IO.Path.Combine(bin, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$PWD/$1"" > """ & record & """" & vbLf)
        ' WriteAllText gives no execute bit, so chmod is needed before the script can run from
        ' PATH.
        Process.Start("chmod", "+x " & IO.Path.Combine(bin, "xdg-open")).WaitForExit()
        Dim oldPath = Environment.GetEnvironmentVariable("PATH")
        ' Putting bin first on PATH makes the script be found ahead of any system xdg-open.
        Environment.SetEnvironmentVariable("PATH", bin & ":" & oldPath)
        Try
            Dim f = StartForm1()
            f.TabPar.SelectedTab = f.TabAbout
            ' OnLinkClicked is protected, so the click is raised through reflection with the
            ' label's first link.
            GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.LnkPdf, {New LinkLabelLinkClickedEventArgs(f.LnkPdf.Links(0))})
            WaitFor(Function() IO.File.Exists(record) AndAlso IO.File.ReadAllText(record).Trim() <> "", 0.5)
            Dim opened = IO.File.ReadAllText(record).Trim()
            ' The recorded path must name the instructions PDF in the program's start-up folder,
            ' and that file must exist.
            Assert.Equal("GALNENIA-DairyRepro$-Instructions.pdf", IO.Path.GetFileName(opened))
            Assert.Equal(IO.Path.GetFullPath(Application.StartupPath), IO.Path.GetDirectoryName(opened))
            Assert.True(IO.File.Exists(opened))
        Finally
            Environment.SetEnvironmentVariable("PATH", oldPath)
            ' PATH is restored before the folder is deleted, so no later process looks up the
            ' removed script.
            IO.Directory.Delete(bin, True)
        End Try
    End Sub
End Class
