' Simulates, day by day, how a herd's share moves through breeding under one of two configured
' reproductive programs, and what each day costs. Daily service-probability tables are first built
' from the ED-Dist$ sheet or spread evenly. PregDyn is then filled for the first service and for
' repeated second-service rounds until 0.01 or less remains, and a walk of the program schedule
' places hormone names on their days. PregDyn is the shared ledger: column 3 is the share still
' remaining, column 1 the share served that day, column 4 the part of column 1 counted as pregnant
' and column 2 the rest, pooled in NoPregSum and returned at the next round. Daily costs in
' PregCostC, check costs, printing and the survival curves all come from that ledger, so the steps
' must run in the order written.
Imports System.Data.OleDb


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole calculation for program 1 or 2 in a fixed order: build daily distributions,
    ''' fill PregDyn for the first service and then for repeated second-service rounds, walk the
    ''' hormone schedule, price each day into PregCostC, then call the check-cost, print and
    ''' survival routines. withPrint only decides whether printout and pregChekCostPrintOut are
    ''' called; class fields are written either way. Every local starts at its type default, and
    ''' counters such as dayCount, cnt1, AIday1 and CheckSum rely on starting at zero.
    ''' </summary>
    Public Sub reproDynCalc(ByVal program As Integer, ByVal withPrint As Boolean)

        Dim pregSum As Single
        Dim PregTAICost, Preg As Single
        Dim firstHead As Short

        Dim SumValueC As Single
        Dim ValueC As Single
        Dim EndCyclee, EndCycle2 As Short
        Dim onlyHeat As Single
        Dim fistAfterProgrammeBreed As Boolean  'since AI-Heat-AI TRUE
        Dim beforeT1 As Short
        Dim ExactDayV1 As Short
        Dim CntAfter2 As Short
        Dim CntAfter1 As Integer
        Dim nibiDays As Byte
        Dim firstInseminationDayC As Boolean
        Dim day As String 'weekday of the program start
        Dim ValueSum As Single
        Dim NoPregSum As Single
        Dim cnt1 As Short
        Dim noHeatBeforeTAI As Boolean
        Dim EnDay As Short
        Dim da As OleDbDataAdapter

        Dim dr2 As System.Data.DataSet = New System.Data.DataSet()
        Dim CostGest, CostGest2 As Single
        ' The three direct-cost inputs are read only when ChkDCost is ticked; otherwise they stay
        ' zero. They are used again only in the ChkDCost pricing branch further down.
        If ChkDCost.Checked = True Then
            If program = 1 Then
                CostGest = CSng(DcostFstTAI.Value)
                CostGest2 = CSng(DcostSecTAI.Value)
                onlyHeat = CSng(DcostHeatB.Value)
            Else
                CostGest = CSng(DcostFstTAI2.Value)
                CostGest2 = CSng(DcostSecTAI2.Value)
                onlyHeat = CSng(DcostHeatB2.Value)
            End If
        End If

        ReadRepro(program)  'reads the reproductive program informations

        openn("Repro") 'opens it

        Dim AIday1 As Short
        Dim walkEnded As Boolean
        Dim HneedDay(750) As String
        Dim DOP1(0 To 7) As Single
        Dim DOPOv1(0 To 7) As Single
        Dim Hormone1, Hormone2 As String
        Dim DaysOfProgramm As Short
        Dim ProgDaysSum As Single
        Dim ReduceValue, CheckSum As Single
        Dim PD1 As Single
        Dim CountSchecH As Short
        Dim PalpCostAcc As Single
        Dim countService As Integer
        Dim nextTAIDay As Short
        Dim m As Short
        Dim VTAISeconD, SecDHsum, SecHsum As Single
        Dim secHormone1, secHormone2, DayII As String
        Dim CntSec As Integer
        Dim HDaysInpProgram As Integer
        Dim afterFirstBreedDay, afterSecBreedDayDay As Short
        Dim WeekDay As Byte
        Dim G, cc, cll, bty, cab, ebc, cz, k, j As Short

        Hormone1 = 0 : Hormone2 = 0

        '------------------------errase old array input--------------------------
        Dim PregCostC(750) As Single
        Dim Value As Single
        Dim dayHormone, dayName, hormonePair() As String
        Dim weekdayCost As Single
        Dim ReproProgDe(750) As String

        '---------------------change day name in different language-----------------
        Dim que As New System.Collections.Queue(7)
        Dim TypeofFstService, TypeofSecService As String
        noHeatBeforeTAI = False
        ' Any program value other than 1 reads the second set of controls, so the argument works
        ' as a two-way switch. nibiDays is a Byte, so the NIBI value has to fit 0 to 255 for the
        ' conversion to succeed.
        If program = 1 Then
            TypeofFstService = CmbFiSer.Text
            TypeofSecService = CmbSecSer.Text
            day = CmbWeekday.Text
            nibiDays = Val(NIBI.Value)
        Else
            TypeofFstService = CmbFiSer2.Text
            TypeofSecService = CmbSecSer2.Text
            day = CmbWeekday2.Text
            nibiDays = Val(NIBI2.Value)
        End If
        firstServiceLoad(program)
        secondServiceLoad(program)

        Dim dayCount As Short
        ' ----------it needs processing---take the vwp otherwise by taking the input
        'vwp with a zero IWP so in this case needs processing
        If TypeofFstService.Substring(0, 4) = "Heat" Then
        Else
            ' Services starting Presy (unless they end in Pick), G-6-G or Doubl get
            ' HDaysInpProgram 0, which sends them to the table path below. Every other non-heat
            ' service gets 1 and has its pre-TAI days spread evenly unless noHeatBeforeTAI is set.
            ' Substring(0, 5) needs at least five characters in the service text.
            If (TypeofFstService.Substring(0, 5) = "Presy" And TypeofFstService.EndsWith("Pick") = False) Or _
            TypeofFstService.Substring(0, 5) = "G-6-G" Or TypeofFstService.Substring(0, 5) = "Doubl" Then
                HDaysInpProgram = 0
            Else
                HDaysInpProgram = 1
            End If
            ' The first TAI day is the first-injection day plus Sum1; direct-cost pricing later
            ' keys on this day.
            RepProg.DIM1stTAI = RepProg.DIM1sInj + Sum1
            ' Each sheet row is one day. Column 2 feeds the first-service distribution and column
            ' 5 the second-service one, and the second-service path reads rows up to 31.
            Dim query As String = "select * from [ED-Dist$]"
            da = New OleDbDataAdapter(query, cn)
            da.Fill(dr2, "Data")
            noHeatBeforeTAI = False
            ' Heat breeding is allowed, but the first injection does not come after the VWP, so
            ' there is no heat window before TAI. noHeatBeforeTAI sends this case down the
            ' table-distribution path.
            If HDaysInpProgram = 1 And (RepProg.DIM1sInj - RepProg.VWP) <= 0 Then
                noHeatBeforeTAI = True
            End If
            ' Table path for pre-TAI days, for services with HDaysInpProgram 0 or noHeatBeforeTAI,
            ' except Pick. The window length is the third step of the first schedule, and rows
            ' 0-10 of column 2 are fitted to it.
            If (HDaysInpProgram = 0 Or noHeatBeforeTAI) And TypeofFstService.EndsWith("Pick") = False Then
                beforeT1 = ReproProgDyn1(3)
                ReDim FirstAIDist(beforeT1)
                If beforeT1 < 11 Then
                    ' With fewer than 11 days, rows beforeT1 to 10 are the tail of the table, and
                    ' it is shared evenly by days 3-6 (G = 2 to 5), or by those of them the window
                    ' holds. Example: beforeT1 = 10 and row 10 = 0.08 add 0.02 to each of those days.
                    ValueSum = 0
                    For G = beforeT1 To 10
                        ValueSum += dr2.Tables("Data").Rows(G).Item(2)   ' DIM 0 OF THE DISTRIBUTION ARRAY HAS 'C' VALUE
                    Next
                    ValueSum /= Math.Min(6, beforeT1) - Math.Min(3, beforeT1) + 1
                    For G = 0 To beforeT1 - 1
                        If G >= Math.Min(2, beforeT1 - 1) And G <= 5 Then
                            FirstAIDist(G + 1) = dr2.Tables("Data").Rows(G).Item(2) + ValueSum
                        Else : FirstAIDist(G + 1) = dr2.Tables("Data").Rows(G).Item(2)
                        End If
                    Next
                ElseIf beforeT1 = 11 Then
                    ' A window of exactly 11 days copies rows 0-10 unchanged.
                    For G = 0 To beforeT1 - 1
                        FirstAIDist(G + 1) = dr2.Tables("Data").Rows(G).Item(2)
                    Next
                Else
                    ' Longer windows keep rows 0-9 as they are and spread row 10 evenly over days
                    ' 11 to beforeT1. Example: beforeT1 = 14 and row 10 = 0.12 give 0.03 on each
                    ' of days 11-14.
                    ValueSum = dr2.Tables("Data").Rows(10).Item(2) / (beforeT1 - 10)
                    For G = 0 To beforeT1 - 1
                        If G <= 9 Then
                            FirstAIDist(G + 1) = dr2.Tables("Data").Rows(G).Item(2)
                        Else
                            FirstAIDist(G + 1) = ValueSum
                        End If
                    Next
                End If
                'branch start when AI-HET-PG-TAI
            ElseIf HDaysInpProgram = 1 Then
                ' When heat breeding comes before the first injection, the window is the gap
                ' between VWP and the first injection, and the rate is spread evenly over it.
                ' These entries already include the rate, unlike the table path, whose entries are
                ' multiplied by HBBFTAI later. Example: VWP 50, first injection on day 60 and
                ' HBBFTAI 0.3 give 0.03 on each of 10 days. A zero or negative gap builds nothing.
                beforeT1 = RepProg.DIM1sInj - RepProg.VWP  ' for case DIM1STINJ=VWP --- beforeT1 is used only as counter
                If beforeT1 > 0 Then
                    ReDim FirstAIDist(beforeT1)
                    If TypeofFstService.EndsWith("Pick") Then
                        For G = 0 To beforeT1 - 1
                            FirstAIDist(G + 1) = (RepProg.HBBFPG / beforeT1)
                        Next
                    Else
                        For G = 0 To beforeT1 - 1
                            FirstAIDist(G + 1) = (RepProg.HBBFTAI / beforeT1)
                        Next
                    End If
                End If
            End If
            ' Pick services get two more tables, one for the window after each PG step. They are
            ' sized by the second and third steps of the first schedule and shaped like the long
            ' case above: rows 0-9 are copied and row 10 is spread over the remaining days. With
            ' 10 days or fewer, only leading rows are copied.
            If TypeofFstService.EndsWith("Pick") Then
                afterFirstBreedDay = ReproProgDyn1(2) 'take the breed due from 1st program
                ReDim afterFirstPGDist(afterFirstBreedDay)
                'pg distribution after 1st PG
                ValueSum = dr2.Tables("Data").Rows(10).Item(2) / (afterFirstBreedDay - 10)

                For G = 0 To afterFirstBreedDay - 1
                    If G <= 9 Then
                        afterFirstPGDist(G + 1) = dr2.Tables("Data").Rows(G).Item(2)
                    Else : afterFirstPGDist(G + 1) = ValueSum
                    End If
                Next
                afterSecBreedDayDay = ReproProgDyn1(3) 'takes the breed due from 1st program
                ReDim afterSecondPGDist(afterSecBreedDayDay)
                'pg distribution after 2nd PG
                ValueSum = dr2.Tables("Data").Rows(10).Item(2) / (afterSecBreedDayDay - 10)

                For G = 0 To afterSecBreedDayDay - 1
                    If G <= 9 Then
                        afterSecondPGDist(G + 1) = dr2.Tables("Data").Rows(G).Item(2)
                    Else : afterSecondPGDist(G + 1) = ValueSum
                    End If
                Next
            End If

            ' The second-service table is built only for non-heat second services; a heat second
            ' service is modelled later by the estrous-cycle loop instead.
            If TypeofSecService.Substring(0, 4) = "Heat" Then
            Else ' begin branch if TB- no heat before PG
                ValueSum = 0
                ProgDaysSum = 0
                For ebc = 1 To UBound(ReproProgDyn2)
                    ProgDaysSum += ReproProgDyn2(ebc)
                Next
                ' DaysOfProgramm is nibiDays minus the total length of the second schedule, and it
                ' sets the length of each second-service round below. Example: nibiDays 42 and
                ' steps summing 10 leave 32 days.
                DaysOfProgramm = nibiDays - ProgDaysSum
                ReDim SecAIDist(DaysOfProgramm)
                ' Shorter rounds cut the 32-row table, and the mean of the cut rows is added to
                ' each day from day 18 on. Example: DaysOfProgramm = 25 averages rows 25-31 (seven
                ' rows) and adds that mean to days 18-25. With 17 days or fewer, nothing is added.
                If DaysOfProgramm < 32 Then
                    For G = DaysOfProgramm To 31
                        ValueSum += dr2.Tables("Data").Rows(G).Item(5)
                        cnt1 += 1
                    Next
                    ValueSum = ValueSum / cnt1
                    For G = 0 To DaysOfProgramm - 1
                        If G >= 17 And G <= DaysOfProgramm Then
                            SecAIDist(G + 1) = dr2.Tables("Data").Rows(G).Item(5) + ValueSum
                        Else : SecAIDist(G + 1) = dr2.Tables("Data").Rows(G).Item(5)
                        End If
                    Next
                ElseIf DaysOfProgramm > 32 Then
                    ' Longer rounds take (DaysOfProgramm - 32) / 100 out of days 18-30 in thirteen
                    ' equal parts and give 0.01 to each extra day, so the total stays the same.
                    ' Example: 40 days removes 0.08 spread over 13 days and adds 0.01 to each of
                    ' days 33-40.
                    ReduceValue = DaysOfProgramm - 32
                    ReduceValue = ReduceValue / 13 / 100
                    For G = 0 To 31
                        If G >= 17 And G <= 29 Then
                            SecAIDist(G + 1) = dr2.Tables("Data").Rows(G).Item(5) - ReduceValue
                        Else : SecAIDist(G + 1) = dr2.Tables("Data").Rows(G).Item(5)
                        End If
                    Next
                    For G = 32 To DaysOfProgramm - 1
                        SecAIDist(G + 1) = 0.01
                    Next
                    For G = 1 To DaysOfProgramm
                        CheckSum += SecAIDist(G)
                    Next
                    ' The table is expected to sum to about 1. A total outside 0.999-1.2 only
                    ' shows a message, and the run goes on.
                    If CheckSum < 0.999 Or CheckSum > 1.2 Then
                        MsgBox("Something is wrong" & CheckSum)
                    End If
                Else
                    ' A round of exactly 32 days takes rows 0-31 as they are.
                    For G = 0 To DaysOfProgramm - 1
                        SecAIDist(G + 1) = (dr2.Tables("Data").Rows(G).Item(5))
                    Next
                End If
            End If 'branch end TB-NO HT before- till the cum value will be 1
        End If '         'branch end it needs processing

        ' Builds a seven-name week starting from the chosen day. The first entry is the combo text
        ' itself; the rest come from WeekdayName with Sunday as 1, wrapping past 7. Example: if
        ' Daypick gives 5, the queue holds the chosen text, then names 6 and 7, then names 1-4.
        WeekDay = Daypick(day)
        For k = WeekDay To 7 + (WeekDay - 1)
            If k = WeekDay Then
                que.Enqueue(day)
            ElseIf k <= 7 Then
                que.Enqueue(WeekdayName(k, False, FirstDayOfWeek.Sunday))
            Else
                que.Enqueue(WeekdayName(k - 7, False, FirstDayOfWeek.Sunday))
            End If
        Next
        Try
            ' The week is stamped every seven days from the first-injection day, so that day
            ' always carries the chosen weekday. CopyTo throws once fewer than seven slots remain,
            ' and the empty Catch just ends the stamping. Days before the first injection and
            ' after the last whole week get no name.
            For cz = RepProg.DIM1sInj To 749 Step 7
                que.CopyTo(ReproProgDe, cz)
            Next
        Catch ex As Exception
        End Try

        'resets the arrays
        Array.Clear(PregDyn, 0, PregDyn.Length)
        Array.Clear(PregCostC, 0, PregCostC.Length)
        ValueSum = 0
        cnt1 = 0
        da = Nothing : dr2.Clear()
        '-------------FIRST SERVICE -------------------------------
        If TypeofFstService.Substring(0, 4) = "Heat" Then
            HeatBreed(program)
            PregDyn(RepProg.VWP + 1, 3) = 1
            CntAfter2 = RepProg.VWP + 1
            EndCyclee = RepProg.VWP + HeatB.EstCycle

            For cc = CntAfter2 To EndCyclee
                ' Each day serves a fixed share of the starting herd, NumInEst percent spread over
                ' the cycle, not a share of what remains. Example: NumInEst 60 and EstCycle 21
                ' give about 0.0286 per day, and NumCREst 40 makes about 0.0114 of that pregnant.
                PregDyn(cc, 1) = HeatB.NumInEst / 100 / HeatB.EstCycle
                PregDyn(cc, 4) = PregDyn(cc, 1) * (HeatB.NumCREst / 100)
                PregDyn(cc, 2) = PregDyn(cc, 1) - PregDyn(cc, 4)
                ' The next day's column 3 is today's remaining share minus all of today's served
                ' share, pregnant or not. The non-pregnant part goes to NoPregSum and is returned
                ' at the next round.
                PregDyn(cc + 1, 3) = PregDyn(cc, 3) - (PregDyn(cc, 2) + PregDyn(cc, 4))
                NoPregSum += PregDyn(cc, 2)
            Next
        ElseIf (HDaysInpProgram = 0 Or noHeatBeforeTAI) And TypeofFstService.EndsWith("Pick") = False Then
            EnDay = 0
            PregDyn(RepProg.DIM1sInj + ReproProgDyn1(2) + 1, 3) = 1
            ' With HBBFTAI 0, the window runs from that start day to DIM1sInj + Sum1 and serves
            ' nothing, that end day is stored as the real VWP, and days 1 to VWP are marked fully
            ' remaining. Otherwise the window covers the third step, which matches FirstAIDist's
            ' length.
            If RepProg.HBBFTAI = 0 Then
                EndCyclee = RepProg.DIM1sInj + Sum1 : CntAfter2 = RepProg.DIM1sInj + ReproProgDyn1(2) + 1
                If program = 1 Then
                    RealVWP1 = EndCyclee
                Else : RealVWP2 = EndCyclee
                End If
                For cab = 1 To RepProg.VWP
                    PregDyn(cab, 3) = 1
                Next
            Else : EndCyclee = RepProg.DIM1sInj + ReproProgDyn1(2) + ReproProgDyn1(3)
                CntAfter2 = RepProg.DIM1sInj + ReproProgDyn1(2) + 1
            End If

            ' When VWP differs from INDVWP, this overrides any end day stored just above with VWP
            ' itself.
            If program = 1 And (RepProg.VWP <> INDVWP) Then
                RealVWP1 = RepProg.VWP  'holds the real vwp value before heat start
            ElseIf program = 2 And (RepProg.VWP <> INDVWP) Then
                RealVWP2 = RepProg.VWP
            End If
            For bty = CntAfter2 To EndCyclee
                EnDay = EnDay + 1
                If RepProg.HBBFTAI = 0 Then
                    PregDyn(bty, 1) = RepProg.HBBFTAI
                Else : PregDyn(bty, 1) = RepProg.HBBFTAI * FirstAIDist(EnDay)
                End If
                PregDyn(bty, 4) = PregDyn(bty, 1) * RepProg.CRHBBFTAI
                PregDyn(bty, 2) = PregDyn(bty, 1) - PregDyn(bty, 4)
                PregDyn(bty + 1, 3) = PregDyn(bty, 3) - (PregDyn(bty, 2) + PregDyn(bty, 4))
                NoPregSum += PregDyn(bty, 2)
            Next

            ' Holds the remaining share flat over the Int1 - 1 days after the window, so the next
            ' service starts from it. Example: Int1 = 5 moves EndCyclee 4 days on and copies
            ' column 3 forward, so those 4 days all hold the share left at the window's end.
            If RepProg.HBBFTAI <> 0 And Not noHeatBeforeTAI Then
                EndCyclee = EndCyclee + (Int1 - 1)
                For cab = EndCyclee - (Int1 - 3) To EndCyclee
                    PregDyn(cab, 3) = PregDyn(cab - 1, 3)
                Next
            End If

        ElseIf TypeofFstService.EndsWith("Pick") Then
            EnDay = 0
            PregDyn(RepProg.VWP + 1, 3) = 1
            ' With beforeT1 set to DIM1sInj - VWP, both branches leave EndCyclee at DIM1sInj.
            ' FirstAIDist entries already include HBBFPG, so they are used unscaled.
            If beforeT1 > 0 Then
                EndCyclee = RepProg.VWP + beforeT1
                For bty = RepProg.VWP + 1 To EndCyclee
                    EnDay = EnDay + 1
                    PregDyn(bty, 1) = FirstAIDist(EnDay)
                    PregDyn(bty, 4) = PregDyn(bty, 1) * RepProg.CRHBAFPG
                    PregDyn(bty, 2) = PregDyn(bty, 1) - PregDyn(bty, 4)
                    PregDyn(bty + 1, 3) = PregDyn(bty, 3) - (PregDyn(bty, 2) + PregDyn(bty, 4))
                    NoPregSum += PregDyn(bty, 2)
                Next
            Else : EndCyclee = RepProg.DIM1sInj
            End If

            ' If the first injection is on or after VWP, the first-PG window uses HBAFPG with
            ' afterFirstPGDist and the second-PG window uses HBASPG with afterSecondPGDist, each
            ' with its own conception rate. Int1 - 1 flat days follow, as in the table path.
            If RepProg.DIM1sInj >= RepProg.VWP Then
                EnDay = 0 'start estrus after
                For bty = EndCyclee + 1 To EndCyclee + ReproProgDyn1(2)
                    EnDay = EnDay + 1
                    PregDyn(bty, 1) = RepProg.HBAFPG * afterFirstPGDist(EnDay)
                    PregDyn(bty, 4) = PregDyn(bty, 1) * RepProg.CRHBAFPG
                    PregDyn(bty, 2) = PregDyn(bty, 1) - PregDyn(bty, 4)
                    PregDyn(bty + 1, 3) = PregDyn(bty, 3) - (PregDyn(bty, 2) + PregDyn(bty, 4))
                    NoPregSum += PregDyn(bty, 2)
                Next

                EnDay = 0 'start estrus after
                EndCyclee = EndCyclee + ReproProgDyn1(2)
                For bty = EndCyclee + 1 To EndCyclee + ReproProgDyn1(3)
                    EnDay = EnDay + 1
                    PregDyn(bty, 1) = RepProg.HBASPG * afterSecondPGDist(EnDay)
                    PregDyn(bty, 4) = PregDyn(bty, 1) * RepProg.CRHBASPG
                    PregDyn(bty, 2) = PregDyn(bty, 1) - PregDyn(bty, 4)
                    PregDyn(bty + 1, 3) = PregDyn(bty, 3) - (PregDyn(bty, 2) + PregDyn(bty, 4))
                    NoPregSum += PregDyn(bty, 2)
                Next
                EndCyclee = EndCyclee + ReproProgDyn1(3)

                EndCyclee = EndCyclee + (Int1 - 1)
                For cab = EndCyclee - (Int1 - 3) To EndCyclee
                    PregDyn(cab, 3) = PregDyn(cab - 1, 3)
                Next
            Else
                ' With the first injection before VWP, the first-PG window is not served, but its
                ' length still moves EndCyclee on, so only the second-PG window and the flat days
                ' are filled.
                EnDay = 0
                EndCyclee = EndCyclee + ReproProgDyn1(2)
                For bty = EndCyclee + 1 To EndCyclee + ReproProgDyn1(3)
                    EnDay = EnDay + 1
                    PregDyn(bty, 1) = RepProg.HBASPG * afterSecondPGDist(EnDay)
                    PregDyn(bty, 4) = PregDyn(bty, 1) * RepProg.CRHBASPG
                    PregDyn(bty, 2) = PregDyn(bty, 1) - PregDyn(bty, 4)
                    PregDyn(bty + 1, 3) = PregDyn(bty, 3) - (PregDyn(bty, 2) + PregDyn(bty, 4))
                    NoPregSum += PregDyn(bty, 2)
                Next

                EndCyclee = EndCyclee + ReproProgDyn1(3) : EndCyclee = EndCyclee + (Int1 - 1)
                For cab = EndCyclee - (Int1 - 3) To EndCyclee
                    PregDyn(cab, 3) = PregDyn(cab - 1, 3)
                Next
            End If
        Else
            EnDay = 0
            PregDyn(RepProg.VWP + 1, 3) = 1
            EndCyclee = RepProg.VWP + beforeT1
            For bty = RepProg.VWP + 1 To EndCyclee
                EnDay = EnDay + 1
                PregDyn(bty, 1) = FirstAIDist(EnDay)
                PregDyn(bty, 4) = PregDyn(bty, 1) * RepProg.CRHBBFTAI
                PregDyn(bty, 2) = PregDyn(bty, 1) - PregDyn(bty, 4)
                PregDyn(bty + 1, 3) = PregDyn(bty, 3) - (PregDyn(bty, 2) + PregDyn(bty, 4))
                NoPregSum += PregDyn(bty, 2)
            Next
            EndCyclee = EndCyclee + (Int1 - 1)
            For cab = EndCyclee - (Int1 - 3) To EndCyclee
                PregDyn(cab, 3) = PregDyn(cab - 1, 3)
            Next
        End If
        firstInseminationDayC = False : CntSec = 0

        'event happen only if the second prog is Heat-PG-TB
        If TypeofSecService.Substring(0, 4) = "Heat" Then
            HeatBreed(program)
            CntAfter2 = EndCyclee
            EndCycle2 = EndCyclee + HeatB.EstCycle

            If TypeofFstService.Substring(0, 4) <> "Heat" Then
                ' After a TAI first service, conceptions on that end day are the remaining share
                ' times CRFSERTAI.
                PregDyn(CntAfter2, 4) = PregDyn(CntAfter2, 3) * RepProg.CRFSERTAI
            End If
            Do While PregDyn(CntAfter2, 3) > 0.01
                ' Each cycle restarts from what the last day left plus the non-pregnant share
                ' returned by the previous cycle, and NumInEst percent of that is served, evenly
                ' per day. Example: 0.5 restarting, NumInEst 60 and EstCycle 21 give 0.3 in all,
                ' about 0.0143 a day.
                PD1 = PregDyn(CntAfter2, 3) - (PregDyn(CntAfter2, 2) + PregDyn(CntAfter2, 4))
                PregDyn(CntAfter2 + 1, 3) = PD1 + NoPregSum
                Preg = PregDyn(CntAfter2 + 1, 3) * (HeatB.NumInEst / 100)
                NoPregSum = 0 : EnDay = 0
                For cll = CntAfter2 + 1 To EndCycle2
                    EnDay = EnDay + 1
                    PregDyn(cll, 1) = Preg / HeatB.EstCycle
                    PregDyn(cll, 4) = PregDyn(cll, 1) * (HeatB.NumCREst / 100)
                    PregDyn(cll, 2) = PregDyn(cll, 1) - PregDyn(cll, 4)
                    PregDyn(cll + 1, 3) = PregDyn(cll, 3) - (PregDyn(cll, 2) + PregDyn(cll, 4))
                    NoPregSum += PregDyn(cll, 2)
                Next
                CntAfter2 = EndCycle2
                EndCycle2 = EndCycle2 + HeatB.EstCycle
            Loop
        Else
            'branch start TRUE if there is no HT before PG
            EndCycle2 = EndCyclee + DaysOfProgramm : CntAfter2 = EndCyclee
            ' Assigning the Single quotient to an Integer rounds it, so steps summing 10 give a
            ' 3-day lag and steps summing 5 give 2.
            CntAfter1 = ProgDaysSum / 3  'reducing factor: the day from which pregnancy is counted
            Do While PregDyn(CntAfter2 - CntAfter1, 3) > 0.01
                CntSec = CntSec + 1
                ' The first round prices TAI conceptions with CRFSERTAI and later rounds with
                ' CRSecSerTAI. Both read the lagged remaining share and add NoPregSum back for the
                ' next day.
                If AIday1 = 0 Then
                    If RepProg.HBBFTAI > 0 Then
                        firstInseminationDayC = True
                    End If
                    PregDyn(EndCyclee, 4) = PregDyn(EndCyclee - CntAfter1, 3) * RepProg.CRFSERTAI
                    PregDyn(EndCyclee + 1, 3) = PregDyn(EndCyclee - CntAfter1, 3) - PregDyn(EndCyclee, 4) + NoPregSum
                    Preg = PregDyn(EndCyclee + 1, 3) * RepProg.HBAFTAI
                    ' SumValueC spreads the returned non-pregnant share evenly over the round, and
                    ' ValueC is the fresh share after the TAI. Preg is the combined share used
                    ' when the flag below is False. Example: NoPregSum 0.1, HBAFTAI 0.5 and 25
                    ' days add 0.002 a day.
                    SumValueC = NoPregSum * RepProg.HBAFTAI / DaysOfProgramm
                    ValueC = (PregDyn(EndCyclee - CntAfter1, 3) - PregDyn(EndCyclee, 4)) * RepProg.HBAFTAI
                Else
                    If RepProg.HBAFTAI > 0 Then
                        firstInseminationDayC = True
                    End If
                    PregDyn(CntAfter2, 4) = PregDyn(CntAfter2 - CntAfter1, 3) * RepProg.CRSecSerTAI
                    PregDyn(CntAfter2 + 1, 3) = PregDyn(CntAfter2 - CntAfter1, 3) - PregDyn(CntAfter2, 4) + NoPregSum
                    Preg = PregDyn(CntAfter2 + 1, 3) * RepProg.HBAFTAI
                    SumValueC = NoPregSum * RepProg.HBAFTAI / DaysOfProgramm
                    ValueC = (PregDyn(CntAfter2 - CntAfter1, 3) - PregDyn(CntAfter2, 4)) * RepProg.HBAFTAI
                End If
                NoPregSum = 0 : EnDay = 0
                For cll = CntAfter2 + 1 To EndCycle2
                    EnDay = EnDay + 1
                    ' firstInseminationDayC is never set back to False inside the loop, so once
                    ' True, later rounds keep the split formula.
                    If firstInseminationDayC = True Then
                        PregDyn(cll, 1) = ValueC * SecAIDist(EnDay) + SumValueC
                    Else : PregDyn(cll, 1) = Preg * SecAIDist(EnDay)
                    End If
                    PregDyn(cll, 4) = PregDyn(cll, 1) * RepProg.CRHBAFTAI
                    PregDyn(cll, 2) = PregDyn(cll, 1) - PregDyn(cll, 4)
                    PregDyn(cll + 1, 3) = PregDyn(cll, 3) - (PregDyn(cll, 2) + PregDyn(cll, 4))
                    NoPregSum += PregDyn(cll, 2)
                Next
                AIday1 += 1
                ' After the round, the For loop has left cll at EndCycle2 + 1, so the next round
                ' starts Int2 - 1 days later and the remaining share is copied across the gap.
                ' Example: a round ending on day 100 with Int2 = 4 gives CntAfter2 103, copies
                ' column 3 through day 104, and the next round serves from day 104.
                CntAfter2 = cll - 1 + Int2 - 1
                EndCycle2 = CntAfter2 + DaysOfProgramm
                For cab = CntAfter2 - (Int2 - 2) To CntAfter2
                    PregDyn(cab + 1, 3) = PregDyn(cab, 3)
                Next
            Loop
        End If

        '-----------------USER DEFINED REPRODUCTIVE PROGRAM DINAMIC FOR PREGNENT--------------------
        '--------------------FOREACH DAY OF THE PROGRAM------------------------------------

        CountSchecH = 1
        firstHead = 0
        walkEnded = False

        ' Walks the program calendar for non-heat first services. It adds each schedule step to
        ' dayCount and writes that step's hormone text into HneedDay on the day reached, until
        ' EndCycle2 is reached or the walk ends.
        If TypeofFstService.Substring(0, 4) <> "Heat" Then
            Do While dayCount < EndCycle2 And Not walkEnded
                If CountSchecH = 1 And Not fistAfterProgrammeBreed Then
                    ' The first step is counted from the first injection. Once the walk has moved
                    ' to the second schedule, its first step is nibiDays - (Int2 - 1) and later
                    ' steps come from ReproProgDyn2. Example: nibiDays 32 and Int2 4 put the first
                    ' second-schedule event 29 days after the previous event.
                    dayCount += ReproProgDyn1(CountSchecH) + RepProg.DIM1sInj
                ElseIf Not fistAfterProgrammeBreed Then
                    dayCount += ReproProgDyn1(CountSchecH)
                ElseIf fistAfterProgrammeBreed And CountSchecH = 1 Then
                    dayCount += nibiDays - (Int2 - 1)
                Else
                    dayCount += ReproProgDyn2(CountSchecH)
                End If 'branch end big part-small part

                ' The four branches reduce to: first-schedule hormones until the switch,
                ' second-schedule hormones after it.
                If CountSchecH = 1 And Not fistAfterProgrammeBreed Then
                    HneedDay(dayCount) = ReproProgHor1(CountSchecH)
                ElseIf Not fistAfterProgrammeBreed Then
                    HneedDay(dayCount) = ReproProgHor1(CountSchecH)
                ElseIf CountSchecH = 1 And fistAfterProgrammeBreed Then
                    HneedDay(dayCount) = ReproProgHor2(CountSchecH)
                ElseIf fistAfterProgrammeBreed Then
                    HneedDay(dayCount) = ReproProgHor2(CountSchecH)
                End If
                ' After steps 1 to CntP1 + 1 of the first schedule, the walk switches to the
                ' second schedule and then repeats it every CntP2 + 1 steps. Cosyn services switch
                ' through the firstHead branch, which skips the heat check, so they walk the
                ' second schedule once before a heat second service ends the walk; other services
                ' end at their first switch.
                If firstHead = 0 And TypeofFstService.Substring(0, 5) = "Cosyn" And CountSchecH = (CntP1 + 1) Then
                    fistAfterProgrammeBreed = True : firstHead += 1 : CountSchecH = 1
                ElseIf CountSchecH <= CntP1 And Not fistAfterProgrammeBreed Then
                    CountSchecH += 1
                ElseIf CountSchecH <= CntP2 And fistAfterProgrammeBreed Then
                    CountSchecH += 1
                Else
                    If TypeofSecService.Substring(0, 4) = "Heat" Then
                        walkEnded = True
                    End If
                    fistAfterProgrammeBreed = True : CountSchecH = 1
                End If

            Loop
            'this is for calculating the cost of the program aka hot much

            DifCosts(program)
            'calculation of the hormone for the specif day
            For cll = 1 To 7

                If program = 1 Then
                    ' DOP1 is an injection labour cost per weekday row 1-7: columns 0 and 1
                    ' multiplied by laborInj, divided by column 2 when positive.
                    DOP1(cll) = DataHDays(cll, 0).Value * DataHDays(cll, 1).Value * AllCosts.laborInj
                    ' DOPOv1 is a per-weekday check cost: column 3 times palpation plus ultrasound
                    ' cost, divided by column 4. Each non-zero weekday and each blood-test
                    ' addition raises countService.
                    DOPOv1(cll) = DataHDays(cll, 3).Value * AllCosts.PalpCost + (DataHDays(cll, 3).Value * AllCosts.UltraCost)
                    If DOP1(cll) > 0 Then
                        DOP1(cll) /= DataHDays(cll, 2).Value
                    End If
                    If DOPOv1(cll) > 0 Then
                        DOPOv1(cll) /= DataHDays(cll, 4).Value
                        countService += 1
                    End If
                    'for the cost of the blood test
                    If AllCosts.BloodCost > 0 And DataHDays(cll, 3).Value > 0 Then
                        DOPOv1(cll) += AllCosts.BloodCost : countService += 1
                    End If
                    PalpCostAcc += DOPOv1(cll)
                Else
                    DOP1(cll) = DataHdays2(cll, 0).Value * DataHdays2(cll, 1).Value * AllCosts.laborInj
                    DOPOv1(cll) = DataHdays2(cll, 3).Value * AllCosts.PalpCost + (DataHdays2(cll, 3).Value * AllCosts.UltraCost)

                    If DOP1(cll) > 0 Then
                        DOP1(cll) /= DataHdays2(cll, 2).Value
                    End If
                    If DOPOv1(cll) > 0 Then
                        DOPOv1(cll) /= DataHdays2(cll, 4).Value
                        countService += 1
                    End If
                    'for the cost of the blood test
                    If AllCosts.BloodCost > 0 And DataHdays2(cll, 3).Value > 0 Then
                        DOPOv1(cll) += AllCosts.BloodCost : countService += 1
                    End If
                    PalpCostAcc += DOPOv1(cll)
                End If
            Next
            ' PalpCostAcc becomes the mean over countService. Example: two weekdays costing 4 and
            ' 6 give 5; adding a blood cost of 1 to both gives 12 over 4 counts, which is 3.
            If PalpCostAcc > 0 Then
                PalpCostAcc /= countService
            End If

            ' With direct costs ticked, the first TAI day costs the remaining share times the
            ' first TAI cost, every nibiDays after it costs the second TAI cost, and other days
            ' cost the served share times the heat cost. Example: first TAI day 70 and nibiDays 32
            ' charge the second TAI cost on days 102, 134 and so on.
            If ChkDCost.Checked = True Then
                nextTAIDay = RepProg.DIM1stTAI + nibiDays
                For cll = RepProg.VWP To EndCycle2
                    If cll = RepProg.DIM1stTAI Then

                        PregCostC(cll) = PregDyn(cll, 3) * CostGest
                    ElseIf cll = nextTAIDay Then
                        PregCostC(cll) = PregDyn(cll, 3) * CostGest2
                        nextTAIDay += nibiDays
                    Else : PregCostC(cll) = PregDyn(cll, 1) * onlyHeat
                    End If
                Next
            Else
                ' Otherwise each day from the earlier of first injection and VWP is priced from
                ' its hormone text and the weekday labour cost.
                For cll = Math.Min(RepProg.DIM1sInj, RepProg.VWP) To EndCycle2
                    dayHormone = HneedDay(cll)
                    Try
                        ' Days without a name throw here, and the catch leaves dayName holding the
                        ' previous day's name.
                        dayName = ReproProgDe(cll).Substring(0, 3)
                    Catch ex As Exception
                    End Try
                    If dayHormone = "" Then
                    Else
                        ' Texts of four characters or fewer are one hormone. Longer ones are split
                        ' on + and only the first two parts are priced, so a pair text needs at
                        ' least one +. Value is added to here, which is why it is set back to 0
                        ' after each priced day.
                        If dayHormone.Length <= 4 Then
                            Value = Costt(dayHormone)
                        Else
                            hormonePair = dayHormone.Split("+")
                            For cab = 0 To hormonePair.GetUpperBound(0)
                                Hormone1 = hormonePair(0) : Hormone2 = hormonePair(1)
                            Next
                            Value += Costt(Hormone1)
                            Value += Costt(Hormone2)
                        End If
                        weekdayCost = DaycostF(dayName, DOP1)
                        ' Days up to the end of the second first-schedule step are charged in
                        ' full; later days are scaled by the share remaining that day.
                        If cll <= (RepProg.DIM1sInj + ReproProgDyn1(2)) Then
                            PregCostC(cll) = Value + weekdayCost
                        Else
                            PregCostC(cll) = (Value * PregDyn(cll, 3)) + (weekdayCost * PregDyn(cll, 3))
                        End If
                        Value = 0
                    End If
                    ' Days that priced to 0, including days with no hormone, fall back to AI cost
                    ' times the share served.
                    If PregCostC(cll) = 0 Then
                        PregCostC(cll) = AllCosts.AICost * PregDyn(cll, 1)
                    End If
                Next
            End If
            If TypeofSecService.Substring(0, 4) = "Heat" Then

            Else
                cll = RepProg.DIM1sInj + Sum1 + nibiDays  'location of day 21
                ' Chooses how PregTAICost is priced from where P sits in the second schedule. The
                ' three layouts are: a single first hormone with P in slot 1 or 2; a single first
                ' hormone with P in slot 3, which has two priced days; or a paired first hormone
                ' with P in slot 2. Any other layout shows a message and leaves.
                If ReproProgHor2(1).Length <= 4 Then
                    If ReproProgHor2(2) = "P" Or ReproProgHor2(1) = "P" Then
                        ' ExactDayV1 is the offset nibiDays - (Int2 - 1), and the weekday name is
                        ' read Sum2 days before the day-21 position.
                        ExactDayV1 = nibiDays - (Int2 - 1) : day = ReproProgDe(cll - Sum2).Substring(0, 3)
                        weekdayCost = DaycostF(day, DOP1) : Value = Costt(ReproProgHor2(1))

                        If program = 1 Then
                            ' Only this layout checks the YES text of ChkGestCost or ChkGestCost2;
                            ' when it is not YES, PregTAICost is 0.
                            If ChkGestCost.Text = "YES" Then
                                PregTAICost = weekdayCost + Value
                            Else
                                PregTAICost = 0
                            End If
                        ElseIf ChkGestCost2.Text = "YES" Then
                            PregTAICost = weekdayCost + Value
                        Else
                            PregTAICost = 0
                        End If
                        'after 1st TB calculate the probability of already suscribed pregn.
                        ' and these would not abort afterwards
                        PregCheckCost(program, RepProg.fstPdiag, PalpCostAcc, 0)
                        PregCheckCost(program, RepProg.secPdiag, PalpCostAcc, 1)
                        PregCheckCost(program, RepProg.thdPdaig, PalpCostAcc, 2)
                        ' Program 1 prints into DataRepDynC and program 2 into DataRepDynA. The
                        ' last two arguments are 0 when there is no second priced day.
                        If withPrint And program = 1 Then
                            printout(PregDyn, HneedDay, ReproProgDe, PregCostC, ExactDayV1, PregTAICost, ReproDynamic.DataRepDynC, 0, 0)
                            pregChekCostPrintOut(1)
                        ElseIf withPrint And program = 2 Then
                            printout(PregDyn, HneedDay, ReproProgDe, PregCostC, ExactDayV1, PregTAICost, ReproDynamic.DataRepDynA, 0, 0)
                            pregChekCostPrintOut(2)
                        End If
                    ElseIf ReproProgHor2(3) = "P" Then
                        ' Here the schedule has two priced days. m is the second day's offset, one
                        ' second-schedule step after ExactDayV1, and VTAISeconD is that day's
                        ' weekday plus hormone cost, kept apart from PregTAICost.
                        ExactDayV1 = nibiDays - (Int2 - 1) : m = ExactDayV1 + ReproProgDyn2(2)
                        secHormone1 = ReproProgHor2(1) : secHormone2 = ReproProgHor2(2)
                        day = ReproProgDe(cll - Sum2).Substring(0, 3)
                        DayII = ReproProgDe(cll - (Sum2 - ReproProgDyn2(2))).Substring(0, 3)
                        weekdayCost = DaycostF(day, DOP1) : SecDHsum = DaycostF(DayII, DOP1)
                        Value = Costt(secHormone1) : SecHsum = Costt(secHormone2)
                        PregTAICost = weekdayCost + Value : VTAISeconD = SecDHsum + SecHsum
                        PregCheckCost(program, RepProg.fstPdiag, PalpCostAcc, 0) : PregCheckCost(program, RepProg.secPdiag, PalpCostAcc, 1)
                        PregCheckCost(program, RepProg.thdPdaig, PalpCostAcc, 2)
                        If withPrint And program = 1 Then
                            printout(PregDyn, HneedDay, ReproProgDe, PregCostC, ExactDayV1, PregTAICost, ReproDynamic.DataRepDynC, m, VTAISeconD)
                            pregChekCostPrintOut(1)
                        ElseIf withPrint And program = 2 Then
                            printout(PregDyn, HneedDay, ReproProgDe, PregCostC, ExactDayV1, PregTAICost, ReproDynamic.DataRepDynA, m, VTAISeconD)
                            pregChekCostPrintOut(2)
                        End If
                    End If

                Else
                    ' A paired first hormone is split on + and both parts are priced with one
                    ' weekday cost.
                    If ReproProgHor2(2) = "P" Then
                        ExactDayV1 = nibiDays - (Int2 - 1)
                        secHormone1 = ReproProgHor2(1)
                        hormonePair = secHormone1.Split("+")
                        For cab = 0 To hormonePair.GetUpperBound(0)
                            secHormone1 = hormonePair(0) : secHormone2 = hormonePair(1)
                        Next
                        day = ReproProgDe(cll - Sum2).Substring(0, 3)
                        weekdayCost = DaycostF(day, DOP1) : Value = Costt(secHormone1) : Value += Costt(secHormone2)
                        PregTAICost = weekdayCost + Value
                        PregCheckCost(program, RepProg.fstPdiag, PalpCostAcc, 0) : PregCheckCost(program, RepProg.secPdiag, PalpCostAcc, 1)
                        PregCheckCost(program, RepProg.thdPdaig, PalpCostAcc, 2)
                        If withPrint And program = 1 Then
                            printout(PregDyn, HneedDay, ReproProgDe, PregCostC, ExactDayV1, PregTAICost, ReproDynamic.DataRepDynC, 0, 0)
                            pregChekCostPrintOut(1)
                        ElseIf withPrint And program = 2 Then
                            printout(PregDyn, HneedDay, ReproProgDe, PregCostC, ExactDayV1, PregTAICost, ReproDynamic.DataRepDynA, 0, 0)
                            pregChekCostPrintOut(2)
                        End If
                    Else : MsgBox("The repro program is not applicable!Contact developers...", MsgBoxStyle.OkCancel) : Exit Sub
                    End If

                End If
            End If
        Else : DifCosts(program)
            ' Heat first service: every day from VWP is priced as AI cost times the share served,
            ' then the check-cost average and reports follow as above.
            For cll = RepProg.VWP To EndCycle2
                PregCostC(cll) = AllCosts.AICost * PregDyn(cll, 1)
            Next
            'this is for calculating the cost of the program aka hot much
            For cll = 1 To 7
                If program = 1 Then
                    DOPOv1(cll) = DataHDays(cll, 3).Value * AllCosts.PalpCost + (DataHDays(cll, 3).Value * AllCosts.UltraCost)
                    If DOPOv1(cll) > 0 Then
                        DOPOv1(cll) /= DataHDays(cll, 4).Value
                        countService += 1
                    End If
                    'for the cost of the blood test
                    If AllCosts.BloodCost > 0 And DataHDays(cll, 3).Value > 0 Then
                        DOPOv1(cll) += AllCosts.BloodCost : countService += 1
                    End If
                    PalpCostAcc += DOPOv1(cll)
                Else
                    DOPOv1(cll) = DataHdays2(cll, 3).Value * AllCosts.PalpCost + (DataHdays2(cll, 3).Value * AllCosts.UltraCost)
                    If DOPOv1(cll) > 0 Then
                        DOPOv1(cll) /= DataHdays2(cll, 4).Value
                        countService += 1
                    End If
                    'for the cost of the blood test
                    If AllCosts.BloodCost > 0 And DataHdays2(cll, 3).Value > 0 Then
                        DOPOv1(cll) += AllCosts.BloodCost : countService += 1
                    End If
                    PalpCostAcc += DOPOv1(cll)
                End If
            Next
            If PalpCostAcc > 0 Then
                PalpCostAcc /= countService
            End If
            PregCheckCost(program, RepProg.fstPdiag, PalpCostAcc, 0) : PregCheckCost(program, RepProg.secPdiag, PalpCostAcc, 1)
            PregCheckCost(program, RepProg.thdPdaig, PalpCostAcc, 2)
            If withPrint And program = 1 Then
                printout(PregDyn, HneedDay, ReproProgDe, PregCostC, ExactDayV1, PregTAICost, ReproDynamic.DataRepDynC, 0, 0) : pregChekCostPrintOut(1)
            ElseIf withPrint And program = 2 Then
                printout(PregDyn, HneedDay, ReproProgDe, PregCostC, ExactDayV1, PregTAICost, ReproDynamic.DataRepDynA, 0, 0) : pregChekCostPrintOut(2)
            End If
        End If

        ' A TB first service followed by a heat second service reaches its check costs and
        ' printing only here, since the second-service pricing block above does nothing for heat.
        If TypeofSecService.Substring(0, 4) = "Heat" And TypeofFstService.Substring(0, 4) <> "Heat" Then
            DifCosts(program)
            ' The first service's block has already averaged the check cost, so the mean starts anew.
            PalpCostAcc = 0 : countService = 0
            ' Days after the last scheduled event are repriced as AI cost times the share served.
            For cll = dayCount + 1 To EndCycle2
                PregCostC(cll) = AllCosts.AICost * PregDyn(cll, 1)
            Next

            For cll = 1 To 7
                If program = 1 Then
                    DOPOv1(cll) = DataHDays(cll, 3).Value * AllCosts.PalpCost + (DataHDays(cll, 3).Value * AllCosts.UltraCost)
                    If DOPOv1(cll) > 0 Then
                        DOPOv1(cll) /= DataHDays(cll, 4).Value
                        countService += 1
                    End If
                    'for the cost of the blood test
                    If AllCosts.BloodCost > 0 And DataHDays(cll, 3).Value > 0 Then
                        DOPOv1(cll) += AllCosts.BloodCost : countService += 1
                    End If
                    PalpCostAcc += DOPOv1(cll)
                Else
                    DOPOv1(cll) = DataHdays2(cll, 3).Value * AllCosts.PalpCost + (DataHdays2(cll, 3).Value * AllCosts.UltraCost)
                    If DOPOv1(cll) > 0 Then
                        DOPOv1(cll) /= DataHdays2(cll, 4).Value
                        countService += 1
                    End If
                    'for the cost of the blood test
                    If AllCosts.BloodCost > 0 And DataHdays2(cll, 3).Value > 0 Then
                        DOPOv1(cll) += AllCosts.BloodCost : countService += 1
                    End If
                    PalpCostAcc += DOPOv1(cll)
                End If
            Next

            If PalpCostAcc > 0 Then
                PalpCostAcc /= countService
            End If
            PregCheckCost(program, RepProg.fstPdiag, PalpCostAcc, 0) : PregCheckCost(program, RepProg.secPdiag, PalpCostAcc, 1)
            PregCheckCost(program, RepProg.thdPdaig, PalpCostAcc, 2)
            If withPrint And program = 1 Then
                printout(PregDyn, HneedDay, ReproProgDe, PregCostC, ExactDayV1, PregTAICost, ReproDynamic.DataRepDynC, 0, 0)
                pregChekCostPrintOut(1)


            ElseIf withPrint And program = 2 Then
                printout(PregDyn, HneedDay, ReproProgDe, PregCostC, ExactDayV1, PregTAICost, ReproDynamic.DataRepDynA, 0, 0)
                pregChekCostPrintOut(2)

            End If

        End If

        If program = 1 Then
            ' ReDim without Preserve starts the curve at 0 on day 0. m and VTAISeconD stay 0
            ' unless the two-day layout set them.
            ReDim SurvivalCurve1(0 To RepProg.cutoffD)
            oneToMultiArray(PregCostC, program)
            resBefChk1(0, 0) = ExactDayV1 : resBefChk1(0, 1) = PregTAICost
            resBefChk1(1, 0) = m : resBefChk1(1, 1) = VTAISeconD
            PregFact1 = PregFactor(100.0R, repProb1, RepProg.VWP)
            For j = 1 To RepProg.cutoffD
                ' Each curve point is the running sum of repProb1 row 1 in percent. Example: 0.02
                ' and 0.03 on days 1 and 2 give 2 and 5.
                SurvivalCurve1(j) = SurvivalCurve1(j - 1) + repProb1(1, j) * 100.0R
            Next
        Else
            ReDim SurvivalCurve2(0 To RepProg.cutoffD)
            oneToMultiArray(PregCostC, program)
            resBefChk2(0, 0) = ExactDayV1 : resBefChk2(0, 1) = PregTAICost
            resBefChk2(1, 0) = m : resBefChk2(1, 1) = VTAISeconD
            PregFact2 = PregFactor(100.0R, repProb2, RepProg.VWP)

            For j = 1 To RepProg.cutoffD
                SurvivalCurve2(j) = SurvivalCurve2(j - 1) + repProb2(1, j) * 100.0R
            Next
        End If
        If program = 2 Then
            ' Survival is called only on a program-2 run and reads SurvivalCurve1 as the last
            ' program-1 run left it. Program 1 must therefore be computed first for the comparison
            ' to reflect current inputs.
            Survival(SurvivalCurve1, SurvivalCurve2, DIMCut.Value, DIMCut2.Value)
        End If
        For cll = 1 To 750
            pregSum += PregDyn(cll, 4)
        Next

    End Sub

End Class
