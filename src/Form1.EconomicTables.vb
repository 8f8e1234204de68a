' Builds the economic comparison tables for two scenarios: a current program (program = 1) and an
' alternative (any other value). EcoNetValues condenses a three-index state probability array
' (lactation, day in milk, day pregnant) into distributions, reproductive measures and yearly
' dollar values. The program 1 call creates the grid and fills the Current column. A later call
' fills Alternative and the differences, so the calls must come in that order. Form-level fields
' ReproPerf1, ReproPerf2, ReproPerfDiff and netRevarr carry results between the two calls and into
' DataRepPR, and DatagHeifer follows the same two-call pattern.
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Called once per scenario; program selects which grid column and which ReproPerf array are
    ''' filled. repro, IOFCo, IOFCP, cullo and cullp arrive on a scale that is later divided by 100
    ''' and multiplied by 365; MilkRev and FeedC are not read here.
    ''' </summary>
    Public Sub EcoNetValues(ByVal statprob(,,) As Double, ByVal repro As Double, ByVal cullo As Double, ByVal cullp As Double,
                             ByVal IOFCo As Double, ByVal IOFCP As Double, ByVal MilkRev As Single, ByVal FeedC As Single, ByVal vwp As Integer, ByVal program As Byte)
        Dim i, j, k, progRealVWP, ColCount, RowCount As Integer
        Dim AvgPDL, DIMtot, LactTotal, TotalNetValue, TotalParity As Double
        ' The distributions are held as Single arrays for the charts, so the Double sums are
        ' narrowed when stored.
        Dim ParityDist(LastLact - 1), PregDistPerc(1), LactDist(1), LifeRev, PregShare, HerdPerc As Single
        ' Locals start at zero on each call, so every accumulator here begins fresh per scenario.
        ' PregDayProb sums, for each day-pregnant index k, the probability over all lactations and
        ' days in milk.
        Dim PregDayProb(PregLen) As Double
        Dim CostEstrus, CostEstrus2, PCI1, PCI2, ActCost, ActCost2, LifeCost, LifeCost2 As Single
        Dim LactShare As Double

        HerdPerc = HS / 100
        Dim FirstLact As Integer = 1

        'calculate average physiological days open from the state probability matrix
        '--------------------------------------------------------
        LactTotal = 0

        'Net Return Values
        For i = FirstLact To LastLact
            ' Days in milk are scanned over a fixed range of 1 to 750, so statprob must extend at
            ' least that far in its second dimension.
            For j = 1 To 750 'For each day in milk
                For k = 0 To PregLen 'for each day pregnant
                    LactTotal += statprob(i, j, k)
                    PregDayProb(k) += statprob(i, j, k)

                    'only consider non-pergnant/resynch state
                    If k = 1 Then

                        ' This is a probability-weighted sum of days in milk for the k = 1 state;
                        ' it is divided by PregDayProb(1) later to give an average.
                        AvgPDL += statprob(i, j, k) * j
                    End If
                    'pregnancy distribution
                    'assigns probabilities to days in milk estimates
                    If k < 222 Then
                        ' Cells with k below 222 add to LactShare, and to DIMtot weighted by day
                        ' in milk; DIMtot / LactShare later gives the Average DIM label.
                        LactShare += statprob(i, j, k)
                        DIMtot += statprob(i, j, k) * j
                    End If

                    ' Cells with k above 35 go to PregShare, so cells with k from 36 to 221 count
                    ' in both shares.
                    If k > 35 Then PregShare += statprob(i, j, k)
                Next
            Next

            ' LactTotal holds only this lactation's total, because it is reset at the end of each pass.
            ' ParityDist is zero-based, so lactation i goes to slot i - 1.
            ParityDist(i - 1) = LactTotal
            TotalParity += LactTotal

            'base numbers
            LactTotal = 0

        Next

        DataEconomic.Font = New Font("Arial", 11, FontStyle.Bold)

        'Herd & Pregnancy Distributions
        PregDistPerc(0) = PregShare
        ' The complements to 100 treat statprob as percentages summing to 100; for example, a
        ' PregShare of 42 gives 42 and 58.
        PregDistPerc(1) = 100 - PregShare

        LactDist(0) = LactShare
        LactDist(1) = 100 - LactShare

        ' Only the program 1 call rebuilds the columns and the five labelled rows. A later call
        ' writes into cells that already exist, so the program 1 call has to come first.
        If program = 1 Then
            DataEconomic.Columns.Clear()
            DataEconomic.Columns.Add("Col", "Item")
            DataEconomic.Columns.Add("Current", "Current")
            DataEconomic.Columns.Add("Alternative", "Alternative")
            DataEconomic.Columns.Add("Diff", "Diff")

            ' Grid cells below are indexed as (column, row).
            DataEconomic.Rows.Add(5)

            DataEconomic(0, 0).Value = "Total Net Value ($/cow/y)"
            DataEconomic(0, 1).Value = "IOFC ($/cow/y)"
            DataEconomic(0, 2).Value = "Replacement Cost ($/cow/y)"
            DataEconomic(0, 3).Value = "Reproductive Cost ($/cow/y)"
            DataEconomic(0, 4).Value = "Calf Value ($/cow/y)"
        End If

        If program = 1 Then
            progRealVWP = RealVWP1
        Else
            progRealVWP = RealVWP2
        End If

        'calculate repro performance
        If program = 1 Then
            ' A zero RealVWP gives three entries: PregRate at INDVWP, average days, and PCI. A
            ' nonzero value adds PregRate at vwp as index 1, making four entries.
            If progRealVWP = 0 Then
                ReDim ReproPerf1(2)
                ReproPerf1(0) = PregRate(statprob, INDVWP, program, False)
                ' Probability-weighted average days in milk of the k = 1 state. If no probability
                ' sits in that state, PregDayProb(1) is zero and the Double division gives NaN or
                ' infinity rather than an error.
                ReproPerf1(1) = System.Math.Round(AvgPDL / PregDayProb(1), 0)
                ' This adds PregLen to the average and divides by 30. For example, an average of
                ' 120 and a PregLen of 280 give 400 / 30 = 13.33, which is also kept in PCI1 for
                ' the cost divisors below.
                ReproPerf1(2) = System.Math.Round((AvgPDL / PregDayProb(1) + PregLen) / 30, 2)
                PCI1 = ReproPerf1(2)

            Else
                'Normal CODE ####################################################################################################
                ReDim ReproPerf1(3)
                ReproPerf1(0) = PregRate(statprob, INDVWP, program, False)
                ReproPerf1(1) = PregRate(statprob, vwp, program, True)
                ReproPerf1(2) = System.Math.Round(AvgPDL / PregDayProb(1), 0)
                ReproPerf1(3) = System.Math.Round((AvgPDL / PregDayProb(1) + PregLen) / 30, 2)
                PCI1 = ReproPerf1(3)

            End If
        Else
            If progRealVWP = 0 Then
                'REAL CODE ####################################################################################################
                ReDim ReproPerf2(2)
                ReproPerf2(0) = PregRate(statprob, INDVWP, program, False)
                ReproPerf2(1) = System.Math.Round(AvgPDL / PregDayProb(1), 0)
                ReproPerf2(2) = System.Math.Round((AvgPDL / PregDayProb(1) + PregLen) / 30, 2)
                PCI2 = ReproPerf2(2)

            Else
                'NORMAL CODE ####################################################################################################
                ReDim ReproPerf2(3)
                ReproPerf2(0) = PregRate(statprob, INDVWP, program, False)
                ReproPerf2(1) = PregRate(statprob, vwp, program, True)
                ReproPerf2(2) = System.Math.Round(AvgPDL / PregDayProb(1), 0)
                ReproPerf2(3) = System.Math.Round((AvgPDL / PregDayProb(1) + PregLen) / 30, 2)
                PCI2 = ReproPerf2(3)
            End If


            'Calculating the ReproPerf differences
            'Pregnancy Rate at 50 days Current & Alternate -

            If ReproPerf1.Length = ReproPerf2.Length Then
                ' Equal lengths give an array of the same size; lengths of 3 and 4 give four
                ' slots.
                ReDim ReproPerfDiff(ReproPerf1.Length - 1)
            Else
                ReDim ReproPerfDiff(Math.Max(ReproPerf1.Length - 1, ReproPerf2.Length - 1))
            End If

            ' Three slots arise only when both arrays have three entries, so a straight
            ' index-by-index difference is correct.
            If ReproPerfDiff.Length = 3 Then

                'Both VWP are ZERO
                ReproPerfDiff(0) = System.Math.Round(ReproPerf2(0) - ReproPerf1(0), 0)
                ReproPerfDiff(1) = System.Math.Round(ReproPerf2(1) - ReproPerf1(1), 0)
                ReproPerfDiff(2) = System.Math.Round(ReproPerf2(2) - ReproPerf1(2), 0)

            ElseIf RealVWP1 <> 0 And RealVWP2 <> 0 Then

                'both VWP are not ZERO
                ReproPerfDiff(0) = System.Math.Round(ReproPerf2(0) - ReproPerf1(0), 0)
                ReproPerfDiff(1) = System.Math.Round(ReproPerf2(1) - ReproPerf1(1), 0)
                ReproPerfDiff(2) = System.Math.Round(ReproPerf2(2) - ReproPerf1(2), 0)
                ReproPerfDiff(3) = System.Math.Round(ReproPerf2(3) - ReproPerf1(3), 0)

            ElseIf RealVWP1 <> RealVWP2 Then
                'One VWP is ZERO

                'VWP1 is ZERO
                If RealVWP1 = 0 Then
                    ReproPerfDiff(0) = System.Math.Round(ReproPerf2(0) - ReproPerf1(0), 0)
                    ReproPerfDiff(1) = System.Math.Round(ReproPerf2(1) - ReproPerf1(0), 0)
                    ReproPerfDiff(2) = System.Math.Round(ReproPerf2(2) - ReproPerf1(1), 0)
                    ReproPerfDiff(3) = System.Math.Round(ReproPerf2(3) - ReproPerf1(2), 0)

                ElseIf RealVWP2 = 0 Then
                    ReproPerfDiff(0) = System.Math.Round(ReproPerf2(0) - ReproPerf1(0), 0)
                    ReproPerfDiff(1) = System.Math.Round(ReproPerf2(0) - ReproPerf1(1), 0)
                    ReproPerfDiff(2) = System.Math.Round(ReproPerf2(1) - ReproPerf1(2), 0)
                    ReproPerfDiff(3) = System.Math.Round(ReproPerf2(2) - ReproPerf1(3), 0)
                End If

            End If

            ' This runs only in the non-1 call, after the program 1 call has stored ReproPerf1.
            ' ReproPerfDiff.Length (3 or 4) tells the chart and DataRepPR whether an adjusted-rate
            ' column exists.
            ChreproPerf(ReproPerfDiff.Length, RealVWP1, RealVWP2)
            If isPrintable = True Then
                Data21dPR.Visible = True
                DataRepPR(ReproPerfDiff.Length)
            End If
        End If

        'Economic Net Value
        If program = 1 Then
            ' Heat-detection cost is the product of three inputs, spread over HS * (LactShare /
            ' 100) * 12 / PCI1. For example, HS 100, LactShare 80 and PCI1 13.33 give 100 * 0.8 *
            ' 12 / 13.33 ≈ 72.
            CostEstrus = (EstDetLab.Value * labHo.Value * HeatDetCst.Value)

            CostEstrus = CostEstrus / (HS * (LactShare / 100) * 12 / PCI1)

            ActCost = ActSysCst.Value + (ActMonit.Value * ActMnCst.Value)

            ' The salvage input is a percentage taken off the purchase cost; for example, 10 turns
            ' 15000 into 13500.
            ActCost = ActCost - (ActCost * (ActSalvage.Value / 100))

            ' With a net cost of zero this block is skipped, so maintenance (LifeCost) is then not
            ' added either.
            If ActCost <> 0 Then
                ' For example, 13500 with a life of 5 gives 13500 / 5 / 365 ≈ 7.40 per day.
                ActCost = (ActCost) / ActLifeExp.Value / 365

                ' Life expectancy appears in both numerator and denominator, so for any nonzero
                ' life this reduces to ActMaint / 365.
                LifeCost = (ActMaint.Value * ActLifeExp.Value) / (365 * ActLifeExp.Value)

                ActCost = ((ActCost + LifeCost) / (HS * (LactShare / 100) * 12 / PCI1))
            End If

            ' Multiplying by 100 puts both costs on repro's scale, so the later /100 * 365 step
            ' turns them into yearly amounts.
            CostEstrus = CostEstrus * 100
            ActCost = ActCost * 100

            repro -= (CostEstrus + ActCost)

            'Current
            LifeRev = (PregDayProb(PregLen) - INP.StillBirth) * 0.533 * INP.Male + (PregDayProb(PregLen) - INP.StillBirth) * 0.467 * INP.Female

            ' Each value is divided by 100, multiplied by 365 and rounded to one decimal; for
            ' example, 2 becomes 7.3.
            repro = (System.Math.Round((repro / 100) * 365, 1)) : IOFCo = (System.Math.Round((IOFCo / 100) * 365, 1))
            IOFCP = (System.Math.Round((IOFCP / 100) * 365, 1)) : cullo = (System.Math.Round((cullo / 100) * 365, 1))
            cullp = (System.Math.Round((cullp / 100) * 365, 1))
            LifeRev = System.Math.Round((LifeRev / 100) * 365, 1)

            'Current
            TotalNetValue = System.Math.Round((IOFCo + IOFCP + repro + cullo + cullp + LifeRev), 1)
            ' netRevarr(0) is kept for the EcoChart call made during the alternative pass.
            netRevarr(0) = TotalNetValue

            ' The cells receive formatted strings, not numbers.
            DataEconomic(1, 0).Value = Format((TotalNetValue), "##,##.0") 'Net Value $/cow/y
            DataEconomic(1, 1).Value = Format(IOFCo + IOFCP, "##,##.0") 'IOFC $/cow/y
            DataEconomic(1, 2).Value = Format(cullo + cullp, "##,##.0") 'Replacement Cost $/cow/y
            DataEconomic(1, 3).Value = Format(repro, "##,##.0") 'Repro Cost $/cow/y
            DataEconomic(1, 4).Value = Format(LifeRev, "##,##.0") 'Calf Value $/cow/y
            'Data Gridview Chart
            PregChart(ChPregDist1, PregDistPerc, program, 0)
            PregChart(ChParity1, ParityDist, program, 1)
            PregChart(ChLact1, LactDist, program, 2)

            TxtAvgDIM1.Text = "Average DIM " & Math.Round(DIMtot / LactShare, 0)
        Else

            ' This mirrors the program 1 cost steps, using the second set of inputs and PCI2.
            CostEstrus2 = (EstDetLab2.Value * labHo2.Value * HeatDetCst2.Value)

            CostEstrus2 = CostEstrus2 / (HS * (LactShare / 100) * 12 / PCI2)

            ActCost2 = ActSysCst2.Value + (ActMonit2.Value * ActMnCst2.Value)

            ActCost2 = ActCost2 - (ActCost2 * (ActSalvage2.Value / 100))

            If ActCost2 <> 0 Then

                ActCost2 = (ActCost2 / ActLifeExp2.Value / 365)

                LifeCost2 = (ActMaint2.Value * ActLifeExp2.Value) / (365 * ActLifeExp2.Value)

                ActCost2 = ((ActCost2 + LifeCost2) / (HS * (LactShare / 100) * 12 / PCI2))

            End If

            CostEstrus2 = CostEstrus2 * 100
            ActCost2 = ActCost2 * 100

            repro -= (CostEstrus2 + ActCost2)

            'Alternative
            LifeRev = (PregDayProb(PregLen) - INP.StillBirth) * 0.533 * INP.Male + (PregDayProb(PregLen) - INP.StillBirth) * 0.467 * INP.Female

            repro = (System.Math.Round((repro / 100) * 365, 1)) : IOFCo = (System.Math.Round((IOFCo / 100) * 365, 1))
            IOFCP = (System.Math.Round((IOFCP / 100) * 365, 1)) : cullo = (System.Math.Round((cullo / 100) * 365, 1))
            cullp = (System.Math.Round((cullp / 100) * 365, 1))
            LifeRev = System.Math.Round((LifeRev / 100) * 365, 1)

            'Alternative
            TotalNetValue = System.Math.Round((IOFCo + IOFCP + repro + cullo + cullp + LifeRev), 1)
            netRevarr(1) = TotalNetValue

            DataEconomic(2, 0).Value = Format((TotalNetValue), "##,##.0") 'Net Value $/cow/y
            DataEconomic(2, 1).Value = Format(IOFCo + IOFCP, "##,##.0") 'IOFC $/cow/y
            DataEconomic(2, 2).Value = Format(cullo + cullp, "##,##.0") 'Replacement Cost $/cow/y
            DataEconomic(2, 3).Value = Format(repro, "##,##.0") 'Repro Cost $/cow/y
            DataEconomic(2, 4).Value = Format(LifeRev, "##,##.0") 'Calf Value $/cow/y

            ' The difference cells subtract the formatted strings; with Object operands VB
            ' converts them back to numbers, so the difference comes from values already rounded
            ' to one decimal.
            DataEconomic(3, 0).Value = Format(Math.Round((DataEconomic(2, 0).Value - DataEconomic(1, 0).Value), 1), "##,##.0") 'Diff Net Value $/cow/y
            DataEconomic(3, 1).Value = Format(Math.Round((DataEconomic(2, 1).Value - DataEconomic(1, 1).Value), 1), "##,##.0") 'Diff IOFC $/cow/y
            DataEconomic(3, 2).Value = Format(Math.Round((DataEconomic(2, 2).Value - DataEconomic(1, 2).Value), 1), "##,##.0") 'Diff Replacement Cost $/cow/y
            DataEconomic(3, 3).Value = Format(Math.Round((DataEconomic(2, 3).Value - DataEconomic(1, 3).Value), 1), "##,##.0") 'Diff Repro Cost $/cow/y
            DataEconomic(3, 4).Value = Format(Math.Round((DataEconomic(2, 4).Value - DataEconomic(1, 4).Value), 1), "##,##.0") 'Diff Calf Value
            'Data Gridview Chart

            PregChart(ChPregDist2, PregDistPerc, program, 0)
            PregChart(Chparity2, ParityDist, program, 1)
            PregChart(ChLact2, LactDist, program, 2)

            ' EcoChart receives both totals only here, because netRevarr(0) was stored by the
            ' program 1 call.
            EcoChart(netRevarr)

            TxtAvgDIM2.Text = "Average DIM " & Math.Round(DIMtot / LactShare, 0)

            ' This is the per-cow difference multiplied by HS, in whole dollars; for example, a
            ' difference of 12.5 with HS 100 shows $1,250.
            LblProfit.Text = Format(Math.Round((((DataEconomic(2, 0).Value) - (DataEconomic(1, 0).Value)) * HS), 2), "$##,##")
            LblProfitCow.Text = Format(Math.Round(((DataEconomic(2, 0).Value) - (DataEconomic(1, 0).Value)), 2), "$##,##.0")

        End If

        'Only visible when the own data check box is checked
        If ChkOwndata.Checked = True AndAlso isPrintable = True Then
            Data21dPR.Visible = True
            DataRepPR(Math.Max(ReproPerf1.Length, If(ReproPerf2?.Length, 0)))
        End If

        DataEconomic.RowHeadersVisible = False

        DataEconomic.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        DataEconomic.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        DataEconomic.Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
        DataEconomic.Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable

        DataEconomic.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataEconomic.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataEconomic.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataEconomic.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        DataEconomic.Columns(0).ReadOnly = True
        DataEconomic.Columns(1).ReadOnly = True
        DataEconomic.Columns(2).ReadOnly = True

        DataEconomic.EnableHeadersVisualStyles = False
        DataEconomic.Columns(1).HeaderCell.Style.BackColor = Color.FromArgb(192, 80, 77)
        DataEconomic.Columns(1).HeaderCell.Style.ForeColor = Color.White
        DataEconomic.Columns(2).HeaderCell.Style.BackColor = Color.FromArgb(55, 96, 145)
        DataEconomic.Columns(2).HeaderCell.Style.ForeColor = Color.White

        DataEconomic.Columns(0).DefaultCellStyle.BackColor = Color.LightGray
        DataEconomic.Columns(1).DefaultCellStyle.BackColor = Color.LightGray
        DataEconomic.Columns(2).DefaultCellStyle.BackColor = Color.LightGray

        DataEconomic.AllowUserToAddRows = False
        DataEconomic.AllowUserToResizeColumns = True
        DataEconomic.AllowUserToResizeRows = False

        ColCount = DataEconomic.Columns.Count
        RowCount = DataEconomic.Rows.Count
        DataEconomic.Columns(0).Width = 208

        ' The height covers every row plus the header, so no vertical scroll is needed. The width
        ' uses the first column's 208: with four columns, 4 * (208 / 1.7) + 10 ≈ 499.
        DataEconomic.Height = (RowCount * DataEconomic.Rows(0).Height) + DataEconomic.ColumnHeadersHeight + 2
        DataEconomic.Width = (ColCount * (DataEconomic.Columns(0).Width / 1.7)) + 10

        DataEconomic.Columns(0).DefaultCellStyle.BackColor = Color.LightBlue
        DataEconomic.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' CullingData is called on every pass, after this grid's layout is done.
        Call CullingData()
        ' The first column's width is set again after the switch to Fill, which recalculates
        ' column widths.
        DataEconomic.Columns(0).Width = 208

    End Sub

    ''' <summary>
    ''' Lays out the reproduction table with one row per program, a 50d PR column, an Adj. PR column
    ''' only when len is 4, then DO and PCI. Values come from ReproPerf1 and ReproPerf2, rounded to
    ''' two places.
    ''' </summary>
    Public Sub DataRepPR(ByVal len As Byte)

        'Properites and other
        Data21dPR.Columns.Clear()
        Data21dPR.Columns.Add("col", "Prog.")
        Data21dPR.Columns.Add("50d", "50d PR")

        ' A len of 4 gives five columns, otherwise four; the column positions written below depend
        ' on this.
        If len = 4 Then
            Data21dPR.Columns.Add("adj", "Adj. PR")
        End If

        Data21dPR.Columns.Add("do", "DO(d)")
        Data21dPR.Columns.Add("pci", "PCI")

        Data21dPR.Font = New Font("Arial", 11, FontStyle.Bold)

        Data21dPR.Rows.Add(2)

        Data21dPR(0, 0).Value = "Current"
        Data21dPR(0, 1).Value = "Alternative"

        Try
            ' With len 3, both arrays are read as three-entry arrays in the four-column layout.
            If len = 3 Then

                Data21dPR(1, 0).Value = System.Math.Round(ReproPerf1(0), 2)
                Data21dPR(2, 0).Value = System.Math.Round(ReproPerf1(1), 2)
                Data21dPR(3, 0).Value = System.Math.Round(ReproPerf1(2), 2)

                Data21dPR(1, 1).Value = System.Math.Round(ReproPerf2(0), 2)
                Data21dPR(2, 1).Value = System.Math.Round(ReproPerf2(1), 2)
                Data21dPR(3, 1).Value = System.Math.Round(ReproPerf2(2), 2)

            Else

                ' A three-entry array in the five-column layout gets 0 under Adj. PR, and its DO
                ' and PCI shift one column right.
                If ReproPerf1.Length = 3 Then
                    Data21dPR(1, 0).Value = System.Math.Round(ReproPerf1(0), 2)
                    Data21dPR(2, 0).Value = 0
                    Data21dPR(3, 0).Value = System.Math.Round(ReproPerf1(1), 2)
                    Data21dPR(4, 0).Value = System.Math.Round(ReproPerf1(2), 2)
                Else
                    Data21dPR(1, 0).Value = System.Math.Round(ReproPerf1(0), 2)
                    Data21dPR(2, 0).Value = System.Math.Round(ReproPerf1(1), 2)
                    Data21dPR(3, 0).Value = System.Math.Round(ReproPerf1(2), 2)
                    Data21dPR(4, 0).Value = System.Math.Round(ReproPerf1(3), 2)
                End If

                If ReproPerf2.Length = 3 Then
                    Data21dPR(1, 1).Value = System.Math.Round(ReproPerf2(0), 2)
                    Data21dPR(2, 1).Value = 0
                    Data21dPR(3, 1).Value = System.Math.Round(ReproPerf2(1), 2)
                    Data21dPR(4, 1).Value = System.Math.Round(ReproPerf2(2), 2)
                Else
                    Data21dPR(1, 1).Value = System.Math.Round(ReproPerf2(0), 2)
                    Data21dPR(2, 1).Value = System.Math.Round(ReproPerf2(1), 2)
                    Data21dPR(3, 1).Value = System.Math.Round(ReproPerf2(2), 2)
                    Data21dPR(4, 1).Value = System.Math.Round(ReproPerf2(3), 2)
                End If

            End If
        Catch ex As Exception
        End Try

        Data21dPR.RowHeadersVisible = False

        Data21dPR.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Data21dPR.Columns(0).ReadOnly = True
        Data21dPR.Columns(1).ReadOnly = True
        Data21dPR.Columns(2).ReadOnly = True
        Data21dPR.Columns(3).ReadOnly = True

        Data21dPR.EnableHeadersVisualStyles = False
        Data21dPR.Columns(1).HeaderCell.Style.BackColor = Color.FromArgb(192, 80, 77)
        Data21dPR.Columns(1).HeaderCell.Style.ForeColor = Color.White
        Data21dPR.Columns(2).HeaderCell.Style.BackColor = Color.FromArgb(55, 96, 145)
        Data21dPR.Columns(2).HeaderCell.Style.ForeColor = Color.White

        Data21dPR.Columns(0).DefaultCellStyle.BackColor = Color.LightGray
        Data21dPR.Columns(1).DefaultCellStyle.BackColor = Color.LightGray
        Data21dPR.Columns(2).DefaultCellStyle.BackColor = Color.LightGray

        Data21dPR.AllowUserToAddRows = False
        Data21dPR.AllowUserToResizeColumns = True
        Data21dPR.AllowUserToResizeRows = False

        Dim ColCount As Integer = Data21dPR.Columns.Count
        Dim RowCount As Integer = Data21dPR.Rows.Count

        Data21dPR.Columns(0).Width = 60
        Data21dPR.Height = (RowCount * Data21dPR.Rows(0).Height) + Data21dPR.ColumnHeadersHeight + 20
        ' The width is the column count times 60 plus 25; five columns give 325.
        Data21dPR.Width = (ColCount * Data21dPR.Columns(0).Width) + 25

        Data21dPR.Columns(0).DefaultCellStyle.BackColor = Color.LightBlue
        Data21dPR.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

        Data21dPR.Columns(0).Width = 60

    End Sub

    ''' <summary>
    ''' Follows the same two-call pattern: program 1 builds three labelled rows and fills Current,
    ''' and any other value fills only Alternative, so it needs the earlier call. stateprob is
    ''' passed ByRef but only read.
    ''' </summary>
    Public Sub DatagHeifer(ByRef stateprob(,,) As Double, ByVal program As Byte)
        'get state probability for heifer no pregant and cycling
        'default pregnancy is 0
        'heifer cycle lactation is 1

        'Properites and other

        If program = 1 Then

            DataHeifer.Columns.Clear()
            DataHeifer.Columns.Add("Col", "Item")
            DataHeifer.Columns.Add("Current", "Current")
            DataHeifer.Columns.Add("Alternative", "Alternative")

            DataHeifer.Font = New Font("Arial", 11, FontStyle.Bold)
            DataHeifer.Rows.Add(3)

            DataHeifer(0, 0).Value = "Heifer Supply (% of herd/year)"
            DataHeifer(0, 1).Value = "Heifer Demand (% of herd/year)"
            DataHeifer(0, 2).Value = "Heifer Balance (% of herd/year)"

            ' Supply scales HeiferEnt by /100 * 365 * 100; for example, 0.1 gives 36.5.
            DataHeifer(1, 0).Value = Math.Round(HeiferEnt / 100 * 365 * 100, 1)
            ' Demand uses the single cell stateprob(1, 1, 0) with the same scaling.
            DataHeifer(1, 1).Value = Math.Round((stateprob(1, 1, 0) / 100) * 365 * 100, 1)
            ' Balance subtracts the two rounded cell values, so it matches the figures shown.
            DataHeifer(1, 2).Value = Math.Round(DataHeifer(1, 0).Value - DataHeifer(1, 1).Value, 1)
        Else
            DataHeifer(2, 0).Value = Math.Round(HeiferEnt / 100 * 365 * 100, 1)
            DataHeifer(2, 1).Value = Math.Round((stateprob(1, 1, 0) / 100) * 365 * 100, 1)
            ' The alternative pass writes column 2 of rows the program 1 call created.
            DataHeifer(2, 2).Value = Math.Round(DataHeifer(2, 0).Value - DataHeifer(2, 1).Value, 1)
        End If

        DataHeifer.RowHeadersVisible = False

        DataHeifer.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        DataHeifer.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        DataHeifer.Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable

        DataHeifer.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataHeifer.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataHeifer.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        DataHeifer.Columns(0).ReadOnly = True
        DataHeifer.Columns(1).ReadOnly = True
        DataHeifer.Columns(2).ReadOnly = True

        DataHeifer.EnableHeadersVisualStyles = False
        DataHeifer.Columns(1).HeaderCell.Style.BackColor = Color.FromArgb(192, 80, 77)
        DataHeifer.Columns(1).HeaderCell.Style.ForeColor = Color.White
        DataHeifer.Columns(2).HeaderCell.Style.BackColor = Color.FromArgb(55, 96, 145)
        DataHeifer.Columns(2).HeaderCell.Style.ForeColor = Color.White

        DataHeifer.Columns(0).DefaultCellStyle.BackColor = Color.LightGray
        DataHeifer.Columns(1).DefaultCellStyle.BackColor = Color.LightGray
        DataHeifer.Columns(2).DefaultCellStyle.BackColor = Color.LightGray

        DataHeifer.AllowUserToAddRows = False
        DataHeifer.AllowUserToResizeColumns = True
        DataHeifer.AllowUserToResizeRows = False

        Dim ColCount As Integer = DataHeifer.Columns.Count
        Dim RowCount As Integer = DataHeifer.Rows.Count

        DataHeifer.Columns(0).Width = 230
        ' The height covers the three rows plus the header; the width follows the same rule as the
        ' economic grid, using 230.
        DataHeifer.Height = (RowCount * DataHeifer.Rows(0).Height) + DataHeifer.ColumnHeadersHeight + 2
        DataHeifer.Width = (ColCount * (DataHeifer.Columns(0).Width / 1.7)) + 10

        DataHeifer.Columns(0).DefaultCellStyle.BackColor = Color.LightBlue
        DataHeifer.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

        DataHeifer.Columns(0).Width = 230
    End Sub

End Class
