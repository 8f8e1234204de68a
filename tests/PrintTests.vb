Public Class PrintTests
    ' CmdPrintPar is never shown (Visible False in the designer), so its Click is raised as the button would.
    <Fact>
    Public Sub PrintPar_prints_the_lactation_panel()
        Dim f = StartAnew()
        Dim before = Pdfs()
        ClickHidden(f.CmdPrintPar)
        WaitForNewPdf(before)
    End Sub

    <Fact>
    Public Sub Capture_buttons_save_the_results_panels_on_the_desktop()
        Dim f = StartAnew("AdminLogon")
        f.CmdNextRep.PerformClick()
        ClickHidden(f.Button2)
        f.TabPar.SelectedTab = f.TabResult
        Dim desktop = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        IO.Directory.CreateDirectory(desktop)
        For Each c In {New With {.Button = f.CmdPrint, .Panel = f.PanelUp, .File = "UpperPanel.jpg"},
                       New With {.Button = f.CmdPrintDown, .Panel = f.PanelDown, .File = "LowerPanel.jpg"}}
            Dim path = IO.Path.Combine(desktop, c.File)
            IO.File.Delete(path)
            c.Button.PerformClick()
            Using img = Drawing.Image.FromFile(path)
                Assert.Equal(Drawing.Imaging.ImageFormat.Jpeg, img.RawFormat)
                Assert.Equal(c.Panel.ClientSize, img.Size)
            End Using
        Next
    End Sub
End Class
