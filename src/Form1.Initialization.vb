' Sets up the main form. At load it reads a status file to decide which tabs and admin controls
' appear, shows assembly information, and starts a timer plus a background thread that checks for
' an internet connection and, once connected, compares the running version with one downloaded
' from a web folder. The calculation side reads herd parameters from a spreadsheet sheet through
' the connection opened by openn, and fills cull, mortality, pregnancy-loss and, with own data,
' reproduction cost and probability arrays held as form fields. readingResult reloads saved state
' values, recomputes culling, calls Initialization and hands everything to RevNew, while printout
' fills a per-day reproduction report grid. openInvCulling must run before Initialization, because
' Initialization reads CULLA and Mortal, which openInvCulling fills.
Imports System.IO
Imports System.Net
Imports System.Math
Imports System.Threading
Imports System.Linq
Imports System.Data
Imports System.Data.DataTable
Imports System.Data.OleDb


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Update"

    'Checking internet connection in another thread:
    Private Sub checkConnection()
        ' Runs on the worker thread; the result goes into the shared field internet, which
        ' Timer1_Tick reads to decide whether to start another check.
        If Not frmUpdater.InternetConnection Then
            internet = False
        Else
            internet = True
        End If
        AccessLabel()
    End Sub

    Private Sub AccessLabel()
        ' When called from the worker thread, this re-enters itself on the UI thread through
        ' Invoke. The second call finds InvokeRequired false and runs the version check there.
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf AccessLabel))

        Else

            If internet = True Then
                checkVersion()
            End If
        End If
    End Sub

    'Checking new version of the software
    Private Sub checkVersion()
        'Delete old file of original program if exists
        Try
            ' A failure to delete the leftover .old file is only reported, and the version check
            ' still goes ahead.
            If IO.File.Exists(frmUpdater.MyDirectory & "\markovChain.old") Then
                File.Delete(frmUpdater.MyDirectory & "\markovChain.old")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
        End Try

        Try
            'Web address of the folder containing the updated program file,version control file and patch notes
            Dim myWeb As New WebClient
            ' The downloaded text is comma-separated, and only its first field, the version
            ' number, is used.
            Dim strAddress As String = linkAddress & "version.txt"
            Dim version As String = myWeb.DownloadString(strAddress)
            'We use an array incase we want to add additional things such as download file names.
            'Here array(0) is the version number
            Dim array() As String = version.Split(",")
            Dim product As String = array(0)
            ' Version compares component by component, so 1.10 counts as newer than 1.9. For
            ' example, ProductVersion 1.2.0 against a file starting "1.3," enables the button with
            ' the text "Update to 1.3". A malformed version string throws into the general Catch
            ' and is ignored silently, while network failures show the WebException message.
            If New Version(Me.ProductVersion) < New Version(product.Trim()) Then
                MsgBox("FenvoTia$ " & product & " is now available!" & _
                    vbCr & "You can update from About & Help page or status bar.", MsgBoxStyle.Information, "Update")
                CmdUpdateTool.Enabled = True
                CmdUpdateTool.Text = "Update to " & product
            End If
        Catch ex As WebException
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Update Error!")
        Catch ex As Exception

        End Try
        Control.CheckForIllegalCrossThreadCalls = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' While no connection has been found, each tick restarts the interval and starts a new
        ' check thread. Once a check sets internet to True, later ticks do nothing.
        If Not internet Then
            Timer1.Stop()
            Timer1.Start()

            checkThread = New Threading.Thread(AddressOf checkConnection)
            checkThread.Start()
        End If
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Form1_Load always assigns checkThread, so a thread reference exists by the time the form
        ' closes.
        checkThread.Abort()
    End Sub


#End Region

    ''' <summary>
    ''' Rebuilds the grid from scratch on each call. The repro columns 1 to 4 and the ho, days and
    ''' costs arrays are indexed by day from 0 to 750, so each must have at least 751 entries.
    ''' </summary>
    Public Sub printout(ByVal repro As Single(,), ByVal ho As String(), ByVal days As String(), ByVal costs As Single(), ByVal digD1 As Short, ByVal digc1 As Single, ByVal DataRepDyn As System.Windows.Forms.DataGridView, Optional ByVal digD2 As Short = 0, Optional ByVal digc2 As Single = 0)
        Dim accum As Single
        Dim i As Short
        DataRepDyn.Rows.Clear()
        DataRepDyn.Refresh()
        DataRepDyn.Columns.Clear()
        DataRepDyn.RefreshEdit()
        DataRepDyn.SelectAll()
        DataRepDyn.ClearSelection()
        DataRepDyn.Columns.Add("day", "DIM")
        DataRepDyn.Columns.Add("AI", "Cows AI")
        DataRepDyn.Columns.Add("Open", "Open AI")
        DataRepDyn.Columns.Add("AI", "Non Inseminated")
        DataRepDyn.Columns.Add("AI", "AI Preg")
        DataRepDyn.Columns.Add("Ho", "Hormone")
        DataRepDyn.Columns.Add("Day", "Day")
        DataRepDyn.Columns.Add("Cost", "Cost")
        DataRepDyn.Columns.Add("DIG", "DaysInGest")
        DataRepDyn.Columns.Add("DigCost", "DaysinGCost")
        ' The second gestation column pair appears only when digc2 is nonzero, so digc2 = 0
        ' suppresses it even if digD2 is given.
        If digc2 <> 0 Then
            DataRepDyn.Columns.Add("DIG2", "DaysInGest")
            DataRepDyn.Columns.Add("DigCost2", "DaysinGCost")
        End If
        ' Accum % is always the last column, so its index is 10 without the second pair and 12
        ' with it. The loop finds it through Columns.Count - 1.
        DataRepDyn.Columns.Add("Accum %", "Accum %")
        DataRepDyn.Rows.Add(750)
        DataRepDyn.ReadOnly = True
        DataRepDyn.RowHeadersVisible = False
        i = 0
        Do
            DataRepDyn.Item(0, i).Value = i 'DIM
            ' Fractions are rounded to four places and then scaled, so 0.12345 becomes 0.1235 and
            ' is shown as "12.35 %".
            DataRepDyn.Item(1, i).Value = CStr(Round(repro(i, 1), 4) * 100) & " %" 'AI
            DataRepDyn.Item(2, i).Value = CStr(Round(repro(i, 2), 4) * 100) & " %" 'OPEN AI
            ' For a Single, comparing with Nothing is the same as comparing with 0. A zero
            ' non-inseminated share on a day up to RepProg.VWP is therefore shown as 100 %.
            If repro(i, 3) = Nothing And i <= RepProg.VWP Then
                DataRepDyn.Item(3, i).Value = "100 %" 'NONINSEMINATED
            Else
                DataRepDyn.Item(3, i).Value = CStr(Round(repro(i, 3), 4) * 100) & " %"  'Non INSEM
            End If

            ' The running total adds the daily AI pregnancy fractions after rounding each one. For
            ' example, 0.01234 and then 0.02 give 0.0323, shown as the number 3.23 rather than as
            ' a string.
            accum = accum + Round(repro(i, 4), 4)
            DataRepDyn.Item(DataRepDyn.Columns.Count - 1, i).Value = Round(accum, 4) * 100 'ACCUM %
            DataRepDyn.Item(4, i).Value = CStr(Round(repro(i, 4), 4) * 100) & " %" 'AI PREGNANCY
            DataRepDyn.Item(5, i).Value = ho(i) 'HORMONE NAME
            DataRepDyn.Item(6, i).Value = days(i) 'DAYS
            DataRepDyn.Item(7, i).Value = Round(costs(i), 2) 'COSTS
            DataRepDyn.Item(8, i).Value = digD1 'DIG1
            DataRepDyn.Item(9, i).Value = digc1 'DIGC1
            If digc2 <> 0 Then
                DataRepDyn.Item(10, i).Value = digD2 'DIG2
                DataRepDyn.Item(11, i).Value = digc2 'DIGC2
            End If
            i = i + 1
        Loop Until i > 750
        DataRepDyn.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' Ties the grid height to the current form height, leaving 50 pixels for the rest of the
        ' form.
        DataRepDyn.Height = Me.Height - 50
    End Sub


    ''' <summary>
    ''' Loads a saved result into loadedStates(lactation, day, pregnancy day) and then recomputes
    ''' culling and parameters before passing it on to RevNew.
    ''' </summary>
    Private Sub readingResult()
        Dim j As Long
        Dim lineIdx As Long
        Const dimDay As Integer = 750
        Dim outputLoc As String
        Dim loadedStates(,,) As Double
        Dim streamar As StreamReader
        Dim lineCount As Long
        Dim i As Long
        Dim dimArr As Integer()
        Dim parA As Integer()
        Dim parP As Integer()
        Dim value As Double()
        Dim sLineP() As String
        Dim HeifFile As String

        ' HeifCHK picks which text box names the file. RunCHK overrides both and uses the status
        ' label text, which is read here before Initialization clears that label.
        If HeifCHK Then
            HeifFile = TxtHeifers.Text
        Else
            HeifFile = TxtResLoad.Text
        End If
        If RunCHK Then
            outputLoc = starpath & Path.DirectorySeparatorChar & LblStat.Text & ".txt"
        Else
            outputLoc = starpath & Path.DirectorySeparatorChar & HeifFile & ".txt"
        End If
        Dim LineEntries() As String
        ' Lactation runs from 0 to 9, day from 0 to 750 and pregnancy day from 0 to PregLen. The
        ' loops below never fill index 0 for lactation or day.
        ReDim loadedStates(9, dimDay, PregLen)
        If System.IO.File.Exists(outputLoc) = True Then
            streamar = New StreamReader(outputLoc)
            LineEntries = System.IO.File.ReadAllLines(outputLoc)
            lineCount = LineEntries.Length
            ' ReDim to lineCount gives each array one spare slot at the end, holding 0. Once every
            ' line is consumed, the comparison reads that 0, which never matches a lactation of 1
            ' or more, instead of reading past the array.
            ReDim dimArr(lineCount)
            ReDim parA(lineCount)
            ReDim parP(lineCount)
            ReDim value(lineCount)
            For i = 0 To lineCount - 1
                sLineP = LineEntries(i).Split(",")
                ' Each line needs four comma-separated numbers. The first three go into Integer
                ' arrays and are rounded, while the value keeps its decimals; "2,15,0,0.8" sets
                ' loadedStates(2,15,0) to 0.8.
                dimArr(i) = CDbl(sLineP(0)) 'DIM
                parA(i) = CDbl(sLineP(1)) 'Par1
                parP(i) = CDbl(sLineP(2)) 'Par2
                value(i) = CDbl(sLineP(3)) 'Val
            Next
            For j = 1 To LastLact
                For dayI As Integer = 1 To dimDay
                    For pregD As Integer = 0 To PregLen
                        ' Lines are consumed strictly in order, so the file must be sorted by
                        ' lactation, then day, then pregnancy day. A line that breaks this order
                        ' stops all later lines from matching, and any combination not in the file
                        ' stays 0 in loadedStates.
                        If dimArr(lineIdx) = j And parA(lineIdx) = dayI And parP(lineIdx) = pregD Then
                            loadedStates(j, dayI, pregD) = value(lineIdx)
                            lineIdx = lineIdx + 1
                        End If
                    Next
                Next
            Next j
            streamar.Close()
        End If
        For j = 1 To 2
            reproDynCalc(CInt(j), True)
        Next
        ' The returned array is discarded here. What matters are the side effects on CULLA,
        ' MortalArrA, Mortal and RepCull, which Initialization reads next.
        openInvCulling(Val(TxtProgram.Text))
        Initialization()
        ' With own data, Initialization fills the four checks of pregChkCost, as the run's report reads them.
        RevNew(loadedStates, If(ChkOwndata.Checked, pregChkCost, pregchkCost1), resBefChk1, RepCost1, VWP1, CShort(DIMCut.Value), CByte(Val(TxtProgram.Text)))

    End Sub

    ''' <summary>
    ''' Copies form inputs into INP and shared fields, then reads the HerdPars sheet. This fills
    ''' cull, leave and pregnancy-loss arrays and, with own data, reproduction costs, check costs
    ''' and probabilities.
    ''' </summary>
    Private Sub Initialization()
        Min.Text = ""
        LblStat.Text = ""
        Me.Cursor = Cursors.WaitCursor
        LblStatus.Text = "Initialization"
        Progress.Visible = True
        Me.Refresh()
        Dim a As Single
        Dim a3 As Single
        Dim i As Integer
        Dim DTSET As New DataSet
        Dim DT As OleDbDataAdapter
        Dim n As Integer
        Dim m As Integer
        Dim qstr As String
        Dim hc(18) As Integer
        'Parameter Input in order of operation
        'Non-Bovine Parameters
        INP.salvageVal = CSng(TxtSV.Value)
        INP.Pheifer = CLng(TxtHeifer.Value)
        INP.FeedPrice = CSng(TxtFeed.Value)
        INP.Female = CSng(TxtFemaleC.Value)
        ' Percentage inputs are divided by 100, so a stillbirth entry of 5 becomes 0.05.
        INP.StillBirth = CSng(TxtStillBirth.Value / 100)
        INP.Male = CSng(TxtMaleC.Value)
        ' Calf value weights male and female prices 0.533 to 0.467 and reduces the result by
        ' stillbirth. Male 100, female 50 and 5 % stillbirth give 76.65 × 0.95 = 72.8175.
        INP.calf = ((INP.Male * 0.533) + (INP.Female * 0.467)) * (1 - INP.StillBirth)
        Progress.Value = 2
        'Bovine Parameters
        INP.MilkPrice = CSng(TxtMilk.Value / 100)
        INP.DryFeed = CSng(TxtDryPer.Value)
        INP.FatP = CSng(0.035)
        INP.BW = CSng(TxtBW.Value)
        Progress.Value = 2
        VWP1 = CShort(NumVWP.Value)
        VWP2 = CShort(NumVWP2.Value)
        If ChkOwndata.Checked = True Then
            ' RealVWP1 changes only with own data and a VWP1 different from INDVWP; otherwise it
            ' keeps its earlier value.
            If VWP1 <> INDVWP Then
                RealVWP1 = VWP1
            End If
        End If

        StartCows = 100
        HS = CInt(TxtHerdNum.Value)
        DataFile = TxtData.Text

        LastLact = Val(Txtlastlac.Text)
        RunAfter = Val(TxtPrecise.Text)
        If ChkResHere.Checked = True Then
            ResHere = True
        Else
            ResHere = False
        End If

        openn("HerdPars")
        ' TmilkChk stays True only while the sheet is being read and is reset to False at the end.
        TmilkChk = True
        qstr = "select * from [sheet1$]"
        DT = New OleDbDataAdapter(qstr, cn)
        DT.Fill(DTSET, "Data")

        ' Cull Probabilities
        For j = 1 To 9
            For i = 1 To PregLen
                ' Every pregnancy day gets a quarter of that lactation's cull rate at day 150 from
                ' CULLA, so openInvCulling must already have run. LeaveP then equals CullP × (1 +
                ' Mortal).
                CullP(j, i) = CULLA(j, 150) * 0.25
                MortalArrP(j, i) = CullP(j, i) * Mortal
                LeaveP(j, i) = CullP(j, i) + MortalArrP(j, i)
            Next
        Next

        ' Arrays of Repro Costs
        If ChkOwndata.Checked Then

            For lac = 1 To 9
                For DINL = 1 To 750
                    ' Sheet columns 36 to 44 hold lactations 1 to 9, and sheet row DINL - 1 holds
                    ' day DINL.
                    RepCost1(lac, DINL) = CType(DTSET.Tables("Data").Rows(DINL - 1).Item(35 + lac), Single)
                Next
            Next
            'Arrays of Pregnancy diagnosis costs
            n = 0
            For lac = 1 To 9
                For DIGI = 0 To 3
                    For DERI = 0 To 1
                        ' Each lactation uses two sheet rows, one per DERI, with n stepping by 2:
                        ' lactation 3 reads rows 4 and 5. Columns 45 to 48 hold DIGI 0 to 3.
                        pregChkCost(lac, DERI, DIGI) = CType(DTSET.Tables("Data").Rows(DERI + n).Item(45 + DIGI), Single)
                    Next
                Next
                n = n + 2
            Next
            'Arrays of Repro Probabilities
            For m = 1 To 9
                For n = 1 To 750
                    ' Columns 11 to 19 hold the repro probabilities for lactations 1 to 9.
                    repProb1(m, n) = CType(DTSET.Tables("Data").Rows(n - 1).Item(m + 10), Double)
                Next
            Next
            PregFact1 = PregFactor(100, repProb1, VWP1)
        End If

        ' The abortion percentage is scaled relative to abortBase, so an input equal to abortBase
        ' × 100 leaves sheet column 10 unchanged (a = 1). Both loss arrays fill pregnancy days 1
        ' to PregLen - 1 only.
        a = CSng(NumAbort.Value / 100) / abortBase
        a3 = CSng(NumAbort2.Value / 100) / abortBase
        For m = 1 To 2
            For i = 1 To PregLen - 1
                If m = 1 Then
                    pregloss(i) = DTSET.Tables("data").Rows(i - 1).Item(10) * a
                Else
                    pregLoss2(i) = DTSET.Tables("data").Rows(i - 1).Item(10) * a3
                End If
            Next
        Next

        ' Empirical is used whenever neither the NRC nor the Galigan option is checked.
        If OptNrc.Checked = True Then
            DMIEQ = "NRC"
        ElseIf OptGal.Checked = True Then
            DMIEQ = "Galigan"
        Else
            DMIEQ = "Empirical"
        End If

        TmilkChk = False
        DTSET = Nothing
        LblStatus.Text = "Ready"
        Progress.Value = 0
        Progress.ProgressBar.Refresh()
        Progress.Visible = False
        Me.Refresh()
        PercDone = 0
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Builds a 10 × 751 table of daily leave probabilities per lactation, and as side effects sets
    ''' CULLA, MortalArrA, Mortal, RepCull and the program's cut-off day. Program 1 also copies
    ''' milkParr into MilkBotArr and uses the first set of inputs, while any other value uses the
    ''' second set.
    ''' </summary>
    Public Function openInvCulling(ByVal program As Byte) As Array
        Dim culladj(9, 750) As Double
        Dim DTSET As New DataSet
        Dim DT As OleDbDataAdapter
        Dim i As Integer
        Dim j As Integer
        Dim qstr As String
        Dim Mnew As Single
        Dim milkAVG As Single
        Dim Initial_Milk As Single

        openn("HerdPars")
        qstr = "select * from [sheet1$]"
        DT = New OleDbDataAdapter(qstr, cn)
        DT.Fill(DTSET, "Data")

        If program = 1 Then
            For i = 1 To 3

                For j = 0 To 3
                    MilkBotArr(j, i) = milkParr(j, i)
                Next
            Next
            cutOffD1 = CInt(DIMCut.Value)
            RepCull = cutOffD1
            Initial_Milk = NumMilk.Value
        Else
            cutOffD2 = CInt(DIMCut2.Value)
            RepCull = cutOffD2

            Initial_Milk = NumMilk2.Value

        End If
        INP.cullFact = CSng(TxtVolCull.Value / 100) / CullBase
        ' Mortality scales the cull rate by (mortality % / 100) × 0.17 / 0.04, so 4 % gives 0.17,
        ' adding 17 % on top of the voluntary cull rate.
        Mortal = CDbl(TxtMortality.Value / 100) * 0.17 / 0.04 'How many times mortality factor over voluntary cull factor
        milkAVG = CSng(Val(TxtMilkY2.Text))

        For lac = 1 To 9
            For DIM1 = 1 To 750
                ' Sheet column lac holds that lactation's base cull rate, and row DIM1 - 1 holds
                ' day DIM1.
                CULLA(lac, DIM1) = DTSET.Tables("Data").Rows(DIM1 - 1).Item(lac) * INP.cullFact
                MortalArrA(lac, DIM1) = CULLA(lac, DIM1) * Mortal
                If ChkMilkBot.Checked Then
                    Mnew = MilkBot(CByte(lac), DIM1, 1)
                Else
                    Mnew = DailyMilk(CByte(lac), DIM1, 1)
                End If
                ' From RepCull onward, a cow is culled with probability 1 when predicted milk
                ' falls below the threshold. The threshold is Initial_Milk in lactation 1 and
                ' milkAVG later; on day 750, yield above Initial_Milk also gives 1. With RepCull
                ' 300 and milkAVG 20, a lactation 2 cow at day 320 giving 18 gets 1.
                If DIM1 >= RepCull Then
                    If (lac = 1 And Mnew <= Initial_Milk) Then
                        culladj(lac, DIM1) = 1
                    ElseIf lac > 1 And Mnew <= milkAVG Then
                        culladj(lac, DIM1) = 1
                    ElseIf DIM1 > 749 And Mnew > Initial_Milk Then
                        culladj(lac, DIM1) = 1
                    Else
                        culladj(lac, DIM1) = CULLA(lac, DIM1) + MortalArrA(lac, DIM1)
                    End If
                Else
                    ' Before RepCull, the entry is the base cull rate plus mortality, that is
                    ' CULLA × (1 + Mortal).
                    culladj(lac, DIM1) = CULLA(lac, DIM1) + MortalArrA(lac, DIM1)
                End If
            Next
        Next
        Return culladj
    End Function

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Progress.Visible = False
        'Status Form
        Dim sfile As String
        Dim statuss As String
        Dim appName As String

        ' The status file must contain exactly AdminLogon or MainAdminLogon, apart from
        ' surrounding spaces. A missing file or any other text leaves both flags unset.
        starpath = Application.StartupPath
        sfile = starpath & Path.DirectorySeparatorChar & "Status.txt"
        statuss = ""
        If (System.IO.File.Exists(sfile)) Then
            statuss = File.ReadAllText(sfile)
        End If
        If Trim(statuss) = "AdminLogon" Then
            Admin = True
        ElseIf Trim(statuss) = "MainAdminLogon" Then
            MainAdmin = True
        End If
        VerticalScroll.Enabled = True
        HorizontalScroll.Enabled = True
        TabBasePar.HorizontalScroll.Enabled = True
        TabRepro.HorizontalScroll.Enabled = True
        TabResult.HorizontalScroll.Enabled = True
        LastDIM = CInt(Val(TxtLastPossibleDIM.Text))
        LastPreg = CInt(Val(TxtLastPreg.Text))
        LastLact = Val(Txtlastlac.Text)
        ' The repro and result pages are stored in colRemovedTabs under their names before being
        ' removed, so they can be re-added later.
        TabReproh = TabPar.TabPages(1)
        TabRes = TabPar.TabPages(3)
        colRemovedTabs.Add(TabReproh, TabRepro.Name, Nothing, Nothing)
        colRemovedTabs.Add(TabRes, TabResult.Name, Nothing, Nothing)
        TabPar.Controls.Remove(TabRepro)
        CmdReproShow.Visible = False

        TabPar.Controls.Remove(TabResult)
        isPrintable = False
        ' Admin keeps the repro button and own-data box but loses the Run tab. MainAdmin keeps all
        ' three, and every other user loses the Run tab.
        If Admin = True Then
            isPrintable = True
            CmdReproShow.Visible = True
            ChkOwndata.Visible = True
            TabPar.Controls.Remove(TabRun)

        ElseIf MainAdmin = True Then

            isPrintable = True
            CmdReproShow.Visible = True
            ChkOwndata.Visible = True
        Else

            TabPar.Controls.Remove(TabRun)
        End If

        lact()

        If My.Application.Info.Title <> "" Then
            appName = My.Application.Info.Title
        Else
            appName = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        ' The window title shows only the major and minor version parts, while the About label
        ' shows the full version.
        Me.Text = String.Format(appName) & " " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor
        Me.LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        Me.TextBoxDescription.Text = My.Application.Info.Description

        Me.Cursor = Cursors.Default
        ' The first check thread starts immediately. The timer keeps starting new ones until a
        ' connection is found.
        Timer1.Start()
        checkThread = New Threading.Thread(AddressOf checkConnection)
        checkThread.Start()

    End Sub
    ''' <summary>
    ''' Repeats the tab and label setup from Form1_Load without re-reading the status file or
    ''' starting the update check. Only the Admin flag is tested, so every other user, MainAdmin
    ''' included, loses the Run tab here.
    ''' </summary>
    Public Sub reload()
        Me.Cursor = Cursors.WaitCursor
        Progress.Visible = False
        'Status Form
        VerticalScroll.Enabled = True
        HorizontalScroll.Enabled = True
        TabBasePar.HorizontalScroll.Enabled = True
        TabRepro.HorizontalScroll.Enabled = True
        TabResult.HorizontalScroll.Enabled = True
        LastDIM = CInt(Val(TxtLastPossibleDIM.Text))
        LastPreg = CInt(Val(TxtLastPreg.Text))
        LastLact = Val(Txtlastlac.Text)
        TabReproh = TabPar.TabPages(1)
        TabRes = TabPar.TabPages(3)
        colRemovedTabs.Add(TabReproh, TabRepro.Name, Nothing, Nothing)
        colRemovedTabs.Add(TabRes, TabResult.Name, Nothing, Nothing)
        TabPar.Controls.Remove(TabRepro)
        CmdReproShow.Visible = False

        TabPar.Controls.Remove(TabResult)
        isPrintable = False
        If Admin = True Then
            isPrintable = True
            CmdReproShow.Visible = True
        Else
            TabPar.Controls.Remove(TabRun)
        End If


        starpath = Application.StartupPath
        lact()
        Dim appName As String
        If My.Application.Info.Title <> "" Then
            appName = My.Application.Info.Title
        Else
            appName = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format(appName) & " " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor
        Me.LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        Me.TextBoxDescription.Text = My.Application.Info.Description
        Me.Cursor = Cursors.Default
    End Sub

End Class
