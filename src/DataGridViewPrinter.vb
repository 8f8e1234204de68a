''' <summary>
''' Prints the rows of a DataGridView as a table under a title and a comment line.
''' </summary>
Public Class DataGridViewPrinter
    Private Shared grid As DataGridView
    Private Shared title, comment As String
    Private Shared nextRow As Integer

    ''' <summary>
    ''' Prints grid. preview shows the pages in a preview window (printed from there); showDialog
    ''' first lets the user pick the printer, and Cancel there prints nothing.
    ''' </summary>
    Public Shared Sub StartPrint(ByVal grid As DataGridView, ByVal preview As Boolean, ByVal showDialog As Boolean, ByVal title As String, ByVal comment As String)
        DataGridViewPrinter.grid = grid
        DataGridViewPrinter.title = title
        DataGridViewPrinter.comment = comment
        Using doc As New Printing.PrintDocument
            AddHandler doc.BeginPrint, Sub() nextRow = 0
            AddHandler doc.PrintPage, AddressOf PrintPage
            If showDialog Then
                Using dlg As New PrintDialog
                    dlg.Document = doc
                    If dlg.ShowDialog() <> DialogResult.OK Then Return
                End Using
            End If
            If preview Then
                Using dlg As New PrintPreviewDialog
                    dlg.Document = doc
                    dlg.ShowDialog()
                End Using
            Else
                doc.Print()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Draws the title and comment, then the column headers and as many rows as fit on the page,
    ''' each column as many points wide as the grid's is pixels; the rows left over go on the next
    ''' page. All is drawn in points: Mono's printing places text in points whatever the page unit.
    ''' </summary>
    Private Shared Sub PrintPage(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs)
        Dim g As Graphics = e.Graphics
        g.PageUnit = GraphicsUnit.Point
        Dim left As Single = e.MarginBounds.Left * 0.72F, bottom As Single = e.MarginBounds.Bottom * 0.72F
        Dim x As Single, y As Single = e.MarginBounds.Top * 0.72F
        Dim rowHeight As Single = grid.Font.GetHeight(g) + 4
        Using titleFont As New Font(grid.Font.FontFamily, 14, FontStyle.Bold), headFont As New Font(grid.Font, FontStyle.Bold)
            g.DrawString(title, titleFont, Brushes.Black, left, y)
            y += titleFont.GetHeight(g) + 4
            g.DrawString(comment, grid.Font, Brushes.Black, left, y)
            y += rowHeight * 2
            Dim row As Integer = -1
            Do
                x = left
                For Each col As DataGridViewColumn In grid.Columns
                    If col.Visible Then
                        Dim cell As New RectangleF(x, y, col.Width, rowHeight)
                        If row < 0 Then
                            g.FillRectangle(Brushes.LightGray, cell)
                            g.DrawString(col.HeaderText, headFont, Brushes.Black, cell)
                        Else
                            g.DrawString(CStr(grid.Rows(row).Cells(col.Index).FormattedValue), grid.Font, Brushes.Black, cell)
                        End If
                        g.DrawRectangle(Pens.Black, cell.X, cell.Y, cell.Width, cell.Height)
                        x += cell.Width
                    End If
                Next
                y += rowHeight
                row = If(row < 0, nextRow, row + 1)
            Loop While row < grid.Rows.Count AndAlso Not grid.Rows(row).IsNewRow AndAlso y + rowHeight <= bottom
            nextRow = row
            e.HasMorePages = row < grid.Rows.Count AndAlso Not grid.Rows(row).IsNewRow
        End Using
    End Sub
End Class
