Imports System.Reflection

' Clicks the program's hidden buttons, answers its print dialogs
' and finds the PDFs the stand-in printer writes.
Module UserHost
    Public ReadOnly PdfFolder As String = IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")

    ' Raises Click as the button's own OnClick does; PerformClick does nothing on a button that is not shown.
    Public Sub ClickHidden(button As Button)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(button, {EventArgs.Empty})
    End Sub

    ' Runs an action while a timer accepts each modal dialog it opens (the print dialog's OK).
    Public Sub AcceptDialogs(action As Action)
        WhileAnswering(action, Sub(frm) If frm.Modal AndAlso frm.AcceptButton IsNot Nothing Then frm.AcceptButton.PerformClick())
    End Sub

    Public Function Pdfs() As String()
        Return If(IO.Directory.Exists(PdfFolder), IO.Directory.GetFiles(PdfFolder, "*.pdf"), {})
    End Function

    ' Waits for a PDF that is not among the given ones.
    Public Sub WaitForNewPdf(before As String())
        WaitFor(Function() Pdfs().Except(before).Any(Function(pdf) IO.File.ReadAllText(pdf).StartsWith("%PDF")))
    End Sub
End Module
