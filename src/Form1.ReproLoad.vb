' Fills the series and weekday combo boxes and the two cost grids from the "Repro" workbook,
' opened through openn and read with OleDb adapters over cn. loadRepro reads the series names from
' sheet1 and then calls weeks(False), which binds DataHDays and DataHdays2 to two ranges of the
' Cost sheet. weeks also runs whenever ChkRest changes: checked zeroes both grids and unchecked
' reloads them. ResizeDG runs after each grid is bound and sets the grid's layout. loadRepro's
' colouring and ResizeDG's column loop need at least five rows and eight columns, so weeks must
' have filled both grids first.
Imports System.Data.OleDb

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Sub loadRepro()

        'IT is al needed for events
        cntReproCmb += 1

        Dim ds As New DataSet
        Dim adapt As OleDbDataAdapter
        Dim sql As String
        Dim numOfRowFi As Byte
        Dim numOfRowSec As Byte
        Dim titleFi(), titleFi2() As String
        Dim titleSec(), titleSec2() As String
        Dim exDays(6), exDays2(6) As String
        Dim readRowCount As Integer
        Dim cherryPick As Integer
        Dim plusChe As Integer

        'Put the changes on Flags (Days-Cost)
        panHeat.Visible = False
        GrpDCost.Visible = False

        'Open the repro database
        Call openn("Repro")

        'Read the tabels and put the name of the Series on the Max Number Of Rows (First Repro)
        sql = "select * from [sheet1$]"
        adapt = New OleDbDataAdapter(sql, cn)
        adapt.Fill(ds, "Data")
        ' Row 0 holds the series counts: column 2 is the number of first-series names in column 0,
        ' and column 3 is the number of second-series names in column 1.
        numOfRowFi = ds.Tables("Data").Rows(0).Item(2)
        numOfRowSec = ds.Tables("Data").Rows(0).Item(3)

        'Try th seeCHerryPickingtrigger 
        readRowCount = numOfRowFi
        ' A count of exactly 20 adds four extra entries. For example, 20 becomes 24: slots 0–19
        ' come from the sheet and slots 20–23 repeat names 0–3 with "+CherryPick".
        If numOfRowFi = 20 Then
            cherryPick = 4
            numOfRowFi = numOfRowFi + cherryPick
        End If
        ReDim titleFi(numOfRowFi - 1)
        ReDim titleFi2(numOfRowFi - 1)
        ReDim titleSec(numOfRowSec - 1)
        ReDim titleSec2(numOfRowSec - 1)

        'First Repro and insert them on COmboboxes
        For i As Integer = 0 To numOfRowFi - 1 - cherryPick
            titleFi(i) = ds.Tables("Data").Rows(i).Item(0)
            titleFi2(i) = ds.Tables("Data").Rows(i).Item(0)
        Next

        plusChe = 0
        ' readRowCount keeps the count as read, because numOfRowFi has already been raised by cherryPick.
        If readRowCount = 20 Then
            For i As Integer = numOfRowFi - cherryPick To (numOfRowFi - 1)
                titleFi(i) = titleFi(plusChe) + "+CherryPick"
                titleFi2(i) = titleFi2(plusChe) + "+CherryPick"
                plusChe = plusChe + 1
            Next
        End If

        'second Repro and insert them on COmboboxes
        For i As Integer = 0 To numOfRowSec - 1
            titleSec(i) = ds.Tables("Data").Rows(i).Item(1)
            titleSec2(i) = ds.Tables("Data").Rows(i).Item(1)
        Next
        ' Each combo box gets its own array. If two boxes used the same array as their data
        ' source, they would share one binding position, and selecting in one would move the
        ' other.
        CmbFiSer.DataSource = titleFi
        CmbSecSer.DataSource = titleSec
        CmbFiSer.SelectedIndex = 0
        CmbFiSer2.DataSource = titleFi2
        CmbSecSer2.DataSource = titleSec2
        CmbFiSer2.SelectedIndex = 0
        CmbSecSer.SelectedIndex = 0
        CmbSecSer2.SelectedIndex = 0

        'Insert the days
        For i As Integer = 0 To 6
            ' WeekdayName(1) to WeekdayName(7) gives seven day names, starting from the first day
            ' of the week in the system settings.
            exDays(i) = WeekdayName(i + 1)
            exDays2(i) = WeekdayName(i + 1)
        Next
        CmbWeekday.DataSource = exDays
        CmbWeekday2.DataSource = exDays2

        'Put the Selct
        CmbWeekday.SelectedIndex = 2
        CmbWeekday2.SelectedIndex = 2

        'Clear Everything
        adapt = Nothing
        ds.Dispose()
        ds.Clear()

        'Weeks
        weeks(False)

        'When it's load colors are changing
        For i As Integer = 0 To 2
            DataHDays.Rows(i).DefaultCellStyle.BackColor = Drawing.Color.SkyBlue
        Next
        For i As Integer = 3 To 4
            DataHDays.Rows(i).DefaultCellStyle.BackColor = Drawing.Color.Orange
        Next

        For i As Integer = 0 To 2
            DataHdays2.Rows(i).DefaultCellStyle.BackColor = Drawing.Color.SkyBlue
        Next
        For i As Integer = 3 To 4
            DataHdays2.Rows(i).DefaultCellStyle.BackColor = Drawing.Color.Orange
        Next

        For i As Integer = 1 To 7
            DataHDays.Columns(i).DefaultCellStyle.ForeColor = Drawing.Color.Black
            DataHdays2.Columns(i).DefaultCellStyle.ForeColor = Drawing.Color.Black
        Next

        'SIngle gengolio
        ChkGestCost.SelectedIndex = 0
        ChkGestCost2.SelectedIndex = 0
        ChkGestCostB = True
        cntReproCmb = 0
    End Sub

    Private Sub ChkRest_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkRest.CheckedChanged
        ' When the box is checked, the grids are zeroed. When it is cleared, the sheet values are
        ' read back.
        weeks(ChkRest.Checked)
    End Sub

    Private Sub weeks(ByVal isRest As Boolean)

        Dim ds1, ds2 As New DataSet
        Dim adapt As OleDbDataAdapter
        Dim sql As String
        Dim headD As Short

        Call openn("Repro")
        If isRest Then
            For j As Integer = 1 To 7
                For i As Integer = 0 To 4
                    ' Columns 1–7 and rows 0–4 are overwritten. Column 0, the read-only label
                    ' column, is left unchanged.
                    DataHDays.Item(j, i).Value = 0
                    DataHdays2.Item(j, i).Value = 0
                Next
            Next
        Else
            ds1.Clear()
            ' The old binding is dropped before the new DataSet is attached.
            DataHDays.DataSource = Nothing
            DataHDays.DataBindings.Clear()
            ' The range A1:H6 spans the eight columns A to H. This matches the column indexes 0–7
            ' used later.
            sql = "select * from [Cost$A1:H6]" 'Insert Cost on gg week
            adapt = New OleDbDataAdapter(sql, cn)
            adapt.Fill(ds1, "Data1")
            Try
                headD = ds1.Tables("Data1").Rows.Count
                DataHDays.DataSource = ds1
                DataHDays.DataMember = "Data1"
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            With DataHDays
                ' Numeric cells show one decimal place, so 12 appears as "12.0".
                .DefaultCellStyle.Format = "0.0"
                .Rows(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            End With
            Call ResizeDG(DataHDays)

            sql = "select * from [Cost$A8:H13]" 'Insert rest of cost
            adapt = New OleDbDataAdapter(sql, cn)
            adapt.Fill(ds2, "Data2")
            DataHdays2.DataSource = ds2
            DataHdays2.DataMember = "Data2"
            DataHdays2.DefaultCellStyle.Format = "0.0"
            Call ResizeDG(DataHdays2)
        End If
    End Sub

    Private Sub ResizeDG(ByVal DataG As DataGridView)
        Dim colsizeR As Integer
        Dim rowsizeR As Integer
        Dim er As System.Exception
        Dim test As Boolean

        DataG.RowHeadersVisible = False
        DataG.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataG.AllowUserToAddRows = False
        DataG.AllowUserToResizeColumns = True
        DataG.AllowUserToResizeRows = False
        DataG.Columns(0).ReadOnly = True
        colsizeR = DataG.Columns.Count
        rowsizeR = DataG.Rows.Count

        For i As Integer = 0 To colsizeR - 1
            ' Sorting is disabled so the row order stays fixed, which keeps loadRepro's
            ' index-based colours on the intended rows.
            DataG.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        'Puts the row to fill
        DataG.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' The grid is sized to show every row without scrolling. For example, 5 rows of 22 px with
        ' a 23 px header give 5*22+23+3 = 136 px. This reads Rows(0), so the grid needs at least
        ' one row.
        DataG.Height = rowsizeR * DataG.Rows(0).Height + DataG.ColumnHeadersHeight + 3
        DataG.Columns(0).DefaultCellStyle.BackColor = Drawing.Color.LightGray

        'Puts the "style"
        For i As Integer = 0 To 7
            DataG.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next

        test = False
        ' The width assignment is repeated until it completes without throwing.
        While test = False
            Try
                DataG.Columns(0).Width = 70
                test = True
            Catch er

            End Try
        End While
    End Sub

End Class
