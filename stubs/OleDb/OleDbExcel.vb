' Stand-in for System.Data.OleDb's OleDbConnection and OleDbDataAdapter as used with the Jet OLE DB
' provider on Excel workbooks (Mono's OleDb is not implemented). It reads the .xls named by
' "Data Source" in the connection string with ExcelDataReader and runs the program's statements:
' select * from [Sheet$] or [Sheet$A1:H6]. Sheet names match without regard to case, the first row
' of the sheet or range gives the column names (HDR=Yes) and empty cells come back as DBNull.
Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Public Property ConnectionString As String

        ' The workbook path, from the Data Source key of the connection string.
        Friend ReadOnly Property DataSource As String
            Get
                Dim builder As New Common.DbConnectionStringBuilder()
                builder.ConnectionString = ConnectionString
                Return CStr(builder("Data Source"))
            End Get
        End Property

        ' Opening only checks that the workbook is there, as Jet fails on a missing one.
        Public Sub Open()
            If Not IO.File.Exists(DataSource) Then Throw New IO.FileNotFoundException("Workbook not found: " & DataSource, DataSource)
        End Sub

        Public Sub Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly selectText As String
        Private ReadOnly connection As OleDbConnection

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            selectText = selectCommandText
            connection = selectConnection
        End Sub

        ' Fills (or adds to) the table srcTable of dataSet with the rows the statement selects.
        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Dim m = Text.RegularExpressions.Regex.Match(selectText, "^\s*select\s+\*\s+from\s*\[([^\]]+)\$(?:([A-Z]+)(\d+):([A-Z]+)(\d+))?\]\s*$", Text.RegularExpressions.RegexOptions.IgnoreCase)
            If Not m.Success Then Throw New InvalidOperationException("Statement not understood: " & selectText)
            connection.Open()
            Dim cells As New List(Of Object())
            Dim found As Boolean = False
            Using stream = IO.File.Open(connection.DataSource, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
                Using reader = ExcelDataReader.ExcelReaderFactory.CreateBinaryReader(stream)
                    Do
                        If String.Equals(reader.Name, m.Groups(1).Value, StringComparison.OrdinalIgnoreCase) Then
                            found = True
                            While reader.Read()
                                Dim row(reader.FieldCount - 1) As Object
                                For c = 0 To row.Length - 1
                                    row(c) = reader.GetValue(c)
                                Next
                                cells.Add(row)
                            End While
                            Exit Do
                        End If
                    Loop While reader.NextResult()
                End Using
            End Using
            If Not found Then Throw New ArgumentException("The workbook " & connection.DataSource & " has no sheet '" & m.Groups(1).Value & "'.")

            ' The block to read, 0-based: the given range, or else the used part of the sheet.
            Dim top, bottom, left, right As Integer
            If m.Groups(2).Success Then
                left = ColumnIndex(m.Groups(2).Value) : top = CInt(m.Groups(3).Value) - 1
                right = ColumnIndex(m.Groups(4).Value) : bottom = CInt(m.Groups(5).Value) - 1
            Else
                top = cells.Count : left = Integer.MaxValue : bottom = -1 : right = -1
                For r = 0 To cells.Count - 1
                    For c = 0 To cells(r).Length - 1
                        If Not IsEmpty(Cell(cells, r, c)) Then
                            top = Math.Min(top, r) : bottom = Math.Max(bottom, r)
                            left = Math.Min(left, c) : right = Math.Max(right, c)
                        End If
                    Next
                Next
            End If
            ' Like Jet, a range reaches no further down than the last row the sheet uses.
            bottom = Math.Min(bottom, cells.Count - 1)

            Dim table As DataTable
            If dataSet.Tables.Contains(srcTable) Then
                table = dataSet.Tables(srcTable)
            Else
                table = dataSet.Tables.Add(srcTable)
                For c = left To right
                    Dim name As String = If(top <= bottom, Convert.ToString(Cell(cells, top, c)), "")
                    If name = "" Or table.Columns.Contains(name) Then name = "F" & (c - left + 1)
                    ' A column whose values are all of one type gets that type, as Jet does.
                    Dim type As Type = Nothing
                    For r = top + 1 To bottom
                        Dim value = Cell(cells, r, c)
                        If Not IsEmpty(value) Then
                            If type Is Nothing Then
                                type = value.GetType()
                            ElseIf type IsNot value.GetType() Then
                                type = GetType(Object)
                            End If
                        End If
                    Next
                    table.Columns.Add(name, If(type, GetType(String)))
                Next
            End If
            For r = top + 1 To bottom
                Dim row = table.NewRow()
                For c = left To right
                    Dim value = Cell(cells, r, c)
                    row(c - left) = If(IsEmpty(value), DBNull.Value, value)
                Next
                table.Rows.Add(row)
            Next
            Return Math.Max(bottom - top, 0)
        End Function

        Private Shared Function Cell(ByVal cells As List(Of Object()), ByVal r As Integer, ByVal c As Integer) As Object
            If r < cells.Count AndAlso c < cells(r).Length Then Return cells(r)(c)
            Return Nothing
        End Function

        Private Shared Function IsEmpty(ByVal value As Object) As Boolean
            Return value Is Nothing OrElse TypeOf value Is DBNull OrElse (TypeOf value Is String AndAlso CStr(value) = "")
        End Function

        ' Column letters to a 0-based index: A is 0, H is 7, AA is 26.
        Private Shared Function ColumnIndex(ByVal letters As String) As Integer
            Dim index As Integer = 0
            For Each ch In letters.ToUpperInvariant()
                index = index * 26 + (AscW(ch) - AscW("A"c) + 1)
            Next
            Return index - 1
        End Function
    End Class
End Namespace
