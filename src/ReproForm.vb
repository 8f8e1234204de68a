' Simulates, day by day up to day 750 in milk, how a herd moves through a first-service and a
' second-service breeding program, and what the treatments and inseminations cost. The load
' handler fills the program and weekday pickers from the workbook and loads the two weekday cost
' grids. Changing either program picker reads that program's day intervals and hormone labels into
' the shared arrays and derives int1, Int2, Sum1 and Sum2. CmdShow_Click then reads the rates and
' costs, builds the daily insemination shares, fills PregDyn, prices each day and passes
' everything to printout for the grid. It uses the arrays and totals as the pickers last left
' them.
Imports System.Data.OleDb
Imports System.Math

Public Class ReproForm
    ''' <summary>
    ''' Col and Row hold the column and row counts of the grid that ResizeDG last sized.
    ''' </summary>
    Dim Col, Row, Per As Short
    ''' <summary>
    ''' First-service program read by CmbFiSer_SelectedIndexChanged, indexed from 1: the days
    ''' between steps, and the hormone label given at each step.
    ''' </summary>
    Dim ReproProgDyn1() As Integer
    Dim ReproProgHor1() As String
    ''' <summary>
    ''' Second-service counterparts, read from sheet row 11 on by CmbSecSer_SelectedIndexChanged.
    ''' </summary>
    Dim ReproProgDyn2() As Integer
    Dim ReproProgHor2() As String
    ''' <summary>
    ''' int1 is one more than the sum of the last three first-program intervals before the first
    ''' zero slot. Int2 is one more than the sum of all second-program intervals before the first
    ''' zero slot. Both set how many days the pool is held flat before a timed insemination.
    ''' </summary>
    Dim int1, Int2 As Integer
    ''' <summary>
    ''' One less than the number of steps read for each program, so step CntP1 + 1 is the last
    ''' first-program step.
    ''' </summary>
    Dim CntP1, CntP2 As Short
    ''' <summary>
    ''' Unit costs copied from the cost inputs by DifCosts.
    ''' </summary>
    Public Structure DCosts
        Dim GnRHCost, PGFCost, AICost, CIDRCost, hcGCost, PalpCost, UltraCost, BloodCost As Single
    End Structure
    ''' <summary>
    ''' Rates are fractions once ReadRepro divides the percent inputs by 100; VWP and DIM1sInj are
    ''' days in milk.
    ''' </summary>
    Public Structure Repro
        Dim HBBFTAI, CRHBBFTAI, HBAFTAI, CRHBAFTAI, CRFSERTAI, CRSecSerTAI As Single
        'HBAFTAI heat bred after TAI for sec serv. CRHBAFT cresynch heat breds secnond serv.
        Dim VWP As Byte
        Dim DIM1sInj As Short
    End Structure
    Dim RepProg As Repro
    Dim AllCosts As DCosts
    Const TOTAL As Byte = 1
    ''' <summary>
    ''' Sum1 and Sum2 total every interval read for the first and second programs.
    ''' </summary>
    Dim Sum1, Sum2 As Short
    ''' <summary>
    ''' Per-day shares of heat inseminations, indexed from 1. FirstAIDist covers the window of the
    ''' first program; SecAIDist covers the window before each second-service round.
    ''' </summary>
    Dim FirstAIDist() As Single
    Dim SecAIDist(32) As Single
    Dim EligibleCowsAI() As Single
    ''' <summary>
    ''' Daily herd fractions by day in milk: column 1 inseminated, 2 inseminated but open, 3 not yet
    ''' inseminated (the pool), 4 pregnant from AI. These match the printout columns; column 0 is
    ''' not used.
    ''' </summary>
    Dim PregDyn(750, 4) As Single

    ''' <summary>
    ''' Rereads every unit cost from its input; CmdShow_Click calls it before pricing, so the latest
    ''' entries are used.
    ''' </summary>
    Private Sub DifCosts()
        AllCosts.GnRHCost = Val(GnRHCst.Value)
        AllCosts.PGFCost = Val(PGFCst.Value)
        AllCosts.AICost = Val(AICst.Value)
        AllCosts.CIDRCost = Val(CIDRCst.Value)
        AllCosts.hcGCost = Val(hcGCst.Value)
        AllCosts.PalpCost = Val(PalpCst.Value)
        AllCosts.UltraCost = Val(UltraCst.Value)
        AllCosts.BloodCost = Val(BloodCst.Value)
    End Sub
    ''' <summary>
    ''' The six rates are entered as percents and stored as fractions, so 80 becomes 0.8 and can
    ''' multiply herd fractions directly.
    ''' </summary>
    Sub ReadRepro()
        RepProg.HBBFTAI = Val(HBBFTAI.Value) / 100
        RepProg.CRHBBFTAI = Val(CRHBBFTAI.Value) / 100
        RepProg.HBAFTAI = Val(HBAFTAI.Value) / 100
        RepProg.CRHBAFTAI = Val(CRHBAFTAI.Value) / 100
        RepProg.CRFSERTAI = Val(CRFSerTAI.Value) / 100
        RepProg.CRSecSerTAI = Val(CRSecSerTAI.Value) / 100
        RepProg.VWP = Val(NumVWP.Value)
        RepProg.DIM1sInj = Val(NDIM1stInj.Value)
    End Sub
    ''' <summary>
    ''' Fails when the first program is not heat, the VWP ends after the first injection, and heat
    ''' breeding before TAI is still above zero.
    ''' </summary>
    Private Function valid() As Boolean
        valid = True
        If CmbFiSer.Text.Substring(0, 4) <> "Heat" And NumVWP.Value > RepProg.DIM1sInj And RepProg.HBBFTAI > 0 Then
            valid = False
            Exit Function
        End If
    End Function

    ''' <summary>
    ''' Runs the whole simulation: first-service shares, the first-service days in PregDyn, repeated
    ''' second-service rounds until the pool at a round's start is 0.01 or less, then the daily
    ''' costs and the grid.
    ''' </summary>
    Private Sub CmdShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdShow.Click
        Dim ds As New DataSet
        Dim dap As OleDbDataAdapter, AIPreg As Single
        DataRepDyn.Rows.Clear() : DataRepDyn.ClearSelection()
        ReadRepro()
        openn("Repro")
        Dim dayHormones(750), wds, DayPD As String
        Dim MaxDays, MaxV, I1, Cnt, roundStart, roundEnd As Short
        Dim PrgrCAC, SecondServCFT, ProgC As Single
        Dim S1, S2, DT As String, C2, C1 As Single
        Dim SecP As Boolean
        Dim CostofAI, AICstPDPre(7), AICostInj(750) As Single
        Dim I4 As Short
        Dim NibiMP As Byte, SecPAI As Single
        Dim SecPHe, I2, Wnibi, I6, I5, I3 As Integer
        Dim ProgP As Boolean, IntSP As String, SecP2, DigD1 As Short
        Dim AIPOP, WDosts2(7), MSDist, SecSDyn, SumC1, SumC2 As Single
        Dim Mdays As New System.Collections.Queue(7)
        Dim wkdays(750) As String
        SecP = False
        DayPD = CmbWeekday.Text
        wds = CmbFiSer.Text
        ' A heat first program needs none of the timed-AI shares below, so it jumps straight to
        ' the weekday setup.
        If wds.Substring(0, 4) = "Heat" Then '=Heat does the whole program
            GoTo Secser
        ElseIf wds.Substring(0, 5) = "Presy" Or wds.Substring(0, 5) = "G-6-G" Or wds.Substring(0, 5) = "Doubl" Then
            I5 = 0
        Else
            I5 = 1
        End If
        NibiMP = Val(NIBI.Value)
        Dim Sums As Single = 0
        ' Sums adds all ten second-program interval slots, so unused zero slots add nothing. Wnibi
        ' is what is left of NibiMP, the number of days in each second-service heat window.
        For I1 = 1 To UBound(ReproProgDyn2)
            Sums = Sums + ReproProgDyn2(I1)
        Next
        Wnibi = NibiMP - Sums
        ReDim SecAIDist(Wnibi)
        ' Column 2 of the ED-Dist sheet holds the first-service daily shares and column 5 the
        ' second-service shares, one row per day from row 0.
        Dim str3 As String = "select * from [ED-Dist$]"
        dap = New OleDbDataAdapter(str3, cn)
        dap.Fill(ds, "Data")
        SecP = False
        ' SecP marks a timed program whose first injection is on or before the VWP; it then takes
        ' the table-based window below, as for I5 = 0.
        If I5 = 1 And (RepProg.DIM1sInj - RepProg.VWP <= 0) Then '1 = Ovsync,Cosynch, Timed ai
            SecP = True
        End If

        If I5 = 0 Or SecP = True Then 'HBB>0 or presync,g6g
            ' MaxV, the third first-program interval, is the number of days in the window. The
            ' table gives 11 rows (0 to 10) for it, so a shorter window folds the tail in and a
            ' longer one spreads the last row.
            MaxV = ReproProgDyn1(3)
            ReDim FirstAIDist(MaxV)
            If MaxV < 11 Then
                ' For windows under 11 days, the share of rows MaxV to 10 is added evenly to days
                ' 3 to 6, or to those of them the window holds.
                For I1 = MaxV To 10
                    AIPOP = AIPOP + ds.Tables("Data").Rows(I1).Item(2)
                Next
                ' Example: MaxV = 8 sums rows 8 to 10 and adds a quarter of that to each of days 3
                ' to 6. MaxV = 4 splits it over days 3 and 4 only.
                AIPOP = AIPOP / (Math.Min(6, MaxV) - Math.Min(3, MaxV) + 1)
                For I1 = 0 To MaxV - 1
                    If I1 >= Math.Min(2, MaxV - 1) And I1 <= 5 Then
                        FirstAIDist(I1 + 1) = ds.Tables("Data").Rows(I1).Item(2) + AIPOP
                    Else
                        FirstAIDist(I1 + 1) = ds.Tables("Data").Rows(I1).Item(2)
                    End If
                Next
            ElseIf MaxV = 11 Then
                For I1 = 0 To MaxV - 1
                    FirstAIDist(I1 + 1) = ds.Tables("Data").Rows(I1).Item(2)
                Next
            Else
                ' Example: MaxV = 14 keeps rows 0 to 9 as days 1 to 10 and gives each of days 11
                ' to 14 a quarter of row 10.
                AIPOP = ds.Tables("Data").Rows(10).Item(2) / (MaxV - 10)
                For I1 = 0 To MaxV - 1
                    If I1 <= 9 Then
                        FirstAIDist(I1 + 1) = ds.Tables("Data").Rows(I1).Item(2)
                    Else
                        FirstAIDist(I1 + 1) = AIPOP
                    End If
                Next
            End If
        ElseIf I5 = 1 Then
            ' Here the window runs from the VWP to the first injection and shares HBBFTAI evenly,
            ' so FirstAIDist already holds herd fractions. VWP 50 and first injection 60 give 10
            ' days of HBBFTAI/10 each.
            MaxV = RepProg.DIM1sInj - RepProg.VWP
            If MaxV > 0 Then
                ReDim FirstAIDist(MaxV)
                For I1 = 0 To MaxV - 1
                    FirstAIDist(I1 + 1) = RepProg.HBBFTAI / MaxV
                Next
            End If
        End If
        AIPOP = 0
        ' When the window is shorter than the 32 table rows, the mean of the unused rows Wnibi to
        ' 31 is added to each day from 18 to Wnibi. Example: Wnibi = 25 averages 7 rows and raises
        ' days 18 to 25.
        If Wnibi < 32 Then
            For I1 = Wnibi To 31
                AIPOP = AIPOP + ds.Tables("Data").Rows(I1).Item(5)
                I4 += 1
            Next
            AIPOP = AIPOP / I4
            For I1 = 0 To Wnibi - 1
                If I1 >= 17 And I1 <= Wnibi Then
                    SecAIDist(I1 + 1) = ds.Tables("Data").Rows(I1).Item(5) + AIPOP
                Else
                    SecAIDist(I1 + 1) = ds.Tables("Data").Rows(I1).Item(5)
                End If
            Next
        ElseIf Wnibi > 32 Then
            MSDist = (Wnibi - 32)
            MSDist = MSDist / 13 / 100
            For I1 = 0 To 31
                If I1 >= 17 And I1 <= 29 Then
                    SecAIDist(I1 + 1) = ds.Tables("Data").Rows(I1).Item(5) - MSDist
                Else
                    SecAIDist(I1 + 1) = ds.Tables("Data").Rows(I1).Item(5)
                End If
            Next
            For I1 = 32 To Wnibi - 1
                SecAIDist(I1 + 1) = 0.01
            Next

            For I1 = 1 To Wnibi
                AIPOP = AIPOP + SecAIDist(I1)
            Next
            ' The shares should total about 1. A sum outside 0.999 to 1.2 is only reported, and
            ' the run goes on.
            If AIPOP < 0.999 Or AIPOP > 1.2 Then
                MsgBox("Something is wrong" & AIPOP)
            End If
        Else
            ' A window of exactly 32 days uses the table rows unchanged.
            For I1 = 0 To Wnibi - 1
                SecAIDist(I1 + 1) = ds.Tables("Data").Rows(I1).Item(5)
            Next
        End If

Secser:
        Dim days1() As String
        ' Daypick numbers Sunday as 1, as WeekdayName does when told Sunday comes first, so the
        ' queue holds seven names starting at the chosen day.
        Dim j As Byte = Daypick(DayPD)
        ' Example: Tuesday gives j = 3, so the queue holds Tuesday to Saturday, then Sunday (8 −
        ' 7) and Monday (9 − 7).
        For I1 = j To 7 + j - 1
            If I1 = j Then
                Mdays.Enqueue(DayPD)
            ElseIf I1 <= 7 Then
                Mdays.Enqueue(WeekdayName(I1, False, FirstDayOfWeek.Sunday))
            Else
                Mdays.Enqueue(WeekdayName(I1 - 7, False, FirstDayOfWeek.Sunday))
            End If
        Next I1
        ' The seven names are stamped every 7 days from the first injection on. The copy that
        ' would run past index 750 throws, and the empty Catch ends the filling there. Days before
        ' DIM1sInj and after the last whole week get no name.
        Try
            For I1 = RepProg.DIM1sInj To 749 Step 7
                Mdays.CopyTo(wkdays, I1)
            Next
        Catch errd As Exception
        End Try
        ' PregDyn is a field, so values from an earlier show would otherwise remain in days this
        ' run does not write, and the final pregnancy total sums every day.
        Array.Clear(PregDyn, 0, PregDyn.Length)
        AIPOP = 0
        I4 = 0
        dap = Nothing : ds.Clear()
        ' Heat first service: from the day after the VWP, NumInEst percent of the herd is
        ' inseminated evenly over one cycle. Example: 60% over 21 days is about 0.0286 a day. At
        ' 35% conception about 0.01 becomes pregnant and 0.0186 stays open, and the pool falls to
        ' 0.4 by the end of the cycle.
        If CmbFiSer.Text.Substring(0, 4) = "Heat" Then
            PregDyn(RepProg.VWP + 1, 3) = 1
            SecPHe = RepProg.VWP + 1
            MaxDays = RepProg.VWP + EstrCycleD.Value
            For I1 = SecPHe To MaxDays
                PregDyn(I1, 1) = NumInEst.Value / 100 / EstrCycleD.Value
                PregDyn(I1, 4) = PregDyn(I1, 1) * (NumCREst.Value / 100)
                PregDyn(I1, 2) = PregDyn(I1, 1) - PregDyn(I1, 4)
                ' Each day's pool is the previous pool less everyone inseminated that day, since
                ' open plus pregnant equals inseminated.
                PregDyn(I1 + 1, 3) = PregDyn(I1, 3) - (PregDyn(I1, 2) + PregDyn(I1, 4))
                ' SecPAI gathers the open inseminated cows so they can be added back to the pool
                ' when the second service starts.
                SecPAI = SecPAI + PregDyn(I1, 2)
            Next I1
        Else
            If I5 = 0 Or SecP = True Then
                Cnt = 0
                ' The pool starts at 1 on day DIM1sInj + ReproProgDyn1(2) + 1, the day after the
                ' program's second step.
                PregDyn(RepProg.DIM1sInj + ReproProgDyn1(2) + 1, 3) = 1
                ' With no heat breeding before TAI, every day's insemination is zero. The loop
                ' then just carries the pool of 1 forward to DIM1sInj + Sum1, the end of the whole
                ' first program, and days 1 to VWP are also set to 1.
                If RepProg.HBBFTAI = 0 Then 'P4 syncrh/diagnosis 1st serv
                    MaxDays = RepProg.DIM1sInj + Sum1
                    SecPHe = RepProg.DIM1sInj + ReproProgDyn1(2) + 1
                    For I1 = 1 To RepProg.VWP
                        PregDyn(I1, 3) = 1
                    Next
                Else
                    ' Otherwise the window lasts ReproProgDyn1(3) days, and each day inseminates
                    ' HBBFTAI times that day's table share.
                    MaxDays = RepProg.DIM1sInj + ReproProgDyn1(2) + ReproProgDyn1(3)
                    SecPHe = RepProg.DIM1sInj + ReproProgDyn1(2) + 1
                End If

                For I1 = SecPHe To MaxDays
                    Cnt += 1
                    If RepProg.HBBFTAI = 0 Then
                        PregDyn(I1, 1) = RepProg.HBBFTAI
                    Else
                        PregDyn(I1, 1) = RepProg.HBBFTAI * FirstAIDist(Cnt)
                    End If
                    PregDyn(I1, 4) = PregDyn(I1, 1) * RepProg.CRHBBFTAI
                    PregDyn(I1, 2) = PregDyn(I1, 1) - PregDyn(I1, 4)
                    PregDyn(I1 + 1, 3) = PregDyn(I1, 3) - (PregDyn(I1, 2) + PregDyn(I1, 4))
                    SecPAI = SecPAI + PregDyn(I1, 2)
                Next I1
                ' After heat breeding, the pool is held flat for int1 − 1 more days until the
                ' timed insemination. Example: int1 = 11 moves MaxDays 10 days on and copies each
                ' of the last 9 days from the day before; the loop above writes the first extra
                ' day.
                If RepProg.HBBFTAI <> 0 And SecP = False Then
                    MaxDays = MaxDays + (int1 - 1)
                    For I1 = MaxDays - (int1 - 3) To MaxDays
                        PregDyn(I1, 3) = PregDyn(I1 - 1, 3)
                    Next
                End If
            Else
                ' Timed programs with heat breeding start the pool the day after the VWP. They use
                ' FirstAIDist as herd fractions without scaling by HBBFTAI, since the shares
                ' already include it.
                Cnt = 0 : PregDyn(RepProg.VWP + 1, 3) = 1
                MaxDays = RepProg.VWP + MaxV
                For I1 = RepProg.VWP + 1 To MaxDays
                    Cnt += 1
                    PregDyn(I1, 1) = FirstAIDist(Cnt)
                    PregDyn(I1, 4) = PregDyn(I1, 1) * RepProg.CRHBBFTAI
                    PregDyn(I1, 2) = PregDyn(I1, 1) - PregDyn(I1, 4)
                    PregDyn(I1 + 1, 3) = PregDyn(I1, 3) - (PregDyn(I1, 2) + PregDyn(I1, 4))
                    SecPAI = SecPAI + PregDyn(I1, 2)
                Next I1
                MaxDays = MaxDays + (int1 - 1)

                For I1 = MaxDays - (int1 - 3) To MaxDays
                    PregDyn(I1, 3) = PregDyn(I1 - 1, 3)
                Next
            End If
        End If
        ' SecP is reused below to choose the second-service insemination formula.
        SecP = False
        I6 = 0
        ' Heat second service runs cycle-long rounds while the pool at a round's start is above
        ' 0.01. Each round puts the open cows of the last round back into the pool, then
        ' inseminates NumInEst percent of it evenly over the cycle at the NumCREst2 conception
        ' rate.
        If CmbSecSer.Text.Substring(0, 4) = "Heat" Then
            roundStart = MaxDays
            roundEnd = MaxDays + EstrCycleD.Value
            Do While PregDyn(roundStart, 3) > 0.01
                PrgrCAC = PregDyn(roundStart, 3) - (PregDyn(roundStart, 2) + PregDyn(roundStart, 4))
                PregDyn(roundStart + 1, 3) = PrgrCAC + SecPAI
                C1 = PregDyn(roundStart + 1, 3) * (NumInEst.Value / 100)
                SecPAI = 0 : Cnt = 0
                For I1 = roundStart + 1 To roundEnd
                    Cnt += 1
                    PregDyn(I1, 1) = C1 / EstrCycleD.Value
                    PregDyn(I1, 4) = PregDyn(I1, 1) * (NumCREst2.Value / 100)
                    PregDyn(I1, 2) = PregDyn(I1, 1) - PregDyn(I1, 4)
                    PregDyn(I1 + 1, 3) = PregDyn(I1, 3) - (PregDyn(I1, 2) + PregDyn(I1, 4))
                    SecPAI = SecPAI + PregDyn(I1, 2)
                Next
                roundStart = roundEnd : roundEnd = roundEnd + EstrCycleD.Value
            Loop
        Else
            ' Program second service: each round is a heat window of Wnibi days, followed by Int2
            ' − 1 flat days before the next round. The pool I2 days before a round's start (Sums/3
            ' rounded to a whole day) is the base for the timed-AI pregnancies booked on the start
            ' day.
            roundEnd = MaxDays + Wnibi
            roundStart = MaxDays
            I2 = Sums / 3
            Do While PregDyn(roundStart - I2, 3) > 0.01
                SecPHe = SecPHe + 1
                ' First round: pregnancies use the first-service timed-AI rate CRFSERTAI. The cows
                ' left open join SecPAI in the next pool, and C2 is the daily even share of the
                ' returning open cows found in heat.
                If I6 = 0 Then
                    If RepProg.HBBFTAI > 0 Then
                        SecP = True
                    End If
                    PregDyn(MaxDays, 4) = PregDyn(MaxDays - I2, 3) * RepProg.CRFSERTAI
                    PregDyn(MaxDays + 1, 3) = PregDyn(MaxDays - I2, 3) - PregDyn(MaxDays, 4) + SecPAI
                    C1 = PregDyn(MaxDays + 1, 3) * RepProg.HBAFTAI
                    C2 = SecPAI * RepProg.HBAFTAI / Wnibi
                    SecSDyn = (PregDyn(MaxDays - I2, 3) - PregDyn(MaxDays, 4)) * RepProg.HBAFTAI

                Else
                    If RepProg.HBAFTAI > 0 Then
                        SecP = True
                    End If
                    PregDyn(roundStart, 4) = PregDyn(roundStart - I2, 3) * RepProg.CRSecSerTAI
                    PregDyn(roundStart + 1, 3) = PregDyn(roundStart - I2, 3) - PregDyn(roundStart, 4) + SecPAI
                    C1 = PregDyn(roundStart + 1, 3) * (RepProg.HBAFTAI)
                    C2 = SecPAI * RepProg.HBAFTAI / Wnibi
                    SecSDyn = (PregDyn(roundStart - I2, 3) - PregDyn(roundStart, 4)) * RepProg.HBAFTAI
                End If
                SecPAI = 0 : Cnt = 0
                For I1 = roundStart + 1 To roundEnd
                    Cnt += 1
                    ' With SecP, each day gets the table share of the cows left after timed AI
                    ' plus the even share C2; without it, each day gets only the table share of
                    ' C1.
                    If SecP Then
                        PregDyn(I1, 1) = SecSDyn * SecAIDist(Cnt) + C2
                    Else
                        PregDyn(I1, 1) = C1 * SecAIDist(Cnt)
                    End If
                    PregDyn(I1, 4) = PregDyn(I1, 1) * RepProg.CRHBAFTAI
                    PregDyn(I1, 2) = PregDyn(I1, 1) - PregDyn(I1, 4)
                    PregDyn(I1 + 1, 3) = PregDyn(I1, 3) - (PregDyn(I1, 2) + PregDyn(I1, 4))
                    SecPAI = SecPAI + PregDyn(I1, 2)
                Next
                I6 = I6 + 1
                ' After the loop I1 is roundEnd + 1, so the next round starts Int2 − 1 days after
                ' the window ends. Example: a window ending on day 120 with Int2 = 10 gives a next
                ' start of 129, with the pool held flat from day 122 to day 130.
                roundStart = I1 - 1 + Int2 - 1
                roundEnd = roundStart + Wnibi
                For I1 = roundStart - (Int2 - 2) To roundStart
                    PregDyn(I1 + 1, 3) = PregDyn(I1, 3)
                Next
            Loop
        End If
        I1 = 1 : I4 = 0
        ' Non-heat first service: lays the hormone labels onto days in milk by walking the
        ' intervals, then prices each day.
        If CmbFiSer.Text.Substring(0, 4) <> "Heat" Then
            Do While I3 < roundEnd
                ' The first step falls ReproProgDyn1(1) days after DIM1sInj, and each later step
                ' adds its interval. After step CntP1 + 1 the walk moves to the second program,
                ' whose first step comes NibiMP − (Int2 − 1) days later (32 − 9 = 23, for
                ' example). The second program then repeats until the day reaches roundEnd.
                If I1 = 1 And ProgP = False Then
                    I3 = I3 + ReproProgDyn1(I1) + RepProg.DIM1sInj
                ElseIf ProgP = False Then
                    I3 = I3 + ReproProgDyn1(I1)
                ElseIf ProgP = True And I1 = 1 Then
                    I3 += NibiMP - (Int2 - 1)
                Else
                    I3 = I3 + ReproProgDyn2(I1)
                End If

                If I1 = 1 And ProgP = False Then
                    dayHormones(I3) = ReproProgHor1(I1)
                ElseIf ProgP = False Then
                    dayHormones(I3) = ReproProgHor1(I1)
                ElseIf I1 = 1 And ProgP = True Then
                    dayHormones(I3) = ReproProgHor2(I1)
                ElseIf ProgP = True Then
                    dayHormones(I3) = ReproProgHor2(I1)
                End If
                If I4 = 0 And CmbFiSer.Text.Substring(0, 5) = "Cosyn" And I1 = CntP1 + 1 Then
                    ProgP = True : I4 += 1 : I1 = 1
                ElseIf I1 <= CntP1 And ProgP = False Then
                    I1 = I1 + 1
                ElseIf I1 <= CntP2 And ProgP = True Then
                    I1 = I1 + 1
                Else
                    ProgP = True : I1 = 1
                End If
            Loop
            DifCosts()
            ' Item takes the column first, so these read columns 1 to 7 of row 5 of each cost
            ' grid; DaycostF treats index 1 as Monday and 7 as Sunday.
            For I1 = 1 To 7
                WDosts2(I1) = DataHdays.Item(I1, 5).Value
                AICstPDPre(I1) = DataPDays.Item(I1, 5).Value
            Next
            For I1 = RepProg.DIM1sInj To roundEnd
                S1 = dayHormones(I1)
                S2 = wkdays(I1).Substring(0, 3)
                ' Days without a label jump to NoC, where a cost that is still zero becomes the AI
                ' cost on that day's inseminated fraction.
                If S1 = "" Then
                    GoTo NoC
                ElseIf S1.Length <= 4 Then
                    ProgC = Costt(S1)
                Else
                    days1 = S1.Split("+"c)
                    For ProgP1 As Short = 0 To days1.GetUpperBound(0)
                        S1 = days1(0)
                        DT = days1(1)
                    Next
                    ProgC = ProgC + Costt(S1)
                    ProgC = ProgC + Costt(DT)
                End If
                CostofAI = DaycostF(S2, WDosts2)
                ' Up to the program's second step the cost is taken in full; after that it is
                ' scaled by the share not yet inseminated.
                If I1 <= RepProg.DIM1sInj + ReproProgDyn1(2) Then
                    AICostInj(I1) = ProgC + CostofAI
                Else
                    AICostInj(I1) = ProgC * PregDyn(I1, 3) + CostofAI * PregDyn(I1, 3)
                End If
                ProgC = 0
NoC:            If AICostInj(I1) = 0 Then AICostInj(I1) = AllCosts.AICost * PregDyn(I1, 1)

            Next
            ' I1 is NibiMP days past the end of the first program; the weekday for each
            ' days-in-gestation cost is read at I1 − Sum2.
            I1 = RepProg.DIM1sInj + Sum1 + NibiMP
            ' For a single-product first label, a "P" as step 1 or 2 gives one diagnosis point at
            ' NibiMP − (Int2 − 1) days, charged only when ChkGestCost is ticked. A "P" as step 3
            ' gives two points, the second ReproProgDyn2(2) days later.
            If ReproProgHor2(1).Length <= 4 Then 'This works for presync,diag and presyncsynch diag
                If ReproProgHor2(2) = "P" Or ReproProgHor2(1) = "P" Then
                    DigD1 = NibiMP - (Int2 - 1)
                    S1 = ReproProgHor2(1)
                    S2 = wkdays(I1 - Sum2).Substring(0, 3)
                    CostofAI = DaycostF(S2, AICstPDPre)
                    ProgC = Costt(S1)
                    If ChkGestCost.Checked = True Then
                        SumC1 = CostofAI + ProgC
                    Else
                        SumC1 = 0
                    End If
                    printout(PregDyn, dayHormones, wkdays, AICostInj, DigD1, SumC1)
                    ' The three text boxes show the second grid's weekday cost on the days
                    ' FsPdiag, SecPdiag and ThPdiag after DIM1stTAI.
                    S2 = wkdays(DIM1stTAI.Value + FsPdiag.Value).Substring(0, 3)
                    CostofAI = DaycostF(S2, AICstPDPre)
                    Txt39.Text = CostofAI

                    S2 = wkdays(DIM1stTAI.Value + SecPdiag.Value).Substring(0, 3)
                    CostofAI = DaycostF(S2, AICstPDPre)
                    Txt67.Text = CostofAI

                    S2 = wkdays(DIM1stTAI.Value + ThPdiag.Value).Substring(0, 3)
                    CostofAI = DaycostF(S2, AICstPDPre)
                    Txt221.Text = CostofAI
                ElseIf ReproProgHor2(3) = "P" Then 'For presyncdiag
                    DigD1 = NibiMP - (Int2 - 1)
                    SecP2 = DigD1 + ReproProgDyn2(2)
                    S1 = ReproProgHor2(1)
                    S2 = ReproProgHor2(2)
                    DT = wkdays(I1 - Sum2).Substring(0, 3)
                    IntSP = wkdays(I1 - (Sum2 - ReproProgDyn2(2))).Substring(0, 3)
                    C1 = DaycostF(DT, AICstPDPre)
                    C2 = DaycostF(IntSP, AICstPDPre)
                    PrgrCAC = Costt(S1)
                    SecondServCFT = Costt(S2)
                    SumC1 = C1 + PrgrCAC
                    SumC2 = C2 + SecondServCFT
                    printout(PregDyn, dayHormones, wkdays, AICostInj, DigD1, SumC1, SecP2, SumC2)
                    S2 = wkdays(DIM1stTAI.Value + FsPdiag.Value).Substring(0, 3)
                    CostofAI = DaycostF(S2, AICstPDPre)
                    Txt39.Text = CostofAI

                    S2 = wkdays(DIM1stTAI.Value + SecPdiag.Value).Substring(0, 3)
                    CostofAI = DaycostF(S2, AICstPDPre)
                    Txt67.Text = CostofAI

                    S2 = wkdays(DIM1stTAI.Value + ThPdiag.Value).Substring(0, 3)
                    CostofAI = DaycostF(S2, AICstPDPre)
                    Txt221.Text = CostofAI

                End If
            Else
                ' A combined first label is split on "+" and both costs are added. Any other
                ' layout stops with a message before the grid or the total is updated.
                If ReproProgHor2(2) = "P" Then
                    DigD1 = NibiMP - (Int2 - 1)
                    S1 = ReproProgHor2(1)
                    Dim Secp1 As String() = S1.Split("+"c)
                    For Str As Short = 0 To Secp1.GetUpperBound(0)
                        S1 = Secp1(0)
                        DT = Secp1(1)
                    Next
                    S2 = wkdays(I1 - Sum2).Substring(0, 3)
                    CostofAI = DaycostF(S2, AICstPDPre)
                    ProgC = Costt(S1)
                    ProgC = ProgC + Costt(DT)
                    SumC1 = CostofAI + ProgC
                    printout(PregDyn, dayHormones, wkdays, AICostInj, DigD1, SumC1)
                    S2 = wkdays(DIM1stTAI.Value + FsPdiag.Value).Substring(0, 3)
                    CostofAI = DaycostF(S2, AICstPDPre)
                    Txt39.Text = CostofAI

                    S2 = wkdays(DIM1stTAI.Value + SecPdiag.Value).Substring(0, 3)
                    CostofAI = DaycostF(S2, AICstPDPre)
                    Txt67.Text = CostofAI

                    S2 = wkdays(DIM1stTAI.Value + ThPdiag.Value).Substring(0, 3)
                    CostofAI = DaycostF(S2, AICstPDPre)
                    Txt221.Text = CostofAI
                Else
                    MsgBox("The repro program is not applicable!Contact developers...", MsgBoxStyle.OkCancel)
                    Exit Sub
                End If

            End If
        Else
            ' Heat first service: each day from the VWP costs only the AI on its inseminated
            ' fraction, and the gestation columns stay zero.
            DifCosts()
            For I1 = RepProg.VWP To roundEnd
                AICostInj(I1) = AllCosts.AICost * PregDyn(I1, 1)
            Next
            printout(PregDyn, dayHormones, wkdays, AICostInj, DigD1, SumC1)
        End If

        ' The summed AI pregnancies over all days, shown as a fraction rather than a percent.
        For I1 = 1 To 750
            AIPreg = AIPreg + PregDyn(I1, 4)
        Next
        TxtAccumPer.Text = AIPreg
    End Sub
    ''' <summary>
    ''' Maps a three-letter weekday to index 1 (Monday) through 7 (Sunday) of the given cost array;
    ''' any other text returns 0.
    ''' </summary>
    Private Function DaycostF(ByVal dayy As String, ByVal dayc() As Single) As Single
        Select Case dayy
            Case "Mon" : DaycostF = dayc(1)
            Case "Tue" : DaycostF = dayc(2)
            Case "Wed" : DaycostF = dayc(3)
            Case "Thu" : DaycostF = dayc(4)
            Case "Fri" : DaycostF = dayc(5)
            Case "Sat" : DaycostF = dayc(6)
            Case "Sun" : DaycostF = dayc(7)
        End Select
    End Function
    ''' <summary>
    ''' Returns the unit cost of one product label. An unknown label shows a message and returns 0,
    ''' so it adds nothing to the day's cost.
    ''' </summary>
    Private Function Costt(ByVal str As String) As Single
        Select Case str
            Case "G" : Costt = AllCosts.GnRHCost
            Case "P" : Costt = AllCosts.PGFCost
            Case "TAI" : Costt = AllCosts.AICost
            Case "HCG" : Costt = AllCosts.hcGCost
            Case "CIDR" : Costt = AllCosts.CIDRCost
            Case Else : MsgBox("The hormone is not on the predifined list, contact developers!") : Exit Function
        End Select
    End Function
    ''' <summary>
    ''' Sunday is 1 and Saturday is 7; an unknown name returns 0.
    ''' </summary>
    Private Function Daypick(ByVal da As String) As Byte
        Select Case da
            Case "Sunday" : Daypick = 1
            Case "Monday" : Daypick = 2
            Case "Tuesday" : Daypick = 3
            Case "Wednesday" : Daypick = 4
            Case "Thursday" : Daypick = 5
            Case "Friday" : Daypick = 6
            Case "Saturday" : Daypick = 7
        End Select
    End Function
    ''' <summary>
    ''' Rebuilds the result grid on each call. It adds the fixed columns, a second days-in-gestation
    ''' pair only when digc2 is nonzero, and the running "Accum %" column, which is found by name
    ''' because several columns share the name "AI".
    ''' </summary>
    Sub printout(ByVal repro(,) As Single, ByVal ho() As String, ByVal days() As String, ByVal costs() As Single, ByVal digD1 As Short, ByVal digc1 As Single, Optional ByVal digD2 As Short = 0, Optional ByVal digc2 As Single = 0)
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
        If digc2 <> 0 Then
            DataRepDyn.Columns.Add("DIG2", "DaysInGest")
            DataRepDyn.Columns.Add("DigCost2", "DaysinGCost")
        End If
        DataRepDyn.Columns.Add("Accum %", "Accum %")
        DataRepDyn.Rows.Add(750)
        DataRepDyn.ReadOnly = True
        DataRepDyn.RowHeadersVisible = False
        Dim AccumulAI As Single
        For I1 As Short = 0 To 750
            DataRepDyn.Item(0, I1).Value = I1
            DataRepDyn.Item(1, I1).Value = Round(repro(I1, 1), 4) * 100 & " %"
            DataRepDyn.Item(2, I1).Value = Round(repro(I1, 2), 4) * 100 & " %"
            ' Days up to the VWP hold no pool value in some branches, so a zero there is shown as
            ' 100%.
            If repro(I1, 3) = 0 And I1 <= RepProg.VWP Then
                DataRepDyn.Item(3, I1).Value = 100 & " %"
            Else
                DataRepDyn.Item(3, I1).Value = Round(repro(I1, 3), 4) * 100 & " %"
            End If
            ' The running total adds the rounded daily values, so it can differ slightly from the
            ' sum in TxtAccumPer; it is shown as a number without the "%" suffix.
            AccumulAI = AccumulAI + Round(repro(I1, 4), 4)
            DataRepDyn("Accum %", I1).Value = Round(AccumulAI, 4) * 100
            DataRepDyn.Item(4, I1).Value = Round(repro(I1, 4), 4) * 100 & " %"
            DataRepDyn.Item(5, I1).Value = ho(I1)
            DataRepDyn.Item(6, I1).Value = days(I1)
            DataRepDyn.Item(7, I1).Value = Round(costs(I1), 2)
            DataRepDyn.Item(8, I1).Value = digD1
            DataRepDyn.Item(9, I1).Value = digc1
            If digc2 <> 0 Then
                DataRepDyn.Item(10, I1).Value = digD2
                DataRepDyn.Item(11, I1).Value = digc2
            End If
        Next
        DataRepDyn.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        DataRepDyn.Height = Me.Height - 50
    End Sub

    ''' <summary>
    ''' Fills both program pickers from sheet1, where row 0 holds in columns 2 and 3 how many first-
    ''' and second-service names are listed down columns 0 and 1.
    ''' </summary>
    Private Sub ReproForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ds As New DataSet
        Dim dap As OleDb.OleDbDataAdapter, sqll As String, cntp As Byte, cnts As Byte, It1 As Integer, pr, S2 As String()
        Dim wd(6) As String
        GprHeatBred1.Visible = False : GprHeatBred2.Visible = False
        openn("Repro")
        sqll = "select * from [sheet1$]"
        dap = New OleDbDataAdapter(sqll, cn)
        dap.Fill(ds, "Data")
        cntp = ds.Tables("Data").Rows(0).Item(2) 'Rows count -3 titles
        cnts = ds.Tables("Data").Rows(0).Item(3) 'Rows count -3 titles
        ReDim pr(cntp - 1) : ReDim S2(cnts - 1)
        For It1 = 0 To cntp - 1
            pr(It1) = ds.Tables("Data").Rows(It1).Item(0)
        Next
        For It1 = 0 To cnts - 1
            S2(It1) = ds.Tables("Data").Rows(It1).Item(1)
        Next
        CmbSecSer.DataSource = S2
        CmbFiSer.DataSource = pr
        For It1 = 0 To 6
            wd(It1) = WeekdayName(It1 + 1)
        Next
        CmbWeekday.DataSource = wd
        CmbWeekday.SelectedIndex = 1
        dap = Nothing : ds.Dispose() : ds.Clear()
        weeks()
    End Sub
    ''' <summary>
    ''' Loads the two weekday cost blocks of the Cost sheet, A1:H7 into DataHdays and A9:H15 into
    ''' DataPDays. CmdShow_Click reads these for treatment costs and diagnosis day costs.
    ''' </summary>
    Private Sub weeks()
        Dim ds As New DataSet
        Dim ds1 As New DataSet
        Dim dap As OleDbDataAdapter
        ds.Clear()
        DataHdays.DataSource = Nothing
        DataHdays.DataBindings.Clear()
        Dim str As String = "select * from [Cost$A1:H7]"
        dap = New OleDbDataAdapter(str, cn)
        dap.Fill(ds, "Data1")

        Try
            Dim rc As Short = ds.Tables("Data1").Rows.Count
            DataHdays.DataSource = ds
            DataHdays.DataMember = "Data1"
        Catch oerr As Exception
            MsgBox(oerr.Message)
        End Try
        DataHdays.DefaultCellStyle.Format = "0.00"
        DataHdays.Rows(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        ResizeDG(DataHdays)

        str = "select * from [cost$A9:H15]"
        dap = New OleDbDataAdapter(str, cn)
        dap.Fill(ds1, "Data2")
        DataPDays.DataSource = ds1 : DataPDays.DataMember = "Data2"
        ResizeDG(DataPDays)

    End Sub
    ''' <summary>
    ''' Keeps the result grid at the form height less 50 and just under half the form width.
    ''' </summary>
    Private Sub ReproForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        DataRepDyn.Height = Me.Height - 50
        DataRepDyn.Width = Me.Width / 2 - 100
    End Sub
    ''' <summary>
    ''' When the second program is not heat, reads its labels from column (index + 1) × 2 + 2 and
    ''' its intervals from the next column. Reading starts at row 11 and stops at the first empty
    ''' interval; index 0, for example, uses columns 4 and 5.
    ''' </summary>
    Private Sub CmbSecSer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbSecSer.SelectedIndexChanged
        Dim Num_of_rows, Num_of_cols As Byte, checkFlag As Boolean
        Dim ds As New DataSet, dap As OleDbDataAdapter, checkCell As Object
        If CmbSecSer.Text.Substring(0, 4) = "Heat" Then
            GprHeatBred2.Visible = True : GprHeatBred2.Location = New Point(10, 50) : Gpr2ndProg.Visible = False
        Else
            GprHeatBred2.Visible = False : Gpr2ndProg.Visible = True
            openn("Repro")
            Dim str As String = "select * from [sheet1$]"
            dap = New OleDbDataAdapter(str, cn)
            dap.Fill(ds, "Data")
            Num_of_rows = ds.Tables("Data").Rows.Count
            Num_of_cols = ds.Tables("Data").Columns.Count
            Dim NumSecServ As Byte = CmbSecSer.SelectedIndex
            Dim SecServ1 As Byte = (NumSecServ + 1) * 2 + 2
            ReDim ReproProgDyn2(10)
            ReDim ReproProgHor2(10)
            Dim i As Integer = 11
            Dim Intt As Byte = 0
            CntP2 = 0
            Sum2 = 0
            Do
                ReproProgDyn2(i - 10) = CInt(ds.Tables("Data").Rows(i).Item(SecServ1 + 1))
                ReproProgHor2(i - 10) = ds.Tables("Data").Rows(i).Item(SecServ1)
                i += 1
                checkCell = ds.Tables("Data").Rows(i).Item(SecServ1)
                checkFlag = IsDBNull(checkCell)
                If checkFlag = False Then
                    CntP2 = CntP2 + 1
                End If
            Loop Until checkFlag = True
            dap = Nothing : ds.Clear()
            Dim kintt1 = 1
            Do
                If ReproProgDyn2(kintt1) = 0 And kintt1 <> 1 Then
                    Intt = kintt1 - 1
                    Exit Do
                End If
                kintt1 += 1
            Loop Until kintt1 > 10
            ' Example: intervals 0, 7, 2, with a zero in slot 4, give Intt = 3 and Int2 = 0 + 7 +
            ' 2 + 1 = 10.
            Int2 = 0
            For I3 As Short = 1 To Intt
                Int2 = Int2 + ReproProgDyn2(I3)
            Next
            Int2 = Int2 + 1
            For I2 As Short = 1 To CntP2 + 1
                Sum2 = Sum2 + ReproProgDyn2(I2)
            Next
        End If
    End Sub



    ''' <summary>
    ''' A non-heat first program uses the same column pair as the second program at the same index,
    ''' but is read from row 0. A heat program instead shows the heat groups and locks the second
    ''' picker on entry 14.
    ''' </summary>
    Private Sub CmbFiSer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbFiSer.SelectedIndexChanged
        Dim Num_of_rows, Num_of_cols As Byte, checkFlag As Boolean
        Dim ds As New DataSet, dap As OleDbDataAdapter, checkCell As Object
        HBBFTAI.Enabled = True
        HBBFTAI.Value = 80
        If CmbFiSer.Text.Substring(0, 4) = "Heat" Then
            GprHeatBred1.Visible = True
            GprHeatBred2.Visible = True
            GprHeatBred1.Location = New Point(10, 50)
            GprHeatBred2.Location = New Point(10, 50)
            Gpr1stProg.Visible = False
            Gpr2ndProg.Visible = False
            CmbSecSer.SelectedIndex = 14
            CmbSecSer.Enabled = False
        Else
            CmbSecSer.SelectedIndex = 0
            CmbSecSer.Enabled = True
            GprHeatBred1.Visible = False
            GprHeatBred2.Visible = False
            Gpr1stProg.Visible = True
            Gpr2ndProg.Visible = True
            openn("Repro")
            Dim str As String = "select * from [sheet1$]"
            dap = New OleDbDataAdapter(str, cn)
            dap.Fill(ds, "Data")

            Num_of_rows = ds.Tables("Data").Rows.Count
            Num_of_cols = ds.Tables("Data").Columns.Count

            Dim NumFirstServ As Byte = CmbFiSer.SelectedIndex
            Dim FirstServ1 As Byte = (NumFirstServ + 1) * 2 + 3
            ReDim ReproProgDyn1(10)
            ReDim ReproProgHor1(10)
            Dim i As Integer = 1
            Dim Intt As Byte = 0
            CntP1 = 0
            Sum1 = 0
            Do
                ReproProgDyn1(i) = CInt(ds.Tables("Data").Rows(i - 1).Item(FirstServ1))
                ReproProgHor1(i) = ds.Tables("Data").Rows(i - 1).Item(FirstServ1 - 1)
                i += 1
                checkCell = ds.Tables("Data").Rows(i - 1).Item(FirstServ1)
                checkFlag = IsDBNull(checkCell)
                If checkFlag = False Then
                    CntP1 = CntP1 + 1
                End If
            Loop Until checkFlag = True
            dap = Nothing : ds.Clear()
            Dim kintt1 = 1
            Do
                If ReproProgDyn1(kintt1) = 0 And kintt1 <> 1 Then
                    Intt = kintt1 - 1
                    Exit Do
                End If
                kintt1 += 1
            Loop Until kintt1 > 10
            ' int1 adds the three intervals ending at Intt, the slot before the first zero.
            ' Intervals 0, 7, 2, 1 give Intt = 4 and int1 = 7 + 2 + 1 + 1 = 11, while Sum1 = 10.
            int1 = 0
            For I3 As Short = Intt - 2 To Intt
                int1 = int1 + ReproProgDyn1(I3)
            Next
            int1 = int1 + 1
            For I2 As Short = 1 To CntP1 + 1
                Sum1 = Sum1 + ReproProgDyn1(I2)
            Next
            ' "G-6-G" and "Doubl" programs, and timed programs whose first injection is on or
            ' before the VWP, get no heat breeding before TAI, so the rate is zeroed and locked.
            If CmbFiSer.Text.Substring(0, 5) = "G-6-G" Or CmbFiSer.Text.Substring(0, 5) = "Doubl" Then
                Me.HBBFTAI.Value = 0.0
                Me.HBBFTAI.Enabled = False
            End If
            If (CmbFiSer.Text.Substring(0, 5) = "Ovsyn" Or CmbFiSer.Text.Substring(0, 5) = "Cosyn") And (NDIM1stInj.Value - NumVWP.Value <= 0) Then
                Me.HBBFTAI.Value = 0.0
                Me.HBBFTAI.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the layout of a loaded cost grid: unsortable columns, no new-row line, and a read-only
    ''' beige first column.
    ''' </summary>
    Private Sub ResizeDG(ByVal DataG As DataGridView)
        Dim J As Byte   'Just resize for the 2nd+service and days in heat/systching program
        DataG.RowHeadersVisible = False
        Row = DataG.Rows.Count
        Col = DataG.Columns.Count
        Try
            For J = 0 To Col - 1
                DataG.Columns(J).SortMode = DataGridViewColumnSortMode.NotSortable
            Next
        Catch oerr As Exception
            MsgBox(oerr.Message)
        End Try
        DataG.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataG.AllowUserToAddRows = False       'Remove empty raw at the bottom of the datagridview               
        DataG.AllowUserToResizeColumns = True
        DataG.AllowUserToResizeRows = False
        DataG.Columns(0).ReadOnly = True
        ' Row count times the first row's height plus the header height lets the grid show every
        ' row without scrolling.
        DataG.Height = Row * DataG.Rows(0).Height + DataG.ColumnHeadersHeight
        DataG.Columns(0).DefaultCellStyle.BackColor = Color.Beige
        DataG.AutoResizeColumns()
        DataG.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill 'Makes the datagridview stretch(fill) to the form.

    End Sub

    Private Sub NDIM1stInj_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NDIM1stInj.LostFocus
        If CmbFiSer.Text.Substring(0, 4) <> "Heat" Then
            ' Same rule as the program change: no heat breeding before TAI unless the first
            ' injection comes after VWP, and never for G-6-G and Double programs.
            If NDIM1stInj.Value - NumVWP.Value <= 0 Then
                Me.HBBFTAI.Value = 0.0
                Me.HBBFTAI.Enabled = False
            ElseIf NDIM1stInj.Value - NumVWP.Value > 0 And CmbFiSer.Text.Substring(0, 5) <> "G-6-G" And CmbFiSer.Text.Substring(0, 5) <> "Doubl" Then
                Me.HBBFTAI.Value = 80
                Me.HBBFTAI.Enabled = True
            End If
        End If
    End Sub

    Private Sub CmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPrint.Click
        DataGridViewPrinter.StartPrint(DataRepDyn, False, True, "Reproductive Dynamics", "Comment Goes Here")
    End Sub

    
End Class
