' Makes Form1 as the program does (its default instance) and answers its message boxes.
Module FormHost
    Public Messages As New List(Of String)

    Public Function StartForm1(Optional role As String = "") As markov.Form1
        Dim status As String = IO.Path.Combine(Application.StartupPath, "Status.txt")
        If role = "" Then IO.File.Delete(status) Else IO.File.WriteAllText(status, role)
        markov.MainModule.Admin = False
        markov.MainModule.MainAdmin = False
        markov.My.MyProject.Forms.Form1 = Nothing
        Messages.Clear()
        Dim f As markov.Form1 = markov.My.MyProject.Forms.Form1
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ' Runs an action while a timer closes each message box that it opens, keeping their texts.
    Public Sub AnswerMessages(action As Action)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If frm.GetType().Name.Contains("MessageBox") Then
                                       Messages.Add(String.Join(" ", frm.Controls.Cast(Of Control).Select(Function(c) c.Text)) & " " & frm.Text)
                                       frm.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Stop()
        End Try
    End Sub
End Module
