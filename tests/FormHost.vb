Imports System.Reflection

' Makes Form1 as the program does (its default instance) and answers its message boxes.
Module FormHost
    Public Messages As New List(Of String)

    ' The forms still open when the test host exits are closed then, so that Mono does not finalize
    ' their controls after its X11 driver is gone (a crash that fails the run after the summary).
    Sub New()
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub()
                                                            For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
                                                                frm.Close()
                                                            Next
                                                        End Sub
    End Sub

    Public Function StartForm1(Optional role As String = "") As markov.Form1
        Dim status As String = IO.Path.Combine(Application.StartupPath, "Status.txt")
        If role = "" Then IO.File.Delete(status) Else IO.File.WriteAllText(status, role)
        markov.MainModule.Admin = False
        markov.MainModule.MainAdmin = False
        ' The form of the test before is closed as its user does: FormClosing stops its start-up
        ' update check, whose Invoke on a form only disposed would throw on that thread.
        Dim before = markov.My.MyProject.Forms.m_Form1
        If before IsNot Nothing AndAlso Not before.IsDisposed Then before.Close()
        markov.My.MyProject.Forms.Form1 = Nothing
        Messages.Clear()
        Dim f As markov.Form1 = markov.My.MyProject.Forms.Form1
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ' Runs an action while a timer answers each message box it opens with its first button
    ' (OK, Yes), keeping the texts in Messages.
    Public Sub AnswerMessages(action As Action)
        WhileAnswering(action, Sub(frm)
                                   Dim text = frm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                   If text IsNot Nothing Then
                                       Messages.Add(CStr(text.GetValue(frm)))
                                       CType(frm.GetType().GetField("buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), Button())(0).PerformClick()
                                   End If
                               End Sub)
    End Sub

    ' Runs an action while a timer hands each open form to answer.
    Public Sub WhileAnswering(action As Action, answer As Action(Of Form))
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   answer(frm)
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Stop()
        End Try
    End Sub

    ' Lets the form work until done() holds, at most the given minutes.
    Public Sub WaitFor(done As Func(Of Boolean), Optional minutes As Double = 1)
        Dim until = Now.AddMinutes(minutes)
        While Not done() AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(1)
        End While
        Assert.True(done(), "timed out")
    End Sub
End Module
