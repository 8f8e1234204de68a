' Builds two read-only comparison grids that set a "Current" scenario (column 1) beside an
' "Alternative" scenario (column 2). writeRepSummarry copies thirteen row captions from labels and
' the matching input values from the unsuffixed controls into column 1 and from the "2"-suffixed
' controls into column 2, then styles and sizes the grid. CullingData scales the culling and
' mortality fields of both scenarios by 365 into four rows. It then fills a Diff column from the
' cells it has just written. Both methods rebuild their grid from scratch, so they can be called
' again whenever the inputs change.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'global var
    Dim r As Byte

    Sub writeRepSummarry()
        ' Removing every column also removes the existing rows, so each call starts from an empty
        ' grid and Rows.Add(13) below gives exactly thirteen rows.
        Me.DataRepSummary.Columns.Clear()
        Me.DataRepSummary.Font = New Drawing.Font("Arial", 11, FontStyle.Bold)

        Me.DataRepSummary.Columns.Add("Col", "Item")
        Me.DataRepSummary.Columns.Add("Current", "Current")
        Me.DataRepSummary.Columns.Add("Alternative", "Alternative")

        ' Thirteen rows, one per caption label Lbl1 to Lbl13; Item(column, row) below addresses
        ' cells as column first, then row.
        Me.DataRepSummary.Rows.Add(13)

        Me.DataRepSummary.Item(0, 0).Value = Me.Lbl1.Text
        Me.DataRepSummary.Item(0, 1).Value = Me.Lbl2.Text
        Me.DataRepSummary.Item(0, 2).Value = Me.Lbl3.Text
        Me.DataRepSummary.Item(0, 3).Value = Me.Lbl4.Text
        Me.DataRepSummary.Item(0, 4).Value = Me.Lbl5.Text
        Me.DataRepSummary.Item(0, 5).Value = Me.Lbl6.Text
        Me.DataRepSummary.Item(0, 6).Value = Me.Lbl7.Text
        Me.DataRepSummary.Item(0, 7).Value = Me.Lbl8.Text
        Me.DataRepSummary.Item(0, 8).Value = Me.Lbl9.Text
        Me.DataRepSummary.Item(0, 9).Value = Me.Lbl10.Text
        Me.DataRepSummary.Item(0, 10).Value = Me.Lbl11.Text
        Me.DataRepSummary.Item(0, 11).Value = Me.Lbl12.Text
        Me.DataRepSummary.Item(0, 12).Value = Me.Lbl13.Text

        ' Rows 0 to 6 of the Current column take the same inputs in the same order as the
        ' Alternative column below, so the captions line up for both scenarios.
        Me.DataRepSummary.Item(1, 0).Value = Me.CmbFiSer.Text
        Me.DataRepSummary.Item(1, 1).Value = Me.CmbSecSer.Text
        Me.DataRepSummary.Item(1, 2).Value = Me.NumVWP.Value
        Me.DataRepSummary.Item(1, 3).Value = Me.DIMCut.Value
        Me.DataRepSummary.Item(1, 4).Value = Me.NumMilk.Value
        Me.DataRepSummary.Item(1, 5).Value = Me.NDIM1stInj.Value
        Me.DataRepSummary.Item(1, 6).Value = Me.NIBI.Value

        ' Three cases decide rows 7 and 8. If the first-service text ends with "Pick" and
        ' NDIM1stInj exceeds NumVWP (e.g. 50 > 45), three comma-joined values are shown. If the
        ' text ends with "Pick" otherwise, two values are shown. If it does not, one value is
        ' shown, or "--". Because `And` does not short-circuit, both tests are always evaluated.
        If Me.CmbFiSer.Text.EndsWith("Pick") And Me.NDIM1stInj.Value > Me.NumVWP.Value Then
            Me.DataRepSummary.Item(1, 7).Value = Me.HBBFP1.Text & "," & Me.HBAFP1.Text & "," & Me.HBASP1.Text
            Me.DataRepSummary.Item(1, 8).Value = Me.CRHBBFP1.Text & "," & Me.CRHBAFP1.Text & "," & Me.CRHBASP1.Text
            ' Tooltips are only set in the "Pick" branches; cells are recreated on each call, so
            ' the single-value case shows none.
            DataRepSummary.Item(1, 7).ToolTipText = "Comma seperated heat breds for" & vbCrLf & "Presynch-Ovsynch+cherryPick"
            DataRepSummary.Item(1, 8).ToolTipText = "Comma seperated conception rates for" & vbCrLf & "Presynch-Ovsynch+cherryPick"
        ElseIf Me.CmbFiSer.Text.EndsWith("Pick") Then
            Me.DataRepSummary.Item(1, 7).Value = Me.HBAFP1.Text & "," & Me.HBASP1.Text
            Me.DataRepSummary.Item(1, 8).Value = Me.CRHBAFP1.Text & "," & Me.CRHBASP1.Text
            DataRepSummary.Item(1, 7).ToolTipText = "Comma seperated heat breds for" & vbCrLf & "Presynch-Ovsynch+cherryPick"
            DataRepSummary.Item(1, 8).ToolTipText = "Comma seperated conception rates for" & vbCrLf & "Presynch-Ovsynch+cherryPick"
        Else
            ' The enabled state of HBBFTAI decides between showing its value with CRHBBFTAI and
            ' showing "--" in both rows.
            If Me.HBBFTAI.Enabled Then
                Me.DataRepSummary.Item(1, 7).Value = Me.HBBFTAI.Value
                Me.DataRepSummary.Item(1, 8).Value = Me.CRHBBFTAI.Value
            Else
                Me.DataRepSummary.Item(1, 7).Value = "--"
                Me.DataRepSummary.Item(1, 8).Value = "--"
            End If

        End If
        ' Rows 9 to 12 are filled the same way whatever branch was taken above.
        Me.DataRepSummary.Item(1, 9).Value = Me.CRFSerTAI.Value
        Me.DataRepSummary.Item(1, 10).Value = Me.HBAFTAI.Value
        Me.DataRepSummary.Item(1, 11).Value = Me.CRHBAFTAI.Value
        Me.DataRepSummary.Item(1, 12).Value = Me.CRSecSerTAI.Value

        Me.DataRepSummary.Item(2, 0).Value = Me.CmbFiSer2.Text
        Me.DataRepSummary.Item(2, 1).Value = Me.CmbSecSer2.Text
        Me.DataRepSummary.Item(2, 2).Value = Me.NumVWP2.Value
        Me.DataRepSummary.Item(2, 3).Value = Me.DIMCut2.Value
        Me.DataRepSummary.Item(2, 4).Value = Me.NumMilk2.Value
        Me.DataRepSummary.Item(2, 5).Value = Me.NDIM1stInj2.Value
        Me.DataRepSummary.Item(2, 6).Value = Me.NIBI2.Value
        ' Same three-way choice as for the Current column, using the "2" controls.
        If Me.CmbFiSer2.Text.EndsWith("Pick") And Me.NDIM1stInj2.Value > Me.NumVWP2.Value Then
            Me.DataRepSummary.Item(2, 7).Value = Me.HBBFP2.Text & "," & Me.HBAFP2.Text & "," & Me.HBASP2.Text
            Me.DataRepSummary.Item(2, 8).Value = Me.CRHBBFP2.Text & "," & Me.CRHBAFP2.Text & "," & Me.CRHBASP2.Text
            DataRepSummary.Item(2, 7).ToolTipText = "Comma seperated heat breds for" & vbCrLf & "Presynch-Ovsynch+cherryPick"
            DataRepSummary.Item(2, 8).ToolTipText = "Comma seperated conception rates for" & vbCrLf & "Presynch-Ovsynch+cherryPick"
        ElseIf Me.CmbFiSer2.Text.EndsWith("Pick") Then
            Me.DataRepSummary.Item(2, 7).Value = Me.HBAFP2.Text & "," & Me.HBASP2.Text
            Me.DataRepSummary.Item(2, 8).Value = Me.CRHBAFP2.Text & "," & Me.CRHBASP2.Text
            DataRepSummary.Item(2, 7).ToolTipText = "Comma seperated heat breds for" & vbCrLf & "Presynch-Ovsynch+cherryPick"
            DataRepSummary.Item(2, 8).ToolTipText = "Comma seperated conception rates for" & vbCrLf & "Presynch-Ovsynch+cherryPick"
        Else
            If Me.HBBFTAI2.Enabled Then
                Me.DataRepSummary.Item(2, 7).Value = Me.HBBFTAI2.Value
                Me.DataRepSummary.Item(2, 8).Value = Me.CRHBBFTAI2.Value
            Else
                Me.DataRepSummary.Item(2, 7).Value = "--"
                Me.DataRepSummary.Item(2, 8).Value = "--"
            End If

        End If
        Me.DataRepSummary.Item(2, 9).Value = Me.CRFSerTAI2.Value
        Me.DataRepSummary.Item(2, 10).Value = Me.HBAFTAI2.Value
        Me.DataRepSummary.Item(2, 11).Value = Me.CRHBAFTAI2.Value
        Me.DataRepSummary.Item(2, 12).Value = Me.CRSecSerTAI2.Value

        ' Row headers are hidden, sorting is turned off and all columns are read-only, so the grid
        ' only displays values.
        Me.DataRepSummary.RowHeadersVisible = False
        Me.DataRepSummary.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataRepSummary.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataRepSummary.Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataRepSummary.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.DataRepSummary.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.DataRepSummary.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.DataRepSummary.Columns(0).ReadOnly = True
        Me.DataRepSummary.Columns(1).ReadOnly = True
        Me.DataRepSummary.Columns(2).ReadOnly = True
        ' Custom header back colors only take effect with header visual styles off. The Current
        ' header is given a red tone and the Alternative header a blue one.
        Me.DataRepSummary.EnableHeadersVisualStyles = False
        Me.DataRepSummary.Columns(1).HeaderCell.Style.BackColor = Color.FromArgb(192, 80, 77)
        Me.DataRepSummary.Columns(1).HeaderCell.Style.ForeColor = Color.White
        Me.DataRepSummary.Columns(2).HeaderCell.Style.BackColor = Color.FromArgb(55, 96, 145)
        Me.DataRepSummary.Columns(2).HeaderCell.Style.ForeColor = Color.White
        Me.DataRepSummary.Columns(0).DefaultCellStyle.BackColor = Color.LightGray
        Me.DataRepSummary.Columns(1).DefaultCellStyle.BackColor = Color.LightGray
        Me.DataRepSummary.Columns(2).DefaultCellStyle.BackColor = Color.LightGray
        Me.DataRepSummary.AllowUserToAddRows = False
        Me.DataRepSummary.AllowUserToResizeColumns = True
        Me.DataRepSummary.AllowUserToResizeRows = False

        Me.DataRepSummary.Columns(0).Width = 100
        Dim col As Integer
        col = Me.DataRepSummary.Columns.Count
        Dim row As Integer
        row = Me.DataRepSummary.Rows.Count
        ' Height fits all rows without scrolling: e.g. 13 rows of 25 px plus a 30 px header plus 2
        ' gives 357.
        Me.DataRepSummary.Height = row * Me.DataRepSummary.Rows(0).Height + Me.DataRepSummary.ColumnHeadersHeight + 2
        ' Width follows GroupBox15, 6 px narrower so the grid fits inside it.
        Me.DataRepSummary.Width = Me.GroupBox15.Width - 6
        ' Overrides the LightGray set for column 0 above, so item captions stand out from the
        ' value columns.
        Me.DataRepSummary.Columns(0).DefaultCellStyle.BackColor = Color.LightBlue
        ' Widths are assigned after switching to Fill. Column 0 gets its caption length plus 300
        ' (e.g. 20 characters gives 320). Columns 1 and 2 both get the CmbFiSer text length plus
        ' 150, so they stay equal.
        Me.DataRepSummary.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.DataRepSummary.Columns(0).Width = Me.Lbl13.Text.Length + 300
        Me.DataRepSummary.Columns(1).Width = Me.CmbFiSer.Text.Length + 150
        Me.DataRepSummary.Columns(2).Width = Me.CmbFiSer.Text.Length + 150
    End Sub

    ''' <summary>
    ''' Fills a four-column culling grid: item, Current, Alternative and Diff.
    ''' </summary>
    Sub CullingData()
        Me.DataCulling.Columns.Clear()
        Me.DataCulling.Font = New Drawing.Font("Arial", 11, FontStyle.Bold)
        Me.DataCulling.Columns.Add("Col", "Item")
        Me.DataCulling.Columns.Add("Current", "Current")
        Me.DataCulling.Columns.Add("Alternative", "Alternative")
        Me.DataCulling.Columns.Add("Diff", "Diff")
        Me.DataCulling.Rows.Add(4)
        Me.DataCulling.Item(0, 0).Value = "Total Culling (%)"
        Me.DataCulling.Item(0, 1).Value = "Non-Reproductive Culling (%)"
        Me.DataCulling.Item(0, 2).Value = "Mortality (%)"
        Me.DataCulling.Item(0, 3).Value = "Reproductive Culling (%)"

        ' Each figure is scaled by 365 and rounded to one decimal. Total is VolCull1 plus
        ' InvCull1: e.g. 0.04 and 0.06 give 0.1 × 365 = 36.5.
        Me.DataCulling.Item(1, 0).Value = Math.Round(((VolCull1 + InvCull1) * 365), 1)
        ' Mortality is subtracted from InvCull1 here and shown on its own in the next row. With
        ' InvCull1 0.06 and TotMortal1 0.02 this gives 0.04 × 365 = 14.6.
        Me.DataCulling.Item(1, 1).Value = Math.Round(((InvCull1 - TotMortal1) * 365), 1)
        Me.DataCulling.Item(1, 2).Value = Math.Round(TotMortal1 * 365, 1)
        ' VolCull1 alone makes up the reproductive share, so rows 1, 2 and 3 add up to row 0,
        ' apart from rounding.
        Me.DataCulling.Item(1, 3).Value = Math.Round(VolCull1 * 365, 1)

        Me.DataCulling.Item(2, 0).Value = Math.Round(((VolCull2 + InvCull2) * 365), 1)
        Me.DataCulling.Item(2, 1).Value = Math.Round(((InvCull2 - TotMortal2) * 365), 1)
        Me.DataCulling.Item(2, 2).Value = Math.Round((TotMortal2 * 365), 1)
        Me.DataCulling.Item(2, 3).Value = Math.Round(VolCull2 * 365, 1)

        ' Diff is Alternative minus Current, read back from the already rounded cells as
        ' late-bound Object values. These rows must therefore run after columns 1 and 2 are
        ' filled. Example: 40.2 − 36.5 = 3.7.
        Me.DataCulling.Item(3, 0).Value = Math.Round((Me.DataCulling.Item(2, 0).Value - Me.DataCulling.Item(1, 0).Value), 1)
        Me.DataCulling.Item(3, 1).Value = Math.Round((Me.DataCulling.Item(2, 1).Value - Me.DataCulling.Item(1, 1).Value), 1)
        Me.DataCulling.Item(3, 2).Value = Math.Round((Me.DataCulling.Item(2, 2).Value - Me.DataCulling.Item(1, 2).Value), 1)
        Me.DataCulling.Item(3, 3).Value = Math.Round((Me.DataCulling.Item(2, 3).Value - Me.DataCulling.Item(1, 3).Value), 1)

        Me.DataCulling.RowHeadersVisible = False
        Me.DataCulling.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataCulling.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataCulling.Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataCulling.Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataCulling.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.DataCulling.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.DataCulling.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.DataCulling.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.DataCulling.Columns(0).ReadOnly = True
        Me.DataCulling.Columns(1).ReadOnly = True
        Me.DataCulling.Columns(2).ReadOnly = True
        Me.DataCulling.EnableHeadersVisualStyles = False
        Me.DataCulling.Columns(1).HeaderCell.Style.BackColor = Color.FromArgb(192, 80, 77)
        Me.DataCulling.Columns(1).HeaderCell.Style.ForeColor = Color.White
        Me.DataCulling.Columns(2).HeaderCell.Style.BackColor = Color.FromArgb(55, 96, 145)
        Me.DataCulling.Columns(2).HeaderCell.Style.ForeColor = Color.White
        Me.DataCulling.Columns(0).DefaultCellStyle.BackColor = Color.LightGray
        Me.DataCulling.Columns(1).DefaultCellStyle.BackColor = Color.LightGray
        Me.DataCulling.Columns(2).DefaultCellStyle.BackColor = Color.LightGray
        Me.DataCulling.AllowUserToAddRows = False
        Me.DataCulling.AllowUserToResizeColumns = True
        Me.DataCulling.AllowUserToResizeRows = False
        Dim col As Integer
        col = Me.DataCulling.Columns.Count
        Dim row As Integer
        row = Me.DataCulling.Rows.Count
        Me.DataCulling.Columns(0).Width = 225
        ' Height fits the four rows plus the header and 2 px.
        Me.DataCulling.Height = row * Me.DataCulling.Rows(0).Height + Me.DataCulling.ColumnHeadersHeight + 2
        ' Width is the column count times half of column 0's width plus 20: 4 × 112.5 + 20 = 470.
        Me.DataCulling.Width = col * (Me.DataCulling.Columns(0).Width / 2) + 20
        Me.DataCulling.Columns(0).DefaultCellStyle.BackColor = Color.LightBlue
        Me.DataCulling.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' Column 0 is set back to 225 after switching to Fill.
        Me.DataCulling.Columns(0).Width = 225
    End Sub

End Class
