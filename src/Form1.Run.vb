' Handles the run stage of the form: lactation-curve input and fitting, the charts, launching the
' Markov-chain runs, reporting, and screen capture for printing. Milk tests typed into GridLact
' are read one parity column at a time by XYdirect into LactFit.X and LactFit.Y, and fitCurve fits
' each parity and stores the parameters in milkParr. The shared Nodata flag links these steps:
' XYdirect sets it on bad input and fitCurve clears it on its next call. CmdRun2_Click validates,
' refits, resets the result arrays and starts run on a background thread, which fills repStats1
' and repStats2 and hands back to the UI thread through Invoke. report then turns those results
' into herd dynamics with RevNew, and counters make sure each hidden tab page is inserted only on
' the first successful click.
#Region "Imports"
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Windows.Forms.Form
Imports WGL_Dll
Imports System.Windows.Forms.TabControl
Imports System.Runtime.InteropServices
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Windows.Forms.DataVisualization.Charting.DataPoint
Imports markov.ScreenShot
Imports System.Threading
Imports System.Threading.Tasks
Imports System.Timers
#End Region
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Formats a four-column lactation grid and sizes it to its rows. It needs at least four
    ''' columns and at least one row, because it reads Rows(0).Height. When ind is above zero the
    ''' three parity columns are also locked, titled and greyed, so only the test column's style
    ''' changes otherwise.
    ''' </summary>
    Private Sub ResizeDGLact(ByVal DataG As DataGridView, ByVal ind As Integer)
        'Give the datagrid the same treatment    
        DataG.RowHeadersVisible = False
        DataG.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        DataG.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        DataG.Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
        DataG.Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable

        DataG.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataG.Columns(0).ReadOnly = True
        If ind > 0 Then
            DataG.Columns(1).ReadOnly = True
            DataG.Columns(2).ReadOnly = True
            DataG.Columns(3).ReadOnly = True
            DataG.Columns(0).HeaderText = "Test"
            DataG.Columns(1).HeaderText = "Parity 1"
            DataG.Columns(2).HeaderText = "Parity 2"
            DataG.Columns(3).HeaderText = "Parity 3"
            DataG.Columns(1).DefaultCellStyle.BackColor = Color.LightGray
            DataG.Columns(2).DefaultCellStyle.BackColor = Color.LightGray
            DataG.Columns(3).DefaultCellStyle.BackColor = Color.LightGray
        End If
        DataG.AllowUserToAddRows = False
        DataG.AllowUserToResizeColumns = True
        DataG.AllowUserToResizeRows = False

        ' The height leaves no room for scrolling. For example, 10 rows of 22 px under a 23 px
        ' header give 10*22+23+2 = 245 px.
        Dim ColNm As Integer = DataG.Columns.Count
        Dim Rowno As Integer = DataG.Rows.Count
        DataG.Height = Rowno * DataG.Rows(0).Height + DataG.ColumnHeadersHeight + 2
        DataG.Width = CmbLact.Width
        DataG.Columns(0).DefaultCellStyle.BackColor = Color.LightBlue
        DataG.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        DataG.RowsDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
    End Sub
    ''' <summary>
    ''' Counts the rows whose first cell converts to a non-zero Single. An empty cell (Nothing)
    ''' converts to 0, so it is not counted. XYdirect uses this count as the number of leading rows
    ''' to read, which assumes the filled rows come first.
    ''' </summary>
    Function datarow(ByVal dtgrid As DataGridView) As Integer
        Dim j As Integer = 0
        Dim i As Integer
        Dim vaL As Single
        For i = 0 To dtgrid.Rows.Count - 1
            vaL = dtgrid.Rows(i).Cells(0).Value
            If vaL <> 0 Then
                j = j + 1
            End If
        Next
        Return j
    End Function
    ''' <summary>
    ''' Copies column 0 into LactFit.X and the given parity column (1 to 3) into LactFit.Y. Both
    ''' arrays are resized to the count from datarow, so each call replaces the previous parity's
    ''' data.
    ''' </summary>
    Sub XYdirect(ByVal parity As Integer)      ' to fill out x and y from direct entery 
        Dim DimNu As Integer = datarow(GridLact)
        Dim i As Integer
        If DimNu = 0 Then
            MsgBox("There is no data in the datagrid")
            ' fitCurve then stops fitting; CmdNextRep_Click clears Nodata after its own fit, or
            ' fitCurve's next call would skip its fit.
            Nodata = True
            Exit Sub
        End If
        ReDim LactFit.X(DimNu - 1)
        ReDim LactFit.Y(DimNu - 1)

        ' A zero in either column stops the copy. The entries after that row keep their default
        ' value, and Nodata tells fitCurve not to fit.
        For i = 0 To DimNu - 1
            LactFit.X(i) = GridLact.Rows(i).Cells(0).Value
            LactFit.Y(i) = GridLact.Rows(i).Cells(parity).Value
            If LactFit.X(i) = 0 Or LactFit.Y(i) = 0 Then
                MsgBox("The data should be complete")
                Nodata = True
                Exit For
            End If
        Next i
    End Sub
    'Draw the survival of pregnancy
    Private Sub Survival(ByRef surv1 As Single(), ByRef surv2 As Single(), ByVal cut1 As Integer, ByVal cut2 As Integer)

        ' These arrays are only filled, never plotted. The 0-to-100 loops below need cut1 and cut2
        ' to be at least 100, or the writes go out of range.
        Dim dil1(cut1), dil2(cut2) As Integer
        Dim cut1a(cut1), cut2b(cut2) As Integer
        ChSurvival.Series.Clear()
        ChSurvival.ChartAreas("ChartArea1").AxisX.Minimum = 0
        ChSurvival.ChartAreas("ChartArea1").AxisY.Minimum = 0
        ChSurvival.ChartAreas("ChartArea1").AxisY.Maximum = 100
        ChSurvival.ChartAreas("ChartArea1").AxisX.MajorGrid.Enabled = False
        ChSurvival.ChartAreas("ChartArea1").AxisY.MajorGrid.Enabled = False
        ChSurvival.ChartAreas("ChartArea1").BackColor = Color.AliceBlue
        ChSurvival.ChartAreas("ChartArea1").AxisX.TitleFont = New Font("Arial", 11, FontStyle.Bold)
        ChSurvival.ChartAreas("ChartArea1").AxisY.TitleFont = New Font("Arial", 11, FontStyle.Bold)
        ChSurvival.ChartAreas("ChartArea1").AxisX.LabelStyle.Font = New Font("Arial", 9, FontStyle.Bold)
        ChSurvival.ChartAreas("ChartArea1").AxisY.LabelStyle.Font = New Font("Arial", 9, FontStyle.Bold)
        ChSurvival.ChartAreas("ChartArea1").IsSameFontSizeForAllAxes = True
        ChSurvival.Series.Add(0)
        ChSurvival.Legends.Item(0).LegendStyle = LegendStyle.Table
        ChSurvival.Legends.Item(0).IsDockedInsideChartArea = True
        ChSurvival.Legends.Item(0).Docking = Docking.Top
        ChSurvival.Legends.Item(0).Alignment = StringAlignment.Center
        ChSurvival.Series(0).LegendText = "Current"
        ChSurvival.ChartAreas("ChartArea1").AxisX.Title = "DIM"
        ChSurvival.ChartAreas("ChartArea1").AxisY.Title = "Cows Pregnant (%)"
        ChSurvival.Series(0).Color = Color.DarkRed
        ChSurvival.Series(0).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        ChSurvival.Series(0).BorderWidth = 2
        ChSurvival.Series.Add(1)
        ChSurvival.Series(1).LegendText = "Alternative"
        ChSurvival.Series(1).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        ChSurvival.Series(1).Color = Color.DarkGreen
        ChSurvival.Series(1).BorderWidth = 2

        Dim l As Integer
        Dim dim1 As Integer()

        ' Both branches size dim1 to the larger cut-off. It must cover every x value that either
        ' series uses.
        If cut1 <> cut2 Then
            ReDim dim1(Math.Max(cut1, cut2))      'for the drawing purposes
        Else
            ReDim dim1(cut1)                      'for the drawing purposes
        End If

        For l = 0 To Math.Max(cut1, cut2)         'for the drawing purposes
            dim1(l) = l
        Next
        If cut1 <> cut2 Then
            For l = 0 To 100
                dil1(l) = l
                dil2(l) = l
                cut1a(l) = cut1
                cut2b(l) = cut2
            Next
            ' With different cut-offs the series get different lengths. For example, cut1 = 150
            ' and cut2 = 120 give 151 points for Current and 121 for Alternative.
            For l = 0 To cut1
                ChSurvival.Series(0).Points.AddXY(dim1(l), surv1(l))
            Next l
            For l = 0 To cut2
                ChSurvival.Series(1).Points.AddXY(dim1(l), surv2(l))
            Next l
        Else
            For l = 0 To 100
                dil1(l) = l
                dil2(l) = l
                cut1a(l) = cut1
            Next
            ' With equal cut-offs both series share the x values 0 to cut1, so surv2 must also
            ' have at least cut1+1 entries.
            For l = 0 To cut1
                ChSurvival.Series(0).Points.AddXY(dim1(l), surv1(l))
                ChSurvival.Series(1).Points.AddXY(dim1(l), surv2(l))
            Next l
        End If

    End Sub
    ''' <summary>
    ''' Redraws the lactation chart as three splines. Column p of Par (p = 1 to 3) is plotted
    ''' against the test days in LactFit.X, and column 0 is not drawn. Par needs at least as many
    ''' rows as LactFit.Y has entries.
    ''' </summary>
    Sub LactChart(ByVal Par(,) As Double)
        '   *)Lactation Curve 
        ChLact.Series.Clear()
        ChLact.ChartAreas("ChartArea1").AxisX.Minimum = 0
        ' The y axis starts at 30 lb/day, so lower yields fall below the visible area.
        ChLact.ChartAreas("ChartArea1").AxisY.Minimum = 30
        ChLact.ChartAreas("ChartArea1").AxisX.MajorGrid.Enabled = False
        ChLact.ChartAreas("ChartArea1").AxisY.MajorGrid.Enabled = False
        ChLact.ChartAreas("ChartArea1").BackColor = Color.AliceBlue
        ChLact.ChartAreas("ChartArea1").AxisX.TitleFont = New Font("Arial", 11, FontStyle.Bold)
        ChLact.ChartAreas("ChartArea1").AxisY.TitleFont = New Font("Arial", 11, FontStyle.Bold)
        ChLact.ChartAreas("ChartArea1").AxisX.LabelStyle.Font = New Font("Arial", 9, FontStyle.Bold)
        ChLact.ChartAreas("ChartArea1").AxisY.LabelStyle.Font = New Font("Arial", 9, FontStyle.Bold)
        ChLact.ChartAreas("ChartArea1").IsSameFontSizeForAllAxes = True
        ChLact.Series.Add(0)
        ChLact.Legends.Item(0).LegendStyle = LegendStyle.Table
        ChLact.Legends.Item(0).IsDockedInsideChartArea = True
        ChLact.Legends.Item(0).Docking = Docking.Top
        ChLact.Legends.Item(0).Alignment = StringAlignment.Center
        ChLact.Series(0).LegendText = "Parity 1"
        ChLact.ChartAreas("ChartArea1").AxisX.Title = "DIM"
        ChLact.ChartAreas("ChartArea1").AxisY.Title = "Milk (lb/day)"
        ChLact.Series(0).Color = Color.DarkRed
        ChLact.Series(0).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        ChLact.Series(0).BorderWidth = 2
        ChLact.Series.Add(1)
        ChLact.Series(1).LegendText = "Parity 2"
        ChLact.Series(1).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        ChLact.Series(1).Color = Color.DarkGreen
        ChLact.Series(1).BorderWidth = 3
        ChLact.Series.Add(2)
        ChLact.Series(2).LegendText = "Parity>=3"
        ChLact.Series(2).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        ChLact.Series(2).Color = Color.DarkBlue
        ChLact.Series(2).BorderWidth = 3
        Dim k As Byte
        For k = 0 To UBound(LactFit.Y)
            ChLact.Series(0).Points.AddXY(LactFit.X(k), Par(k, 1))
            ChLact.Series(1).Points.AddXY(LactFit.X(k), Par(k, 2))
            ChLact.Series(2).Points.AddXY(LactFit.X(k), Par(k, 3))
        Next k
    End Sub

    ''' <summary>
    ''' Every edit in the grid redraws the chart from parities() and marks the lactation input as
    ''' changed.
    ''' </summary>
    Private Sub GridLact_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles GridLact.CellValueChanged
        LactChart(CType(parities(), Double(,)))
        lactIsChanged = True
    End Sub
    ''' <summary>
    ''' Fits the lactation model to each parity column of GridLact in turn and stores the parameters
    ''' in milkParr(k, parity), leaving column 0 unused. If Nodata is already set, the call only
    ''' clears it and returns, so one failed read suppresses exactly one fit.
    ''' </summary>
    Private Sub fitCurve()
        Dim iter As Long
        Dim maxFun As Long
        Dim minF As Double
        Dim precision As Double
        Dim L As Long
        Dim ParNo As Integer
        Dim k As Integer
        If Nodata = True Then
            Nodata = False
            Exit Sub
        End If
        ' The model name is fixed just above, so only the four-parameter branch runs. Its starting
        ' values come from LactFit.X as the previous XYdirect left it, so X needs at least four
        ' entries.
        LactFit.Model = "Bot"
        If LactFit.Model = "Bot" Then
            ParNo = 4
            ReDim c(ParNo - 1)
            ReDim milkParr(ParNo - 1, 3)
            ' For example, with test days 10, 30, 60 and 100 already in X, the starting guesses
            ' are c = {100, 30, 30, 0.0005}.
            c(0) = LactFit.X(3)  'Dms0
            c(1) = LactFit.X(1)  'Sme
            c(2) = LactFit.X(1)
            c(3) = 0.0005      'lncond
        ElseIf LactFit.Model = "Wood" Then
            ParNo = 3
            ReDim c(ParNo - 1)
            ReDim milkParr(ParNo - 1, 3)
            c(0) = LactFit.X(1)     'Dms0
            c(1) = 0.2
            c(2) = 0.001
        End If
        LactFit.Deriv_Approx = True
        iter = 0
        maxFun = 100
        ' c is not reset between parities, so whatever LMNoLinearFit leaves in it is copied to
        ' milkParr and also seeds the next parity's fit.
        For L = 1 To 3
            XYdirect(L)
            ' An incomplete parity is not fitted; the run refits once lactValidate passes the grid.
            If Nodata Then Exit For
            LactFit.LMNoLinearFit(LactFit.X, LactFit.Y, c, minF, iter, maxFun)
            For k = 0 To UBound(c) ' to fill the parameters
                milkParr(k, L) = c(k)
            Next k
        Next L

        Application.DoEvents()
        ' iter is checked only after the loop, so this test sees what the last fit left. A failure
        ' returns before the counter, so TabRepro is not shown.
        If iter >= maxFun Then
            MsgBox("Milk curve convergence failed." & vbCrLf & "Check the milk curves! iter =;" & iter)
            Exit Sub
        End If
        ' The counter makes sure TabRepro is inserted at position 1 only once, however many times
        ' the curve is refitted.
        cntNextclick = cntNextclick + 1
        If cntNextclick = 1 Then
            TabPar.TabPages.Insert(1, colRemovedTabs.Item("TabRepro"))
        End If
    End Sub
    ''' <summary>
    ''' Moves from lactation input to the reproduction tab. It fits, loads the reproduction inputs,
    ''' clears lactIsChanged because the fit now matches the grid, then disables itself.
    ''' </summary>
    Private Sub CmdNextRep_Click(sender As System.Object, e As System.EventArgs) Handles CmdNextRep.Click
        Cursor = Cursors.WaitCursor
        fitCurve()
        ' Nodata from this fit must not make the run's fitCurve skip its refit.
        Nodata = False
        loadRepro()
        lactIsChanged = False
        Me.Cursor = Cursors.Default
        TabPar.SelectedIndex = 1
        TabRepro.AutoScrollPosition = New System.Drawing.Point(0, 0)
        CmdNextRep.Enabled = False
    End Sub
    Private Sub CaptureScreen()
        ' Copies the client area of GroupBox14 into memoryImage before printing.
        memoryImage = New ScreenShot.ScreenCapture().CaptureWindow(Me.GroupBox14.Handle)
    End Sub
    ''' <summary>
    ''' The capture must happen before Print so that memoryImage holds the group box as it looks
    ''' now.
    ''' </summary>
    Private Sub CmdPrintPar_Click(sender As System.Object, e As System.EventArgs) Handles CmdPrintPar.Click
        CaptureScreen()
        PrintDocument1.DefaultPageSettings.Landscape = True
        PrintDocument1.Print()
    End Sub

    ''' <summary>
    ''' Switches between two layouts. When checked, the cost group takes the AI group's place, the
    ''' pregnancy and action groups move up, and the visual and synchronization groups are hidden.
    ''' </summary>
    Private Sub ChkDCost_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ChkDCost.CheckedChanged
        If ChkDCost.Checked = True Then
            GrpDCost.Visible = True
            GrpDCost.Location = New Point(GrpAI.Location.X - 2, GrpAI.Location.Y + 2)
            GrpPreg.Location = New Point(GrpPreg.Location.X, GrpSynch.Location.Y)
            GrpAct.Location = New Point(GrpAI.Location.X - 2, GrpVis.Location.Y)
            GrpVis.Visible = False
            GrpSynch.Visible = False
        Else
            ' The action group's y position is the visual group's height plus 27, which puts it
            ' back below that group.
            GrpPreg.Location = New Point(GrpPreg.Location.X, GrpAI.Location.Y)
            GrpAct.Location = New Point(GrpAI.Location.X, GrpVis.Size.Height + 27)
            GrpDCost.Visible = False
            GrpVis.Visible = True
            GrpSynch.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Runs on the background thread backth, so it must not touch controls directly. It fills
    ''' repStats1, and repStats2 as well unless the user's own data is used.
    ''' </summary>
    Private Sub run(ByVal isSeq As Boolean)
        start_time = Now
        Dim joblst As New List(Of Task(Of Array))

        Dim TokenSrc As New CancellationTokenSource
        Dim token As CancellationToken = TokenSrc.Token

        ' Own data runs only the first scenario, and always in sequence because CmdRun2_Click
        ' forces isSeq.
        If isSeq And ChkOwndata.Checked = True Then
            repStats1 = MarkovChains(PregFact1, repProb1, pregloss, LeaveA, VWP1, cutOffD1, 1, token)
        ElseIf isSeq = True Then
            For i As Integer = 1 To 2
                If i = 1 Then
                    repStats1 = MarkovChains(PregFact1, repProb1, pregloss, LeaveA, VWP1, cutOffD1, 1, token)
                Else
                    repStats2 = MarkovChains(PregFact2, repProb2, pregLoss2, LeaveA2, VWP2, cutOffD2, 2, token)
                End If
            Next
        Else
            ' The parallel branch runs both scenarios as tasks. Cancel is checked only once, just
            ' after they start, and the token only affects tasks that have not yet begun.
            Dim job1 As Task(Of Array) = Task(Of Array).Factory.StartNew(AddressOf Markov_par_1, token)
            Dim job2 As Task(Of Array) = Task(Of Array).Factory.StartNew(AddressOf Markov_par_2, token)
            If Cancel Then
                TokenSrc.Cancel()
            End If
            joblst.Add(job1)
            joblst.Add(job2)
            ' WaitAll blocks this background thread, not the UI, until both chains finish, so the
            ' results can be read safely afterwards.
            Task.WaitAll(joblst.ToArray)

            repStats1 = job1.Result
            repStats2 = job2.Result
        End If
        isDone = True
        stop_time = Now
        elapsed_time = stop_time.Subtract(start_time)
        ' The elapsed time is stored as a string in minutes. For example, a run of 90 seconds
        ' gives "1.5".
        elapsed = elapsed_time.TotalMinutes.ToString
        ' Invoke marshals updateTxt onto the UI thread that owns the form's controls.
        Me.Invoke(New updateTextBox(AddressOf updateTxt))

    End Sub

    ' The same chains as the sequential branch of run(); the token there is never cancelled.
    Private Function Markov_par_1() As Array
        ' Task entry points take no arguments, so each wrapper fixes one scenario's inputs and its
        ' scenario number, 1 or 2.
        Return MarkovChains(PregFact1, repProb1, pregloss, LeaveA, VWP1, cutOffD1, 1, CancellationToken.None)
    End Function
    Private Function Markov_par_2() As Array
        Return MarkovChains(PregFact2, repProb2, pregLoss2, LeaveA2, VWP2, cutOffD2, 2, CancellationToken.None)
    End Function

    ''' <summary>
    ''' Timer callback that only forwards to report.
    ''' </summary>
    Private Sub OnTimedEvent(ByVal source As Object, ByVal e As ElapsedEventArgs)
        report()
    End Sub
    ''' <summary>
    ''' Turns the chain results into herd dynamics with RevNew, then shows tab 3 and clears the
    ''' progress indicators. With own data only scenario 1 is evaluated, and it is passed
    ''' pregChkCost rather than pregchkCost1.
    ''' </summary>
    Private Sub report()
        LblStat.Text = "Preparing Herd Dynamics"
        If ChkOwndata.Checked = True Then
            RevNew(repStats1, pregChkCost, resBefChk1, RepCost1, VWP1, cutOffD1, 1)
        Else
            For itt As Integer = 1 To 2
                If itt = 1 Then
                    RevNew(repStats1, pregchkCost1, resBefChk1, RepCost1, VWP1, cutOffD1, itt)
                Else
                    RevNew(repStats2, pregchkCost2, resBefChk2, RepCost2, VWP2, cutOffD2, itt)
                End If
            Next
        End If
        TabPar.SelectedIndex = 3
        Progress.Visible = False
        LblStat.Text = ""
        Min.Text = ""
        SlblP1.Text = ""
    End Sub

    ''' <summary>
    ''' Validates the inputs, refits the lactation curves, resets all result and cost arrays, and
    ''' starts the chains on a new thread. Control returns to the UI at once, and completion is
    ''' signalled through isDone and updateTxt.
    ''' </summary>
    Private Sub CmdRun2_Click(sender As System.Object, e As System.EventArgs) Handles CmdRun2.Click
        Dim vali As New ValidationClass
        'here is some control before running the Markov chain
        If pregValidate() = False Then
            MsgBox("Please use just one type of pregnancy check by providing the appropriate cost!", MsgBoxStyle.Exclamation, "GALNENIA Repro$")
            Exit Sub
        End If
        'validating the lact input
        If vali.lactValidate() = False Then
            MsgBox("There are something wrong in inputting the lactation curve in tabPar2", MsgBoxStyle.Exclamation, "GALNENIA Repro$")
            Exit Sub
        End If
        fitCurve()

        If ChkOwndata.Checked = False Then
            writeRepSummarry()
        End If
        Cancel = False
        CmdRun2.Enabled = False
        CmdRes.Enabled = False
        CmdCancel.Enabled = True
        isDone = False
        Cancel = False
        Dim answer As String
        Min.Text = ""
        If Environment.ProcessorCount = 1 Then
            answer = MsgBox("This computer has one processor this might take app. 20 min or more to run." & vbCrLf & "Do you want to continue running?", vbOKCancel)
        ElseIf Environment.ProcessorCount = 2 Then
            answer = MsgBox("This computer has two processors this might take app. 10 min to run." & vbCrLf & "Do you want to continue running?", vbOKCancel)
        End If
        ' MsgBox's result converted to a string is its numeric value, so Cancel compares equal to
        ' vbCancel. On more than two processors no prompt is shown and the run goes ahead.
        If CDbl(answer) = vbCancel Then
            LblStat.Text = "Running aborted"
            CmdRun2.Enabled = True : CmdCancel.Enabled = False
            Exit Sub
        End If
        ' Each run starts from freshly sized result arrays. The cleared arrays below must already
        ' exist, because Length is read on each of them.
        ReDim repStats1(LastLact, LastDIM + 1, LastPreg) 'new system
        ReDim repStats2(LastLact, LastDIM + 1, LastPreg) 'new system
        Array.Clear(pregchkCost2, 0, pregchkCost2.Length)
        Array.Clear(pregchkCost1, 0, pregchkCost1.Length)
        Array.Clear(PregFact1, 0, PregFact1.Length)
        Array.Clear(PregFact2, 0, PregFact2.Length)
        Array.Clear(resBefChk1, 0, resBefChk1.Length)
        Array.Clear(resBefChk2, 0, resBefChk2.Length)
        Array.Clear(RepCost1, 0, RepCost1.Length)
        Array.Clear(RepCost2, 0, RepCost2.Length)
        Dim ir As Integer
        RealVWP1 = 0
        RealVWP2 = 0
        ' Scenario dynamics are recalculated for both scenarios before culling is loaded, except
        ' when the user supplies their own data.
        If ChkOwndata.Checked = False Then
            For ir = 1 To 2
                reproDynCalc(ir, True)
            Next
        End If
        Dim isSeq As Boolean = False
        If OptSeq.Checked = True Or ChkOwndata.Checked = True Then
            isSeq = True
        End If
        If ChkOwndata.Checked = True Then
            LeaveA = openInvCulling(1)
        Else
            For p As Integer = 1 To 2
                If p = 1 Then
                    LeaveA = openInvCulling(p)
                Else
                    LeaveA2 = openInvCulling(p)
                End If
            Next
        End If

        Initialization()
        LblStat.Visible = True
        LblStatus.Text = "Busy"
        SlblP1.Text = 0
        LblStat.Text = "Running on " & Environment.ProcessorCount & " Processor(s)"
        Progress.Visible = True
        ' The lambda captures isSeq, so the thread sees the choice made here.
        backth = New Thread(Sub() run(isSeq))
        Try
            backth.Start()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the results. report selects tab 3, and the final line moves to tab 2, where TabResult
    ''' is inserted on the first click only.
    ''' </summary>
    Private Sub CmdRes_Click(sender As System.Object, e As System.EventArgs) Handles CmdRes.Click
        report()
        CmdRun2.Enabled = True
        cntResultsClick = cntResultsClick + 1
        If cntResultsClick = 1 Then
            TabPar.TabPages.Insert(2, colRemovedTabs.Item("TabResult"))
        End If
        TabPar.SelectedIndex = 2
    End Sub

    Private Sub CmdLoad_Click(sender As System.Object, e As System.EventArgs) Handles CmdLoad.Click
        readingResult()
    End Sub

    ''' <summary>
    ''' Sets Cancel and aborts the worker thread. If no run was started, backth is Nothing and the
    ''' resulting exception is shown in a message box.
    ''' </summary>
    Private Sub CmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles CmdCancel.Click
        Cancel = True
        Try
            backth.Abort()
            LblStat.Text = " The program has been canceled"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        CmdCancel.Enabled = False
        CmdRun2.Enabled = True
        Progress.Visible = False
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Saves the PanelUp window as UpperPanel.jpg in the folder held by desktopPath.
    ''' </summary>
    Private Sub CmdPrint_Click(sender As System.Object, e As System.EventArgs) Handles CmdPrint.Click
        Dim Capture As New markov.ScreenShot.ScreenCapture
        Dim img As Image = Capture.CaptureScreen
        img.Dispose()
        Capture.CaptureWindowToFile(PanelUp.Handle, desktopPath & "\" & "UpperPanel" & ".jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
    End Sub

    ''' <summary>
    ''' Copies the pixels of PanelUp's client area into memoryImage with BitBlt, working between the
    ''' panel's device context and one made from the new bitmap.
    ''' </summary>
    Private Sub CaptureScreenUp()
        Dim myGraphics As System.Drawing.Graphics = Me.PanelUp.CreateGraphics()
        Dim s As System.Drawing.Size = Me.PanelUp.Size
        memoryImage = New Bitmap(s.Width, s.Height, myGraphics)
        Dim memoryGraphics As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(memoryImage)
        Dim dc1 As IntPtr = myGraphics.GetHdc
        Dim dc2 As IntPtr = memoryGraphics.GetHdc

        ' Both device contexts are released afterwards. The Graphics objects cannot be used for
        ' drawing while their handle is held.
        BitBlt(dc2, 0, 0, Me.PanelUp.ClientRectangle.Width, Me.PanelUp.ClientRectangle.Height, dc1, 0, 0, 13369376)
        myGraphics.ReleaseHdc(dc1)
        memoryGraphics.ReleaseHdc(dc2)
    End Sub
End Class
