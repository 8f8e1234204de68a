Imports System.IO
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This function tracks the behavior of a dairy cow through her life.
    ''' </summary>
    ''' <param name="pregFact">pregnancy rate factor which varies based on heat
    ''' detection rate and the effectiveness of the insemination program</param>
    ''' <param name="Pregprog">probability of a cow to become pregnant which depends on her state (lactation and days open)</param>
    ''' <param name="probAbor">daily abortion probability</param>
    ''' <param name="LeaveA">Culling probability of cows who are not pregnant</param>
    ''' <param name="vwp">Voluntary waiting period (allows better opportunity for conceiving)</param>
    ''' <param name="RepCull">Culling age threshold for reproductive system</param>
    ''' <param name="program">selects which set of culling and mortality results is filled</param>
    ''' <param name="ct">Enables to cancel a simulation in progress</param>
    ''' <returns>returns 3D array of probability of a cow to be in any state in a given day</returns>
    ''' <remarks>Model terminates when the herd reaches a steady state.</remarks>
    Public Function MarkovChains(ByRef pregFact(,) As Double, ByRef Pregprog(,) As Double, ByRef probAbor() As Double, ByRef LeaveA(,) As Double, vwp As Integer, RepCull As Integer, program As Byte, ByVal ct As CancellationToken) As Array
        ' Days open go up to 751 because every transition writes to k + 1 with k up to 750.
        ' Lactation index 0 is not used and lactations run 1 to LastLact, so LastLact must not
        ' exceed 9.
        Dim StateProb(9, 751, PregLen) As Double    'Probability of a cow to be in state i during time t
        Dim entryByDay(20000) As Double   'the cows entering each day, StateProb(1, 1, 0)
        ' Index 283 (PregLen + 1) holds extra buckets: cows leaving from the last calving state,
        ' and calving cows that leave instead of starting the next lactation.
        Dim FinalState(9, 751, PregLen + 1) As Double  'cows leaving the herd in each state
        Dim RevisedStateS(9, 751, PregLen) As Double    'cows who aborted
        Dim total As Double     'Keeps track of total cows in the herd
        Dim NewTot As Double
        Dim TransProb As Double  'keeps track of state probabilities
        Dim k As Integer        'equivalent to state in the state probability
        Dim lp As Integer       'day of pregnancy
        Dim i As Integer        'lactation
        Dim cnt1, cycleLen, g As Integer
        Dim extractor As Byte
        Dim ActiveLact As Byte  'number of lactations reached so far
        Dim flagg As Boolean    'indicate the last lactation
        Dim bptime As Integer

        If program = 1 Then
            ReDim Mortal1(LastLact, 751, PregLen + 1)
        Else
            ReDim Mortal2(LastLact, 751, PregLen + 1)
        End If
        ' Only this program's tallies start anew, so a sequential run keeps those of program 1.
        If program = 1 Then VolCull1 = 0 : InvCull1 = 0 : TotMortal1 = 0 Else VolCull2 = 0 : InvCull2 = 0 : TotMortal2 = 0
        SteadyB = False : cnt = 0 : FIN = 0 : flagg = False

        ' The loop limit must not exceed the size of entryByDay, which stores one value per simulated
        ' day.
        For j = 1 To 20000      ' 20000 is an arbitrary number

            If Cancel = True Then
                ct.ThrowIfCancellationRequested()
                Exit For
            End If

            If j <> 1 Then : g = g + 1 : Else : g = 1 : End If
            If g > 750 Then : g = 300 : End If
            FIN = 0
            ' Shortest length of one lactation cycle, used to decide how many lactations can hold
            ' cows so far. Example: vwp 60 gives 342, so days 342 to 683 reach lactation 2.
            cycleLen = vwp + PregLen

            Select Case j
                Case cycleLen To cycleLen * 2 - 1
                    ActiveLact = 2
                Case cycleLen * 2 To cycleLen * 3 - 1
                    ActiveLact = 3
                Case cycleLen * 3 To cycleLen * 4 - 1
                    ActiveLact = 4
                Case cycleLen * 4 To cycleLen * 5 - 1
                    ActiveLact = 5
                Case cycleLen * 5 To cycleLen * 6 - 1
                    ActiveLact = 6
                Case cycleLen * 6 To cycleLen * 7 - 1
                    ActiveLact = 7
                Case cycleLen * 7 To cycleLen * 8 - 1
                    ActiveLact = 8
                Case Is >= cycleLen * 8
                    ActiveLact = 9
                    g = 750
                Case Else
                    ActiveLact = 1
            End Select

            Select Case ActiveLact
                Case Is = LastLact
                    flagg = True
            End Select

            ' Lactations run from highest to lowest so that lactation i picks up the calving cows
            ' of lactation i - 1 before those cows are advanced this day.
            ' Lactations past LastLact hold no cows: its calvers leave as replacements.
            For i = Math.Min(ActiveLact, LastLact) To 1 Step -1  ' Lactation Loop

                ' Days open run downward because states are updated in place. Writing to k + 1
                ' after k + 1 has already been processed moves each cow exactly one day per
                ' iteration.
                For k = 750 To 1 Step -1 '  Days open
                    For lp = 0 To PregLen
                        FIN = FIN + 1  'for debugging purpose
                        ' In the last lactation, calving cows cannot start a new lactation. They
                        ' are collected as leavers and come back as replacements.
                        If lp = PregLen And i = LastLact Then      'Last state for old cows
                            FinalState(LastLact, 751, PregLen + 1) = FinalState(LastLact, 751, PregLen + 1) + StateProb(LastLact, k, PregLen)
                            Continue For
                        ElseIf StateProb(i, k, lp) = 0 Then
                            Continue For
                        End If

                        ' Open cows can conceive only between vwp and RepCull (extractor 1). Open
                        ' cows outside that window can only stay or leave (2), and pregnant cows
                        ' advance one pregnancy day (3).
                        If lp = 0 And (k >= vwp And k <= RepCull) Then
                            extractor = 1
                        ElseIf lp = 0 Then
                            extractor = 2
                        ElseIf lp >= 1 And lp <= PregLen - 1 Then
                            extractor = 3
                        End If

                        Select Case extractor
                            Case Is = 1     'Conditions for voluntary waiting period
                                If TAI = False Then 'Not time-artificial insemination
                                    ' Example: 10 cows open, LeaveA 0.01, pregFact 0.5, Pregprog
                                    ' 0.4 gives 10 × 0.2 × 0.99 = 1.98 pregnant. The remaining 9.9
                                    ' − 1.98 = 7.92 stay open.
                                    StateProb(i, k + 1, 1) = StateProb(i, k, 0) * (pregFact(i, k) * Pregprog(i, k)) * (1 - LeaveA(i, k))
                                    StateProb(i, k + 1, 0) = StateProb(i, k, 0) * (1 - LeaveA(i, k)) - StateProb(i, k + 1, 1)
                                Else : StateProb(i, k + 1, 0) = StateProb(i, k, 0) * (1 - LeaveA(i, k)) * (1 - Pregprog(i, k))     'Time Artificial insemination
                                    StateProb(i, k + 1, 1) = StateProb(i, k, 0) * (1 - LeaveA(i, k)) * Pregprog(i, k)
                                End If
                            Case Is = 2 'Not pregnant
                                StateProb(i, k + 1, 0) = StateProb(i, k, 0) * (1 - LeaveA(i, k))
                            Case Is = 3 'Pregnancy period
                                If lp > 30 And lp <= PregLen - 1 Then
                                    RevisedStateS(i, k + 1, lp) = StateProb(i, k, lp) * (1 - LeaveP(i, lp)) * probAbor(lp)     'Cows who aborted
                                    StateProb(i, k + 1, lp + 1) = StateProb(i, k, lp) * (1 - LeaveP(i, lp)) * (1 - probAbor(lp))
                                Else : StateProb(i, k + 1, lp + 1) = StateProb(i, k, lp) * (1 - LeaveP(i, lp))  'proportion of pregnant cows
                                End If
                        End Select

                        If lp <> 0 And lp < PregLen Then        'Pregnant cows redistributed array
                            ' Leavers are kept per state and are summed later as replacement
                            ' heifers, which keeps the herd size constant.
                            FinalState(i, k + 1, lp) = StateProb(i, k, lp) * LeaveP(i, lp)      'Leaving the herd
                            If program = 1 Then
                                ' The death share of leavers is tracked separately so that health
                                ' programs can be valued.
                                Mortal1(i, k + 1, lp) = StateProb(i, k, lp) * MortalArrP(i, k)
                            Else : Mortal2(i, k + 1, lp) = StateProb(i, k, lp) * MortalArrP(i, k)
                            End If
                        ElseIf lp = 0 Then     'Open cows redistributed array
                            FinalState(i, k + 1, lp) = StateProb(i, k, 0) * LeaveA(i, k)
                            If program = 1 Then
                                Mortal1(i, k + 1, lp) = StateProb(i, k, lp) * MortalArrA(i, k)
                            Else : Mortal2(i, k + 1, lp) = StateProb(i, k, lp) * MortalArrA(i, k)
                            End If
                        End If

                        If RevisedStateS(i, k + 1, lp) > 0 Then StateProb(i, k + 1, 0) = StateProb(i, k + 1, 0) + RevisedStateS(i, k + 1, lp)
                        extractor = 0
                    Next lp
                Next k

                If i <> 1 Then      'if it is not the first lactation
                    StateProb(i, 1, 0) = 0      ' remove all initial state cows
                    ' After the lp loop ends, lp equals PregLen + 1 (283), so this is the extra
                    ' bucket for calving cows that leave.
                    FinalState(i - 1, 1, lp) = 0
                    ' Calving can happen only between vwp + PregLen and RepCull + PregLen days
                    ' open. The upper limit is capped at the array size. Example: vwp 60, RepCull
                    ' 200 gives days 342 to 482.
                    cnt1 = RepCull + PregLen
                    If cnt1 > 750 Then cnt1 = 750
                    For m = cycleLen To cnt1
                        StateProb(i, 1, 0) = StateProb(i, 1, 0) + StateProb(i - 1, m, PregLen) * (1 - LeaveP(i, PregLen))
                        FinalState(i - 1, 1, lp) = FinalState(i - 1, 1, lp) + StateProb(i - 1, m, PregLen) * LeaveP(i, PregLen)
                    Next
                ElseIf i = 1 Then
                    ' Every cow that left on any state today re-enters as a first-lactation cow on
                    ' day 1, so the total herd stays the same.
                    StateProb(1, 1, 0) = 0
                    For FinalLact = 1 To LastLact       'Add all cows leaving the herd as replacements
                        For a = 1 To 751
                            For b = 0 To PregLen + 1
                                StateProb(1, 1, 0) = StateProb(1, 1, 0) + FinalState(FinalLact, a, b)
                            Next
                        Next
                    Next

                    If program = 1 Then
                        lastvcull1 = FinalState(LastLact, 751, PregLen + 1)     'Last state cows reaching the final day
                    Else : Lastvcull2 = FinalState(LastLact, 751, PregLen + 1)
                    End If

                    FinalState(LastLact, 751, PregLen + 1) = 0      'Clear the array element
                    ' The starting herd is injected only on the first day; after that the
                    ' population changes only by redistribution.
                    If j = 1 Then StateProb(1, 1, 0) = StateProb(1, 1, 0) + StartCows
                End If
            Next     'End of loop L lactations

            For lct = 1 To LastLact
                For d = 1 To 751
                    For m = 0 To PregLen
                        total = total + StateProb(lct, d, m)
                    Next
                Next
            Next

            NewTot = 0
            ' The herd is expected to stay at 100 cows. Drift beyond ±0.1 stops the run and
            ' returns Nothing to the caller.
            If total < 99.9 Or total > 100.1 Then
                MsgBox("For some reasons the total cow exceeds the herd size, contact developers regarding this error!" & Math.Round(total, 2) & ", " & j)
                Exit Function
            End If

            ' Counts days-open rows in lactation 1 with a state larger than the entry state. Exit
            ' For leaves only the lp loop, so each row counts at most once.
            For k = 1 To 750 Step 1
                For lp = 0 To PregLen
                    TransProb = StateProb(1, k, lp)
                    If TransProb > StateProb(1, 1, 0) Then        'If the new transition is higher than the initial probability
                        NewTot = NewTot + 1
                        Exit For
                    End If
                Next
            Next

            'Statement to enforce steadiness
            If j > 30 AndAlso j >= cycleLen * (LastLact + 1) And NewTot = 0 AndAlso StateProb(1, 1, 0) - entryByDay(j - 30) <= 0.0000000001 Then
                ' bptime is never reset, so steadiness is declared after RunAfter qualifying days
                ' in total, not necessarily consecutive. A day qualifies when all lactations have
                ' had time to fill, no row exceeds the entry state, and the entry state has not
                ' grown compared with 30 days earlier.
                bptime = bptime + 1
                If bptime = RunAfter Then
                    SteadyB = True
                    If SteadyB Then
                        If isPrintable Then        'Method to determine if printable or not
                            Printf(StateProb, j, program)  'Printing is controlled here
                        End If
                        For lct = 1 To LastLact
                            For d = 1 To 750
                                For P = 0 To PregLen + 1
                                    ' Leaving with probability 1 counts as voluntary culling; any
                                    ' other leaving counts as involuntary, with deaths summed
                                    ' alongside.
                                    If LeaveA(lct, d) = 1 Then
                                        If program = 1 Then
                                            VolCull1 = VolCull1 + FinalState(lct, d, P)
                                        Else : VolCull2 = VolCull2 + FinalState(lct, d, P)
                                        End If
                                    Else
                                        If program = 1 Then
                                            InvCull1 = InvCull1 + FinalState(lct, d, P)
                                            TotMortal1 = TotMortal1 + Mortal1(lct, d, P)
                                        Else
                                            InvCull2 = InvCull2 + FinalState(lct, d, P)
                                            TotMortal2 = TotMortal2 + Mortal2(lct, d, P)
                                        End If
                                    End If
                                Next
                            Next
                        Next
                        ' Last-lactation cows reaching the final state are counted as voluntary
                        ' culls.
                        If program = 1 Then VolCull1 = VolCull1 + lastvcull1 Else VolCull2 = VolCull2 + Lastvcull2
                        Return StateProb
                    End If
                End If
            End If

            ' Stores the daily entry value so that the 30-day lookback in the steadiness test can
            ' read it.
            entryByDay(j) = StateProb(1, 1, 0)    'To control the loop (Steady state) and print the results
            TransProb = 0
            If j > 12 Then
                TransProb = StateProb(1, 1, 0) - entryByDay(j - 12)    'Checking the records within last 12 days
                NewTot = StateProb(1, 1, 0)
            End If

            total = 0
            If program = 1 Then
                cnt += 1
            End If
            ' Invoke blocks until the UI thread has updated the label. The day count only advances
            ' for program 1.
            Me.Invoke(New updateTextBox(AddressOf updateTxt))
            ' 0.02 maps 5000 days to 100. Values above the bar's Maximum raise an exception, which
            ' progressBarUp swallows.
            progressBarUp(cnt * 0.02)
        Next j

        Return StateProb

    End Function

    ''' <summary>
    ''' Updates the status strip with the simulation day count and shows when the results are ready
    ''' </summary>
    Public Sub updateTxt()

        SlblP1.Text = cnt
        If isDone Then
            Beep()
            LblStat.Text = "Results are ready"
            CmdRes.Enabled = True
            Progress.Visible = False
            ' elapsed must hold at least 3 characters, or Substring throws.
            Min.Text = elapsed.Substring(0, 3) & "min"
            LblStatus.Text = "Ready"
        End If

    End Sub

    ''' <summary>
    ''' Updates the progress bar
    ''' </summary>
    ''' <param name="completed">Tracks the value of the task completion or the amount of progresses and updates the progressbar
    ''' accordingly</param>
    Public Sub progressBarUp(ByVal completed As Double)

        Try
            If Me.InvokeRequired Then
                ' BeginInvoke does not wait, so the simulation thread is not held up by progress
                ' updates.
                Me.BeginInvoke(New ProgressDelegate(AddressOf progressBarUp), completed)
            Else
                Progress.Visible = True
                Progress.Value = completed
            End If

        Catch ex As Exception
            'Do not print anything because it conveys information randomly 
        End Try
    End Sub

    ''' <summary>
    ''' Shows the current day count, switching to the UI thread if needed. Unlike progressBarUp,
    ''' this waits for the update to finish.
    ''' </summary>
    Public Sub UpdateLable()
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf UpdateLable))
        Else
            SlblP1.Visible = True
            SlblP1.Text = cnt
        End If
    End Sub

    ''' <summary>
    ''' Calculates the cash flow values (net revenue and costs)
    ''' </summary>
    ''' <param name="stateprob">probability of a cow to be in each state</param>
    ''' <param name="pregchkCost">pregnancy check days and costs</param>
    ''' <param name="resBefChk">days and costs before the pregnancy check</param>
    ''' <param name="PregCost">cost of getting a cow pregnant</param>
    ''' <param name="vwp">Voluntary waiting period</param>
    ''' <param name="RepCull">Culling age threshold for reproductive system</param>
    ''' <param name="program">selects which set of results is produced</param>
    ''' <remarks>Unit value is calculated for every state and it is multiplied by the probability of a cow to be in
    ''' that state.</remarks>
    Private Sub RevNew(ByRef stateprob(,,) As Double, ByRef pregchkCost(,,) As Single, ByRef resBefChk(,) As Single, ByRef PregCost(,) As Single,
                       vwp As Integer, RepCull As Integer, program As Byte)
        Dim i As Byte   'lactation
        Dim cnt1, cnt2 As Integer
        Dim TotalMilk, FeedingCost As Double 'to store total milk revenue and total feed costs
        Dim TotNetRevL1, TotNetRevL2 As Double 'to store total net revenue before and after day 120 of pregnancy
        Dim termCost, CullValA, CullValP As Double 'to store reproduction costs and the values of open and pregnant cows leaving the herd
        Dim pR, leaveVal As Single
        Dim strmin2 As StreamWriter
        Dim fnm As String
        Progress.Style = ProgressBarStyle.Marquee

        Dim RevisT(9, 750, PregLen) As Single    'Used to store the results with different culling and inventory variables
        Dim pA(9, PregLen) As Double
        Dim NetRevT1(9, 750, PregLen), NetRevT2(9, 750, PregLen), Revis(9, 750, PregLen) As Double 'to store the expected revenues
        Dim MilkRevDaily(9, 750, PregLen), feedCostdaily(9, 750, PregLen) As Single  'To save daily milk revenue and feeding cost

        'Create a text file for printability
        If isPrintable Then
            fnm = starpath & Path.DirectorySeparatorChar & "Eco" & DataFile & program & ".txt"
            strmin2 = File.CreateText(fnm)
        End If

        Tmilk1 = 0 : Tmilk2 = 0 : Tmilk3 = 0 : CullValA = 0 : CullValP = 0 : TotNetRevL1 = 0 : TotNetRevL2 = 0 : termCost = 0 : pR = 0 : leaveVal = 0

        'Set the entire elements in an array with 0
        Array.Clear(pA, 0, pA.Length)

        For i = 1 To LastLact
            cnt2 = cnt2 + 1

            For k = 1 To 750
                For PC = 0 To PregLen
                    If stateprob(i, k, PC) = 0 Then Continue For

                    ' After pregnancy day 120, values go to the L2 totals and use the False
                    ' variants; earlier days go to L1.
                    If PC > 120 Then
                        MilkRevDaily(i, k, PC) = MilkRev(i, k, PC, False) * stateprob(i, k, PC)
                        TotalMilk = TotalMilk + MilkRevDaily(i, k, PC)

                        feedCostdaily(i, k, PC) = FeedCost(i, k, PC, False) * stateprob(i, k, PC)
                        FeedingCost = FeedingCost + feedCostdaily(i, k, PC)
                        NetRevT2(i, k, PC) = NetRev(i, k, PC, False) * stateprob(i, k, PC)
                        TotNetRevL2 = TotNetRevL2 + NetRevT2(i, k, PC)
                    Else : MilkRevDaily(i, k, PC) = MilkRev(i, k, PC, True) * stateprob(i, k, PC)
                        TotalMilk = TotalMilk + MilkRevDaily(i, k, PC)

                        feedCostdaily(i, k, PC) = FeedCost(i, k, PC, False) * stateprob(i, k, PC)
                        FeedingCost = FeedingCost + feedCostdaily(i, k, PC)
                        NetRevT1(i, k, PC) = NetRev(i, k, PC, True) * stateprob(i, k, PC)
                        TotNetRevL1 = TotNetRevL1 + NetRevT1(i, k, PC)
                    End If

                    ' Only one of NetRevT1 and NetRevT2 is set for a given state, so this is that
                    ' state's expected net revenue.
                    Revis(i, k, PC) = NetRevT1(i, k, PC) + NetRevT2(i, k, PC)

                    ' The pregnancy cost is charged to open states only within the breeding window
                    ' up to RepCull. cnt1 holds the last days-open value charged.
                    If PregCost(i, k) <> 0 And PC = 0 And cnt1 <> k And k <= RepCull Then
                        termCost = termCost + (-PregCost(i, k)) * stateprob(i, k, 0)
                        pR = -PregCost(i, k)
                        cnt1 = k
                    End If
                    ' Row 0 and row 1 of resBefChk each hold a pregnancy day and its cost. Costs
                    ' are negated, so termCost builds up as a negative value.
                    If PC = resBefChk(0, 0) Then
                        pR = pR + (-resBefChk(0, 1))
                        termCost = termCost + (-resBefChk(0, 1)) * stateprob(i, k, PC)
                    ElseIf PC = resBefChk(1, 0) Then
                        pR = pR + (-resBefChk(1, 1))
                        termCost = termCost + (-resBefChk(1, 1)) * stateprob(i, k, PC)
                    End If

                    ' Own data allows a fourth pregnancy check (index 3); otherwise only three are
                    ' charged.
                    If ChkOwndata.Checked Then
                        If PC = pregchkCost(i, 0, 0) Then
                            pR = pR + (-pregchkCost(i, 1, 0))
                            termCost = termCost + (-pregchkCost(i, 1, 0)) * stateprob(i, k, PC)
                        ElseIf PC = pregchkCost(i, 0, 1) Then
                            pR = pR + (-pregchkCost(i, 1, 1))
                            termCost = termCost + (-pregchkCost(i, 1, 1)) * stateprob(i, k, PC)
                        ElseIf PC = pregchkCost(i, 0, 2) Then
                            pR = pR + (-pregchkCost(i, 1, 2))
                            termCost = termCost + (-pregchkCost(i, 1, 2)) * stateprob(i, k, PC)
                        ElseIf PC = pregchkCost(i, 0, 3) Then
                            pR = pR + (-pregchkCost(i, 1, 3))
                            termCost = termCost + (-pregchkCost(i, 1, 3)) * stateprob(i, k, PC)
                        End If
                    Else
                        If PC = pregchkCost(i, 0, 0) Then
                            pR = pR + (-pregchkCost(i, 1, 0))
                            termCost = termCost + (-pregchkCost(i, 1, 0)) * stateprob(i, k, PC)
                        ElseIf PC = pregchkCost(i, 0, 1) Then
                            pR = pR + (-pregchkCost(i, 1, 1))
                            termCost = termCost + (-pregchkCost(i, 1, 1)) * stateprob(i, k, PC)
                        ElseIf PC = pregchkCost(i, 0, 2) Then
                            pR = pR + (-pregchkCost(i, 1, 2))
                            termCost = termCost + (-pregchkCost(i, 1, 2)) * stateprob(i, k, PC)
                        End If
                    End If

                    If PC = 0 Then 'open days
                        ' Value of an open cow leaving: the cull share earns salvage by weight
                        ' plus a calf, minus a heifer; the death share gets only the calf minus
                        ' the heifer.
                        leaveVal = CULLA(i, k) * (INP.salvageVal * LiveWeight(i, k, PC, True) - INP.Pheifer + INP.calf) + (MortalArrA(i, k) * (INP.calf - INP.Pheifer))
                        CullValA = CullValA + leaveVal * stateprob(i, k, 0)
                    End If
                    If PC <> 0 Then
                        pA(i, PC) = CullP(i, PC) * (INP.salvageVal * LiveWeight(i, k, PC, True) - INP.Pheifer + INP.calf) + (MortalArrP(i, PC) * (INP.calf - INP.Pheifer))
                        CullValP = CullValP + pA(i, PC) * stateprob(i, k, PC)
                    End If

                    ' The calving state adds the value of the calf born.
                    If PC = PregLen Then        'at calving considers all values
                        RevisT(i, k, PC) = NetRev(i, k, PC, False) + INP.calf + (pR + pA(i, PC) + leaveVal)
                    ElseIf PC > 120 Then
                        RevisT(i, k, PC) = NetRev(i, k, PC, False) + (pR + pA(i, PC) + leaveVal)
                    Else : RevisT(i, k, PC) = NetRev(i, k, PC, False) + (pR + pA(i, PC) + leaveVal)
                    End If
                    ' pR and leaveVal are per-state values, so they must not carry over to the next
                    ' state. This also keeps leaveVal at zero for pregnant states.
                    pR = 0 : leaveVal = 0

                    If isPrintable Then
                        strmin2.WriteLine(i & "," & k & "," & PC & "," & RevisT(i, k, PC))
                    End If
                Next
            Next
            ' This method sets controls directly, so DoEvents lets the form repaint between
            ' lactations.
            Application.DoEvents()
            Progress.ProgressBar.Show()
        Next

        If isPrintable Then
            value(RevisT, vwp, program)      'Print Revenue values
            PregProp(stateprob, vwp, program)   'Print proportion of pregnant cows in each lactation and day open
            strmin2.WriteLine()
            strmin2.WriteLine(termCost & "," & CullValA & "," & CullValP)
        End If

        Heifers(stateprob)      'call heifer function

        DatagHeifer(stateprob, program)

        EcoNetValues(stateprob, termCost, CullValA, CullValP, TotNetRevL1, TotNetRevL2, TotalMilk, FeedingCost, vwp, program)

        If isPrintable Then
            dailyprint(program, MilkRevDaily, feedCostdaily)
        End If

        If isPrintable Then
            strmin2.Close()
        End If
    End Sub

    ''' <summary>
    ''' Prints the daily milk revenue and feed costs
    ''' </summary>
    ''' <param name="program"></param>
    ''' <param name="MilkrevDaily"></param>
    ''' <param name="feedCostdaily"></param>
    Public Sub dailyprint(ByVal program As Byte, ByRef MilkrevDaily(,,) As Single, ByRef feedCostdaily(,,) As Single)
        Dim strn As StreamWriter
        Dim fnm As String
        fnm = starpath & Path.DirectorySeparatorChar & "DailyEcon" & program & ".txt"
        strn = File.CreateText(fnm)
        For cnt4 = 1 To LastLact
            For k = 1 To 750
                For PC = 0 To PregLen
                    ' Only states with a nonzero revenue or cost are written. File.CreateText
                    ' overwrites any earlier file.
                    If MilkrevDaily(cnt4, k, PC) > 0 Or feedCostdaily(cnt4, k, PC) > 0 Then
                        strn.Write(cnt4 & "," & k & "," & PC & "," & MilkrevDaily(cnt4, k, PC) & "," & feedCostdaily(cnt4, k, PC))
                        strn.WriteLine()
                    End If
                Next
            Next
        Next
        strn.Close()
    End Sub

    ''' <summary>
    ''' Writes one value per lactation and start day for pregnant cows and for open cows, each to
    ''' its own file.
    ''' </summary>
    Public Sub value(ByVal rev(,,) As Single, ByVal vwp As Integer, ByVal program As Byte)
        Dim print1, print2 As StreamWriter
        Dim pfnm, ofnm As String
        Dim earlyOpenTotal As Single
        Dim Revis(,), Revis2(,) As Single
        Dim st, st2 As Integer
        Dim lct As Byte
        Dim lp As Integer

        pfnm = starpath & Path.DirectorySeparatorChar & "PregVal" & program & DataFile & ".txt"
        ofnm = starpath & Path.DirectorySeparatorChar & "OpenVal" & program & DataFile & ".txt"

        print1 = File.CreateText(pfnm)
        print2 = File.CreateText(ofnm)

        ReDim Revis(LastLact, 750)
        ReDim Revis2(LastLact, 750)

        'Values of pregnant cows
        st = vwp + 1
        st2 = st

        For lct = 1 To LastLact
            ' For start day st2, the value sums the open days up to vwp + 1 and then follows the
            ' pregnancy diagonal rev(st2 + lp, lp). Stopping below 430 keeps the largest index,
            ' 429 + 282 = 711, inside 750. Rows after 429 print as zero.
            Do While st2 < 430
                For lp = 0 To PregLen
                    If lp = 0 Then
                        For j = 1 To vwp + 1
                            Revis(lct, st2) = Revis(lct, st2) + rev(lct, j, 0)
                        Next
                    Else : Revis(lct, st2) = Revis(lct, st2) + rev(lct, st, lp)
                    End If
                    st = st + 1
                Next
                st2 = st2 + 1
                st = st2
            Loop
            st = vwp + 1
            st2 = st
        Next

        'Values of open cows
        st = vwp + 2
        st2 = st

        For lct = 1 To LastLact
            earlyOpenTotal = 0
            For f = 1 To vwp + 1
                earlyOpenTotal = earlyOpenTotal + rev(lct, f, 0)
            Next
            ' Each open day's value adds the total of the open days up to vwp + 1, which is
            ' computed once per lactation as earlyOpenTotal.
            Do While st2 < 750
                Revis2(lct, st) = Revis2(lct, st) + (rev(lct, st, 0) + earlyOpenTotal)
                st = st + 1
                st2 = st2 + 1
                st = st2
            Loop
            st = vwp + 1
            st2 = st
        Next

        'Printing results
        For lct = 1 To LastLact
            For st = vwp + 2 To 750
                print1.WriteLine(lct & "," & st & "," & Revis(lct, st))
                print2.WriteLine(lct & "," & st & "," & Revis2(lct, st))
            Next
        Next

        print1.Close()
        print2.Close()

    End Sub

    ''' <summary>
    ''' Writes, per lactation and day, the sum of pregnancy states along a diagonal starting at that
    ''' day.
    ''' </summary>
    Public Sub PregProp(ByRef stateprob(,,) As Double, ByVal vwp As Integer, ByVal program As Byte)
        Dim print1 As StreamWriter
        Dim pfnm As String
        Dim st, st2 As Integer
        Dim lct As Byte
        Dim Revis(,) As Double
        pfnm = starpath & Path.DirectorySeparatorChar & "PregProp" & DataFile & program & ".txt"
        print1 = File.CreateText(pfnm)

        ReDim Revis(LastLact, 750)

        'Proportion of pregnant cows
        st = vwp
        st2 = st

        For lct = 1 To LastLact

            ' Sums stateprob(st2 + lm − 1, lm). Example: vwp 60 gives stateprob(60, 1) + stateprob(61, 2) + …
            ' + stateprob(341, 282). The bound of 430 keeps the indices within 750.
            Do While st2 < 430
                For lm = 1 To PregLen
                    Revis(lct, st2) = Revis(lct, st2) + stateprob(lct, st, lm)
                    st = st + 1
                Next
                st2 = st2 + 1
                st = st2
            Loop
            st = vwp
            st2 = st
        Next

        'Printing results
        For lct = 1 To LastLact
            For st = vwp To 750
                print1.WriteLine(lct & "," & st & "," & Revis(lct, st))
            Next
        Next
        print1.Close()

    End Sub

End Class
