' Draws this form's result charts and writes model state probabilities to comma-separated text
' files. It also runs a heifer pipeline and fills the lactation grid from the HerdPars workbook.
' The chart routines rebuild their controls from arrays that callers pass in or from form fields
' such as ReproPerfDiff. PregRate, Heifers and the Print routines share form-level settings
' (LastLact, PregLen, RepCull, cutOffD1/2, RealVWP1/2, starpath, DataFile). Any routine that
' builds an OleDbDataAdapter on cn first calls openn("HerdPars"). In the lactation region, lact
' fills CmbLact, and each selection change reloads GridLact and passes its values to LactChart
' through parities.
Imports System.IO
Imports System.Data.OleDb

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Program Graphs"
    ''' <summary>
    ''' Rebuilds a 3D pie for one program (1 is titled Current, any other value Alternative).
    ''' distType chooses the slice labels: 0 gives PG/OP, 1 gives one label per lactation, 2 gives
    ''' Lact/Dry, and any other value leaves two empty labels. percArr needs at least two elements
    ''' because points 0 and 1 are coloured explicitly.
    ''' </summary>
    Sub PregChart(ByVal ChPregDist As DataVisualization.Charting.Chart, ByRef percArr() As Single, ByVal program As Byte, ByVal distType As Byte)
        Dim strPieArr() As String
        Dim strPer As String = ""

        ' Clearing the series and titles before adding them back keeps index 0 pointing at the
        ' single series and title, so repeated calls do not stack up.
        ChPregDist.Series.Clear()
        ChPregDist.Titles.Clear()
        Dim Chartarea As String = "ChartArea1"
        ChPregDist.ChartAreas(Chartarea).AxisX.MajorGrid.Enabled = False
        ChPregDist.ChartAreas(Chartarea).AxisY.MajorGrid.Enabled = False
        ChPregDist.ChartAreas(Chartarea).AxisX.TitleFont = New Font("Arial", 11, FontStyle.Bold)
        ChPregDist.ChartAreas(Chartarea).AxisY.TitleFont = New Font("Arial", 11, FontStyle.Bold)
        ChPregDist.ChartAreas(Chartarea).AxisX.LabelStyle.Font = New Font("Arial", 9, FontStyle.Bold)
        ChPregDist.ChartAreas(Chartarea).AxisY.LabelStyle.Font = New Font("Arial", 9, FontStyle.Bold)
        ChPregDist.ChartAreas(Chartarea).IsSameFontSizeForAllAxes = True

        ChPregDist.Series.Add(0)
        ChPregDist.Legends(0).LegendStyle = DataVisualization.Charting.LegendStyle.Table
        ChPregDist.Legends(0).IsDockedInsideChartArea = True
        ChPregDist.Legends(0).Docking = DataVisualization.Charting.Docking.Top
        ChPregDist.Legends(0).Alignment = StringAlignment.Center
        ChPregDist.Titles.Add(0)

        ChPregDist.ChartAreas(Chartarea).Area3DStyle.Enable3D = True
        ChPregDist.ChartAreas(Chartarea).Area3DStyle.PointDepth = 100
        ChPregDist.ChartAreas(Chartarea).Area3DStyle.PointGapDepth = 500
        If program = 1 Then
            ChPregDist.Titles(0).Text = "Current"
        Else
            ChPregDist.Titles(0).Text = "Alternative"
        End If
        ChPregDist.Titles(0).Font = New Font("Arial", 12, FontStyle.Bold)
        ChPregDist.Series(0).Color = Color.FromArgb(192, 80, 77)
        ChPregDist.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Pie
        ChPregDist.Series(0).BorderWidth = 2

        strPieArr = New String() {"", ""}
        Select Case distType
            Case 0
                strPieArr = New String() {"PG", "OP"}

            Case 1
                strPieArr = New String() {"1", "2", "3", "4", "5", "6", "7", "8", "9"}
                ' One label for each lactation up to LastLact.
                ReDim Preserve strPieArr(UBound(percArr))
                ChPregDist.Series(0)("PieLabelStyle") = "Inside"
                ' Slices under 8 percent of the total are merged into one collected slice, whose
                ' label is built below.
                ChPregDist.Series(0)("CollectedThreshold") = "8"
                ChPregDist.Series(0)("CollectedThresholdUsePercent") = "true"

                Dim iLact As Integer
                ' Finds the first lactation whose share is under 8 and labels the merged slice
                ' from it. For {30,25,20,12,7,6}, index 4 is the first such share, so the label is
                ' ">=5". If no share is under 8, strPer stays "" and the label is just ">=".
                For iLact = 0 To UBound(percArr)
                    If percArr(iLact) < 8 Then
                        strPer = iLact + 1
                        Exit For
                    End If
                Next
                ChPregDist.Series(0)("CollectedLable") = ">=" & strPer
                ChPregDist.Series(0)("CollectedLegendText") = ">=" & strPer
                ChPregDist.Series(0).Font = New Font("Arial", 10, FontStyle.Bold)

            Case 2
                strPieArr = New String() {"Lact", "Dry"}
        End Select

        ' Labels become X values and percArr becomes Y values, so both arrays must line up element
        ' by element.
        ChPregDist.Series(0).Points.DataBindXY(strPieArr, percArr)
        ChPregDist.Series(0).Points(0).Color = Color.FromArgb(192, 80, 77)
        ChPregDist.Series(0).Points(1).Color = Color.FromArgb(55, 96, 145)
        ChPregDist.Series(0).IsValueShownAsLabel = True
        ' Each slice shows its share of the series total rounded to a whole percent, not the raw
        ' percArr value.
        ChPregDist.Series(0).Label = "#PERCENT{P0}"
        ChPregDist.Series(0).Font = New Font("Arial", 11, FontStyle.Bold)
        ' Legend entries reuse the labels, one per bound point.
        For i = 0 To ChPregDist.Series(0).Points.Count - 1
            ChPregDist.Series(0).Points(i).LegendText = strPieArr(i)
        Next
    End Sub

    ''' <summary>
    ''' Draws a two-column chart of net value, with ecArr(0) as Current and ecArr(1) as Alternative.
    ''' ecArr needs at least two elements.
    ''' </summary>
    Sub EcoChart(ByRef ecArr() As Single)

        ChartEco.Series.Clear()
        ChartEco.ChartAreas("ChartArea1").AxisX.Minimum = 0
        ' Puts the Y floor 49 below the smaller of the two values so both columns stand above the
        ' axis. For 1200 and 1350 the floor is 1151.
        ChartEco.ChartAreas("ChartArea1").AxisY.Minimum = Math.Round((System.Math.Min(ecArr(0), ecArr(1)) - 49), 2)
        ChartEco.ChartAreas("ChartArea1").AxisY.IntervalAutoMode = DataVisualization.Charting.IntervalAutoMode.FixedCount
        ChartEco.ChartAreas("ChartArea1").AxisX.MajorGrid.Enabled = False
        ChartEco.ChartAreas("ChartArea1").AxisY.MajorGrid.Enabled = False
        ChartEco.ChartAreas("ChartArea1").AxisX.TitleFont = New Font("Arial", 10, FontStyle.Bold)
        ChartEco.ChartAreas("ChartArea1").AxisY.TitleFont = New Font("Arial", 10, FontStyle.Bold)
        ChartEco.ChartAreas("ChartArea1").AxisX.LabelStyle.Font = New Font("Arial", 9, FontStyle.Bold)
        ChartEco.ChartAreas("ChartArea1").AxisY.LabelStyle.Font = New Font("Arial", 9, FontStyle.Bold)
        ChartEco.ChartAreas("ChartArea1").IsSameFontSizeForAllAxes = True
        ChartEco.Series.Add(0)
        ChartEco.Legends(0).Enabled = False
        ChartEco.ChartAreas("ChartArea1").AxisY.Title = "Net Value ($/cow/y)"
        ChartEco.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Column
        ChartEco.Series(0).BorderWidth = 2

        Dim strArr() As String = {"Current", "Alternative"}
        ChartEco.Series(0).Points.DataBindXY(strArr, ecArr)
        ChartEco.Series(0).Points(0).Color = Color.FromArgb(192, 80, 77)
        ChartEco.Series(0).Points(1).Color = Color.FromArgb(55, 96, 145)
        ' Formats values as whole dollars with thousands separators, so 1234.6 shows as $1,235.
        ChartEco.Series(0).LabelFormat = "$##,##0"
        ChartEco.ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "$##,##0"
        ChartEco.Series(0).IsValueShownAsLabel = True
    End Sub

    ''' <summary>
    ''' Draws a horizontal bar chart of ReproPerfDiff against reproductive measure labels. len 3
    ''' gives three labels and any other value gives four. INDVWP is inserted into the first label,
    ''' and ReproPerfDiff must have as many entries as there are labels.
    ''' </summary>
    Sub ChreproPerf(ByVal len As Byte, ByVal FarmVWP As Short, ByVal FarmVWP2 As Short)

        ChRepro.Series.Clear()

        Dim Chartarea As String = "ChartArea1"
        ' Axises X and Y
        ChRepro.ChartAreas(Chartarea).AxisX.MajorGrid.Enabled = False
        ChRepro.ChartAreas(Chartarea).AxisY.MajorGrid.Enabled = False
        ChRepro.ChartAreas(Chartarea).AxisX.TitleFont = New Font("Arial", 9, FontStyle.Bold)
        ChRepro.ChartAreas(Chartarea).AxisY.TitleFont = New Font("Arial", 9, FontStyle.Bold)
        ChRepro.ChartAreas(Chartarea).AxisX.LabelStyle.Font = New Font("Arial", 9, FontStyle.Bold)
        ChRepro.ChartAreas(Chartarea).AxisY.LabelStyle.Font = New Font("Arial", 9, FontStyle.Bold)
        ChRepro.ChartAreas(Chartarea).IsSameFontSizeForAllAxes = True
        ChRepro.Series.Add(0)
        ' cntChRepro counts calls so the title is added only on the first one. Titles are never
        ' cleared here, so later calls reuse Titles(0).
        cntChRepro = cntChRepro + 1
        If cntChRepro = 1 Then
            ChRepro.Titles.Add(0)
        End If
        ChRepro.Titles(0).Text = "Expected change by switching to the" & vbLf & "Alternative program"
        ChRepro.Titles(0).Font = New Font("Arial", 9, FontStyle.Bold)
        ChRepro.Series(0).Color = Color.FromArgb(192, 80, 77)
        ChRepro.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Bar
        ChRepro.Series(0).BorderWidth = 2
        ' Bar
        ChRepro.ChartAreas(Chartarea).AxisX.Crossing = 0
        ' Bar charts draw the category axis vertically, and reversing it puts the first label at
        ' the top.
        ChRepro.ChartAreas(Chartarea).AxisX.IsReversed = True

        Dim strperform() As String
        ReDim strperform(len)
        Dim strperf() As String
        If len = 3 Then
            strperf = New String() {"(" & INDVWP.ToString & "dVWP) 21d-PR, %", "DO (d)", "PCI (mo)"}
            ' The literal label array replaces the one sized by len, so the label count is 3 or 4
            ' whatever len is.
            strperform = strperf
        Else
            strperf = New String() {"(" & INDVWP.ToString & "dVWP)21d-PR, (%)", "Adj. 21d-PR (%)", "DO (d)", "PCI (mo)"}
            strperform = strperf
        End If

        ChRepro.Series(0).Points.DataBindXY(strperform, ReproPerfDiff)
        ChRepro.Series(0).IsValueShownAsLabel = True
        ChRepro.Series(0).LabelFormat = "0"
        ChRepro.Series(0).Font = New Font("Arial", 9, FontStyle.Bold)

    End Sub
#Region "Printing"

    ''' <summary>
    ''' Returns a pregnancy rate as a percentage rounded to 2 decimals, using first-parity entries
    ''' only. The denominator sums state 0 every 21 days from the start day to cutOff. The numerator
    ''' sums state 35 on every day of the same span shifted 35 days later. Program 1 takes cutOffD1
    ''' and RealVWP1, and any other program takes cutOffD2 and RealVWP2.
    ''' </summary>
    Private Function PregRate(ByVal stateprobs(,,) As Double, ByVal vwp As Integer, ByVal program As Byte, Optional ByVal vwpch As Boolean = False) As Double
        Dim numer As Single
        Dim denom As Single
        Dim cutOff As Integer
        Dim RealVWP As Integer

        If program = 1 Then
            cutOff = cutOffD1
            RealVWP = RealVWP1
        Else
            cutOff = cutOffD2
            RealVWP = RealVWP2
        End If

        If vwpch = False Then
            ' Example with vwp 50 and cutOff 92: the denominator adds days 50, 71 and 92, and the
            ' numerator adds days 85 to 127. A zero denominator gives a non-finite Single, which
            ' Math.Round passes through.
            For parities As Integer = 1 To 1
                For day As Integer = vwp To cutOff Step 21
                    denom += stateprobs(parities, day, 0)
                Next
            Next

            For parities As Integer = 1 To 1
                For day As Integer = vwp + 35 To cutOff + 35
                    numer += stateprobs(parities, day, 35)
                Next
            Next
            Beep()
        Else

            For parities As Integer = 1 To 1
                ' With vwpch set, the window starts at RealVWP-1 instead of vwp. The numerator
                ' still starts 35 days later, at RealVWP+34.
                For day As Integer = RealVWP - 1 To cutOff Step 21
                    denom += stateprobs(parities, day, 0)
                Next
            Next


            For parities As Integer = 1 To 1
                For day As Integer = RealVWP + 34 To cutOff + 35
                    numer += stateprobs(parities, day, 35)
                Next
            Next
            Beep()
        End If
        PregRate = numer / denom
        PregRate = Math.Round(PregRate * 100, 2)

    End Function

    ''' <summary>
    ''' Projects heifers day by day over 1000 days, starting from a share of this period's fresh
    ''' cows. In xh, the row is the day and the column is the state, where 0 is open and 1 to
    ''' PregLen are pregnancy days. Mass reaching state PregLen is added to HeiferEnt.
    ''' </summary>
    Sub Heifers(ByVal stateprob(,,) As Double)
        ' For Heifers
        Dim freshCows As Double
        Dim stateKind As Integer
        Dim ds As New Data.DataSet
        Dim daTran As OleDbDataAdapter
        Dim TranH(1000) As Double
        Dim Ageh(1000) As Double
        ' For Heifers Entry
        Dim xh(1001, PregLen) As Double
        Dim abort(1000, PregLen) As Double
        Dim preg(1001, PregLen) As Double
        Dim h, dim1, d As Integer
        Dim strpregH, sHstate As String

        DataFile = TxtData.Text
        openn("HerdPars")

        sHstate = "select * from [sheet2$]"
        daTran = New OleDb.OleDbDataAdapter(sHstate, cn)
        daTran.Fill(ds, "Data")

        HeiferEnt = 0
        For h = 1 To 1000
            ' Row h-1 of sheet2 supplies day h, with column 1 going to TranH and column 3 to Ageh.
            ' The sheet must have at least 1000 data rows, and index 0 of both arrays is left
            ' unused.
            TranH(h) = CType(ds.Tables("Data").Rows((h - 1)).Item(1), Double)
        Next
        For h = 1 To 1000
            Ageh(h) = CType(ds.Tables("Data").Rows((h - 1)).Item(3), Double)
        Next

        For h = 1 To LastLact
            freshCows += stateprob(h, 1, 0)
        Next
        ' The string is implicitly converted back to a number in the product below. Example: 100
        ' fresh cows with StillBirth 0.05 gives 100 × 0.95 × 0.467 = 44.365 open heifers on day 1.
        strpregH = CType((1 - INP.StillBirth), String)
        xh(1, 0) = freshCows * (strpregH * 0.467)

        For dim1 = 1 To 1000
            For d = 0 To PregLen
                ' Mass at the last pregnancy day leaves the table: it is added to HeiferEnt and
                ' zeroed. The GoTo acts as a continue to the next state.
                If d = PregLen And xh(dim1, PregLen) > 0 Then
                    HeiferEnt += xh(dim1, PregLen)
                    xh(dim1, PregLen) = 0
                    GoTo vv
                End If

                If xh(dim1, d) = 0 Then
                    GoTo vv
                End If

                If d <> 0 And xh(dim1, d) <> 0 Then
                    stateKind = 2
                ElseIf d = 0 And xh(dim1, d) <> 0 Then
                    stateKind = 1
                End If

                If stateKind = 1 Then
                    ' Open heifers that survive the TranH fraction split in two: the Ageh share
                    ' moves to pregnancy day 1 next day, and the rest stay open.
                    xh(dim1 + 1, 0) = (xh(dim1, 0) * (1 - TranH(dim1))) * (1 - Ageh(dim1))
                    xh(dim1 + 1, 1) = (xh(dim1, 0) * (1 - TranH(dim1))) * Ageh(dim1)
                ElseIf stateKind = 2 Then
                    ' Pregnant mass that survives advances one pregnancy day in the next row. Row
                    ' 1000 writes into row 1001, which is why xh has that extra row.
                    xh(dim1 + 1, d + 1) = xh(dim1, d) * (1 - TranH(dim1))
                End If

                If d <> 0 And d < PregLen Then
                    ' The TranH share of each pregnant state is kept in preg and removed from
                    ' today's cell. That removal happens after the next day's value was already
                    ' taken from the full amount.
                    preg(dim1 + 1, d) = xh(dim1, d) * TranH(dim1)
                    xh(dim1, d) = xh(dim1, d) - preg(dim1 + 1, d)
                ElseIf d = 0 Then
                    preg(dim1 + 1, d) = xh(dim1, 0) * TranH(dim1)
                End If
                stateKind = 0
vv:         Next

            ' When isPrintable is set, the full table is dumped once, after the final day.
            If isPrintable = True Then

                If dim1 = 1000 Then
                    PrintH(xh, dim1)
                    Beep()
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Writes every positive cell of rows 1 to 1000 as "row,column,value" lines. The file is named
    ''' from DataFile and opened relative to the current directory, and File.CreateText overwrites
    ''' any existing file.
    ''' </summary>
    Sub PrintH(ByVal stateprobH(,) As Double, ByVal stag As Integer)
        Dim lact As Integer
        Dim name, RstFile, StatesFile, FHTFile As String
        RstFile = starpath & Path.DirectorySeparatorChar & "Result.txt"
        StatesFile = starpath & Path.DirectorySeparatorChar & "States.txt"
        FHTFile = starpath & "\FHT.txt"
        name = "StateProH" & DataFile & ".txt"

        Dim objWriterprH As System.IO.StreamWriter
        objWriterprH = System.IO.File.CreateText(name)
        For lact = 1 To 1000
            For days = 0 To PregLen
                If stateprobH(lact, days) > 0 Then
                    objWriterprH.Write(lact & "," & days & "," & stateprobH(lact, days))
                    objWriterprH.WriteLine()
                End If
            Next
        Next
        Dim test As Double = 0
        objWriterprH.Close()

    End Sub


    ''' <summary>
    ''' Writes each positive stateprob entry for lactations 1 to LastLact, days 1 to 750 and states
    ''' 0 to PregLen to a file named from stag, DataFile, the RepCull box text and program.
    ''' States.txt under starpath lists every kept (lactation, day, state) triple, but it is written
    ''' only when it does not already exist. After that the existing file is left untouched.
    ''' </summary>
    Sub Printf(ByVal stateprob(,,) As Double, ByVal stag As Integer, ByVal program As Byte)
        Dim lact, lac As Integer
        Dim name, RstFile, StatesFile, FHTFile As String
        Dim objWriterpr As System.IO.StreamWriter
        Dim objWriterSt As System.IO.StreamWriter
        Dim statesFileExists As Boolean
        RstFile = starpath & Path.DirectorySeparatorChar & "Result.txt"
        StatesFile = starpath & Path.DirectorySeparatorChar & "States.txt"
        FHTFile = starpath & Path.DirectorySeparatorChar & "FHT.txt"
        If IO.File.Exists(StatesFile) = True Then
            statesFileExists = True
        Else
            objWriterSt = System.IO.File.CreateText(StatesFile)
            statesFileExists = False
        End If
        lac = 0
        Dim test As Double

        name = "S" & stag & DataFile & "," & TxtRepCull.Text & program & ".txt"
        objWriterpr = System.IO.File.CreateText(name)
        For lact = 1 To LastLact
            For days = 1 To 750
                For state1 = 0 To PregLen
                    lac += 1
                    ' Skips nonzero states that fall past their limit. With RepCull 200 and
                    ' PregLen 280, state 10 is dropped on days 211 to 480, and any nonzero state
                    ' is dropped after day 480. State 0 is always kept.
                    If (state1 <> 0 And days > RepCull + state1 And days <= RepCull + PregLen) Then
                        GoTo zz
                    End If

                    If days > RepCull + PregLen And state1 <> 0 Then
                        GoTo zz
                    End If

                    ' objWriterSt is opened only when States.txt was missing, and the same flag
                    ' guards every write to it and its Close.
                    If statesFileExists = False Then
                        objWriterSt.Write(lact & "," & days & "," & state1)
                        objWriterSt.WriteLine()
                    End If
                    If stateprob(lact, days, state1) > 0 Then
                        objWriterpr.Write(lact & "," & days & "," & state1 & "," & stateprob(lact, days, state1))
                        objWriterpr.WriteLine()
                    End If

zz:             Next

            Next

        Next

        test = 0
        If statesFileExists = False Then
            objWriterSt.Close()
        End If

        objWriterpr.Close()

    End Sub

    ''' <summary>
    ''' Writes each positive Abort entry to abort&lt;stag&gt;.txt under starpath, skipping the same
    ''' state and day combinations as Printf, so the two files index cells the same way.
    ''' </summary>
    Sub PrintAbo(ByVal Abort(,,) As Double, ByVal stag As Integer)
        Dim lact, days, state As Integer
        Dim NameAbo As String
        Dim objWriterAbo As System.IO.StreamWriter

        NameAbo = starpath & Path.DirectorySeparatorChar & "abort" & stag & ".txt"
        objWriterAbo = System.IO.File.CreateText(NameAbo)

        For lact = 1 To LastLact
            For days = 1 To 750
                For state = 0 To PregLen
                    If (state <> 0 And days > RepCull + state And days <= RepCull + PregLen) Then
                        GoTo zz
                    End If

                    If (days > RepCull + PregLen And state <> 0) Then
                        GoTo zz
                    End If


                    If Abort(lact, days, state) > 0 Then
                        objWriterAbo.Write(lact & "," & days & "," & state & "," & Abort(lact, days, state))
                        objWriterAbo.WriteLine()
                    End If
zz:             Next
            Next
        Next

        objWriterAbo.Close()
    End Sub

#End Region

#End Region
    Private Sub CmdInit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdInit.Click
        Call Initialization()

    End Sub


    Private Sub CmdMarkov_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdMarkov.Click

    End Sub

    Private Sub CmdRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        RunCHK = True


    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ReproForm.Show()
    End Sub
#Region "Lactation specific production"
    ''' <summary>
    ''' Loads the Lact sheet and fills CmbLact with the first column of its first 14 rows. Assigning
    ''' DataSource and SelectedIndex can raise CmbLact's SelectedIndexChanged, which then loads the
    ''' grid for the first entry.
    ''' </summary>
    Private Sub lact()
        Me.Cursor = Cursors.WaitCursor
        Dim ds As New DataSet
        Dim da As OleDbDataAdapter
        Dim Database As String = "[Lact$]"
        Dim sLact As String
        Dim LactLeg(13) As String
        Dim panArry(,) As Single

        TabPar.SelectedIndex = 0

        openn("HerdPars")
        sLact = "select * from" & Database
        da = New OleDb.OleDbDataAdapter(sLact, cn)
        da.Fill(ds, "Datal")
        For i = 0 To 13
            LactLeg(i) = CType(ds.Tables("Datal").Rows(i).Item(0), String)
        Next

        CmbLact.DataSource = LactLeg
        CmbLact.SelectedIndex = 0
        ReDim panArry(13, 2)

        Me.Cursor = Cursors.Default
    End Sub


    Private Sub CmbLact_SelectedIndexChanged1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbLact.SelectedIndexChanged
        Dim ds As New DataSet
        Dim sLact, Database As String
        Dim da As OleDbDataAdapter
        Dim sngParArr As Array
        Dim sB(13) As String
        Dim lactNo As Integer
        Dim j As Integer = 0
        Dim i As Integer

        openn("HerdPars")
        ' Builds 14 cell ranges over columns B to E, stepping 14 rows at a time. Entry 0 is B1:E15
        ' and entry 1 is B15:E29, so each range starts on the last row of the one before.
        For i = 2 To 197 Step 14
            sB(j) = "B" + CType((i - 1), String) + ":E" + CType((i + 13), String)
            j = j + 1
        Next i

        ' The combo index picks the sheet block, so CmbLact must keep the same order as the 14
        ' ranges.
        lactNo = CmbLact.SelectedIndex

        Database = "[Lact$" & sB(lactNo) & "]"
        sLact = "select * from" & Database
        da = New OleDb.OleDbDataAdapter(sLact, cn)
        da.Fill(ds, "Datal")
        GridLact.DataSource = ds
        GridLact.DataMember = "Datal"
        GridLact.DefaultCellStyle.Format = "n0"

        ResizeDGLact(GridLact, lactNo)

        ' The grid is read back after binding, so parities sees the block that was just loaded.
        sngParArr = parities()
        LactChart(sngParArr)

    End Sub
    ''' <summary>
    ''' Reads the first 14 grid rows. Column 0 goes into LactFit.X at the same row index, and
    ''' columns 1 to 3 go into the matching columns of the result. Column 0 of the result stays 0,
    ''' and the grid needs at least 14 rows and 4 columns.
    ''' </summary>
    Private Function parities() As Array

        Dim sngParArr(13, 3) As Double

        For lact As Integer = 0 To 13
            LactFit.X(lact) = CType(GridLact.Item(0, lact).Value, Double)
            For c As Integer = 1 To 3
                sngParArr(lact, c) = CType(GridLact.Item(c, lact).Value, Double)
            Next
        Next
        ' Return value to function
        Return sngParArr
    End Function

#End Region
    Private Sub TabPar_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPar.SelectedIndexChanged

    End Sub

End Class
