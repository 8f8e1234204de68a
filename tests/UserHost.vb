Imports System.Reflection

' Closes the form before as its user does, clicks the program's hidden buttons, answers its print dialogs
' and finds the PDFs the stand-in printer writes.
Module UserHost
    Public ReadOnly PdfFolder As String = IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")

    ' StartForm1 after closing the form of the test before: its FormClosing stops its start-up update
    ' check, whose Invoke on a form only disposed throws on that thread and ends the test run.
    Public Function StartAnew(Optional role As String = "") As markov.Form1
        Dim before = markov.My.MyProject.Forms.m_Form1
        If before IsNot Nothing AndAlso Not before.IsDisposed Then before.Close()
        Return StartForm1(role)
    End Function

    ' Raises Click as the button's own OnClick does; PerformClick does nothing on a button that is not shown.
    Public Sub ClickHidden(button As Button)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(button, {EventArgs.Empty})
    End Sub

    ' Runs an action while a timer accepts each modal dialog it opens (the print dialog's OK).
    Public Sub AcceptDialogs(action As Action)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If frm.Modal AndAlso frm.AcceptButton IsNot Nothing Then frm.AcceptButton.PerformClick()
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Stop()
        End Try
    End Sub

    Public Function Pdfs() As String()
        Return If(IO.Directory.Exists(PdfFolder), IO.Directory.GetFiles(PdfFolder, "*.pdf"), {})
    End Function

    ' Waits for a PDF that is not among the given ones.
    Public Sub WaitForNewPdf(before As String())
        WaitFor(Function() Pdfs().Except(before).Any(Function(pdf) IO.File.ReadAllText(pdf).StartsWith("%PDF")))
    End Sub
End Module
