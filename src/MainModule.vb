' Holds the shared inputs and the per-day milk, feed, weight and pregnancy-pool equations of a
' dairy cow model. MilkRev and NetRev take one day's MilkBot yield and store it in TotalMilk. The
' three dry matter intake equations then read TotalMilk and LiveWeight to price feed. Weights and
' milk are in pounds and are divided by 2.2 inside the kilogram-based equations. PregFactor and
' PregFactorH step an available pool down day by day from pregnancy probabilities. INP,
' MilkBotArr, MilkCurve and DMIEQ must be set before any of these run.
Imports System.Data.Oledb
Imports System
Imports System.Security.Cryptography
Imports System.IO
Imports System.IO.Path
Module MainModule

    ''' <summary>
    ''' DryFeed replaces FeedPrice once pregnancy passes day 222. BW is a body weight in pounds that
    ''' LiveWeight divides by 2.2.
    ''' </summary>
    Public Structure Inputt
        Public Pheifer As Long              'Current Period (FPI, LPI, ESP)

        Public salvageVal As Single
        Public MilkPrice As Single
        'they are cow Values
        Public Male As Single
        Public Female As Single
        Public calf As Single
        Public StillBirth As Single
        ' Optimization
        Public DryFeed As Single
        Public FatP As Single
        Public FeedPrice As Single
        Public BW As Single
        Public cullFact As Single


    End Structure
    Public INP As Inputt
    Public TAI As Boolean
    Public starpath As String
    Public DaysIM As Single
    Public FIN As Long                  'Ptr to active file
    Public DataFile As String           'Name of Input File

    'Milk
    Public Tmilk1, Tmilk2, Tmilk3 As Single
    Public TmilkChk As Boolean

    ''' <summary>
    ''' Day of the latest MilkBot call; it keeps a repeated day from adding to Tmilk1 to Tmilk3
    ''' twice.
    ''' </summary>
    Public lastMilkBotDay As Integer
    Public PregProg(9, 750) As Double
    Public Admin As Boolean = False
    Public MainAdmin As Boolean = False
    Public Multi(9, 750) As Double
    Public MultiH(1000) As Double
    Public wrongPreg(9, 750) As Double
    Public Availabale(9, 750) As Double
    Public AvailabaleH(1000) As Double
    ''' <summary>
    ''' Yield left by the latest MilkRev or NetRev call; the intake equations read it instead of
    ''' taking milk as an argument.
    ''' </summary>
    Public TotalMilk As Double
    Public cn As OleDbConnection = New OleDbConnection()
    Public CULLA(9, 750) As Double
    Public CullP(9, 282) As Double
    Public LeaveP(9, 282) As Double
    ''' <summary>
    ''' Rows 0, 1 and 2 serve first, second and later lactations in DailyMilk; the columns are
    ''' scale, exponent and decay rate.
    ''' </summary>
    Public MilkCurve(2, 2) As Double
    Public isPrintable As Boolean
    ''' <summary>
    ''' Columns 1 to 3 serve first, second and third-plus lactations in MilkBot. Row 0 scales, row 1
    ''' divides the ramp term, row 2 offsets its day and row 3 is the decay rate.
    ''' </summary>
    Public MilkBotArr(3, 3) As Double
    Public Ration(11) As Double
    ''' <summary>
    ''' "NRC" or "Galigan" pick those equations; any other value picks the empirical one.
    ''' </summary>
    Public DMIEQ As String
    Public Const CullBase As Single = 0.35
    Public linkAddress As String = My.Settings.UpdateAddress
    Public Const abortBase As Single = 0.244

    ''' <summary>
    ''' Divides by 30, and the first matching range wins, so 30 days gives 1.0 and month 1, while 31
    ''' gives 1.03 and month 2. With type set, over 241 caps at 9 and 0 gives 0. Above 753 days or
    ''' below 0, no case matches and the result is 0.
    ''' </summary>
    Function daystoM(ByVal Days As Integer, Optional ByVal type As Boolean = False) As Integer
        Dim Month As Integer = 0
        If type = True And Days > 241 Then
            Month = 9
        ElseIf type = True And Days = 0 Then
            Month = 0
        Else
            Dim MonthMor As Double
            MonthMor = Days / 30
            Select Case MonthMor
                Case 0 To 1
                    Month = 1
                Case 1 To 2
                    Month = 2
                Case 2 To 3
                    Month = 3
                Case 3 To 4
                    Month = 4
                Case 4 To 5
                    Month = 5
                Case 5 To 6
                    Month = 6
                Case 6 To 7
                    Month = 7
                Case 7 To 8
                    Month = 8
                Case 8 To 9
                    Month = 9
                Case 9 To 10
                    Month = 10
                Case 10 To 11
                    Month = 11
                Case 11 To 12
                    Month = 12
                Case 12 To 13
                    Month = 13
                Case 13 To 14
                    Month = 14
                Case 14 To 15
                    Month = 15
                Case 15 To 16
                    Month = 16
                Case 16 To 17
                    Month = 17
                Case 17 To 18
                    Month = 18
                Case 18 To 19
                    Month = 19
                Case 19 To 20
                    Month = 20
                Case 20 To 21
                    Month = 21
                Case 21 To 22
                    Month = 22
                Case 22 To 23
                    Month = 23
                Case 23 To 25.1
                    Month = 24
            End Select
        End If
        Return Month
    End Function
#Region "Can not delete sub"
    ''' <summary>
    ''' Opens and closes starpath\datafile.xls through Jet as an Excel 8.0 workbook. Any failure
    ''' becomes a message box, not an exception.
    ''' </summary>
    Public Sub openn(Optional ByVal datafile As String = "")
        Try
            cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & starpath & Path.DirectorySeparatorChar & datafile & ".xls" & ";Extended Properties=Excel 8.0;"

            cn.Open()
            cn.Close()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
#End Region
#Region "comput of calc"
#Region "Feed Cost"
    ''' <summary>
    ''' Intake in pounds times a price per pound. It reads TotalMilk but never sets it, so MilkRev
    ''' or NetRev must run for the same day first.
    ''' </summary>
    Public Function FeedCost(ByVal lactation As Byte, ByVal DaysIM As Integer, ByVal preg As Integer, Optional open As Boolean = False) As Single
        Dim feedIntake As Single
        If DMIEQ = "NRC" Then
            feedIntake = DMINRC(lactation, DaysIM, preg)
        ElseIf DMIEQ = "Galigan" Then
            feedIntake = DMIGal(lactation, DaysIM, preg)
        Else ' Empi
            feedIntake = DMIEmpi(lactation, DaysIM, preg)
        End If
        Dim temp As Single
        If preg > 222 Then
            temp = feedIntake * INP.DryFeed
        Else
            temp = feedIntake * INP.FeedPrice
        End If
        Return temp
    End Function
#End Region
#Region "Milk Rev"
    ''' <summary>
    ''' With open set, pregnancy day 1 is below the 121-day penalty threshold, so yield is unscaled.
    ''' </summary>
    Public Function MilkRev(ByVal lactation As Byte, ByVal DaysIM As Integer, ByVal preg As Integer, Optional open As Boolean = False) As Single
        TotalMilk = 0
        If open Then
            TotalMilk = MilkBot(lactation, DaysIM, 1)
        Else
            TotalMilk = MilkBot(lactation, DaysIM, preg)
        End If

        Return TotalMilk * INP.MilkPrice
    End Function
#End Region
#Region "Net Rev"
    ''' <summary>
    ''' Repeats FeedCost inline, so a change to either must be made in both. Feed uses preg even
    ''' when open is set.
    ''' </summary>
    Public Function NetRev(ByVal lactation As Byte, ByVal DaysIM As Integer, ByVal preg As Integer, Optional open As Boolean = False) As Single
        TotalMilk = 0
        If open Then
            TotalMilk = MilkBot(lactation, DaysIM, 1)
        Else
            TotalMilk = MilkBot(lactation, DaysIM, preg)
        End If
        Dim temp As Double
        temp = TotalMilk * INP.MilkPrice
        Dim feedCost As Single

        Dim feedIntake As Single

        If DMIEQ = "NRC" Then
            feedIntake = DMINRC(lactation, DaysIM, preg)
        ElseIf DMIEQ = "Galigan" Then
            feedIntake = DMIGal(lactation, DaysIM, preg)
        Else ' Empi
            feedIntake = DMIEmpi(lactation, DaysIM, preg)
        End If
        If preg > 222 Then
            feedCost = feedIntake * INP.DryFeed
        Else
            feedCost = feedIntake * INP.FeedPrice
        End If

        Return temp - feedCost
    End Function
#End Region
#End Region
#Region "equation of feeding"
    ''' <summary>
    ''' Example: weight 1400, milk 70, FatP 0.037 gives 28 + 0.3 × (28 + 38.85) ≈ 48.1, or about
    ''' 40.9 before day 40. A lactation below 1 matches no case and gives 0.
    ''' </summary>
    Private Function DMIEmpi(ByVal Lact As Integer, ByVal daysim As Integer, ByVal PregSt As Integer) As Single
        Dim feedintakeBase As Single = 0
        Dim weight As Single = CType(LiveWeight(Lact, daysim, PregSt), Single)
        Select Case Lact
            Case 1
                feedintakeBase = weight * 0.02 + 0.3 * (0.4 * TotalMilk + INP.FatP * TotalMilk * 15)

            Case 2
                feedintakeBase = weight * 0.02 + 0.3 * (0.4 * TotalMilk + INP.FatP * TotalMilk * 15)

            Case Is >= 3
                feedintakeBase = weight * 0.02 + 0.3 * (0.4 * TotalMilk + INP.FatP * TotalMilk * 15)

        End Select
        If daysim < 40 Then
            Return feedintakeBase * 0.85
        End If
        Return feedintakeBase
    End Function
    ''' <summary>
    ''' Weight and milk become kilograms, and intake is 0.372 × corrected milk plus 0.0968 ×
    ''' weight^0.75. That sum is scaled by 1 − e^(−0.192 × (days/7 + 3.67)): about 0.51 at day 0 and
    ''' 0.93 at day 70.
    ''' </summary>
    Private Function DMINRC(ByVal Lact As Integer, ByVal daysim As Integer, ByVal PregSt As Integer) As Single
        Dim feedintakeBase As Single = 0
        Dim weight As Single = LiveWeight(Lact, daysim, PregSt) / 2.2
        Dim tempMilk As Single = 0.4 * (TotalMilk / 2.2) + INP.FatP * (TotalMilk / 2.2) * 15
        Select Case Lact
            Case 1
                feedintakeBase = (0.372 * tempMilk + 0.0968 * weight ^ 0.75) * (1 - (Math.E ^ (-0.192 * ((daysim / 7) + 3.67))))

            Case 2
                feedintakeBase = (0.372 * tempMilk + 0.0968 * weight ^ 0.75) * (1 - (Math.E ^ (-0.192 * ((daysim / 7) + 3.67))))
            Case Is >= 3
                feedintakeBase = (0.372 * tempMilk + 0.0968 * weight ^ 0.75) * (1 - (Math.E ^ (-0.192 * ((daysim / 7) + 3.67))))

        End Select
        Return feedintakeBase * 2.2
    End Function
    ''' <summary>
    ''' Example: 600 kg and 30 kg of milk gives 1.1 + 9 + 6.555 + 2.304 ≈ 18.96 kg, about 41.7 lb.
    ''' Past day 222 of pregnancy, only body weight counts.
    ''' </summary>
    Private Function DMIGal(ByVal Lact As Integer, ByVal daysim As Integer, ByVal PregSt As Integer) As Single
        Dim feedintakeBase As Single = 0
        Dim weight As Single = LiveWeight(Lact, daysim, PregSt) / 2.2

        If PregSt > 222 Then
            'DM Intake (kg/d) = 1.92 + 0.012 X maternal BW (kg)  
            feedintakeBase = 1.92 + 0.012 * weight
        Else
            Select Case Lact
                Case 1
                    feedintakeBase = 1.1 + 0.015 * weight + 0.2185 * (TotalMilk / 2.2) + 0.000128 * weight * (TotalMilk / 2.2)
                Case 2
                    feedintakeBase = 1.1 + 0.015 * weight + 0.2185 * (TotalMilk / 2.2) + 0.000128 * weight * (TotalMilk / 2.2)

                Case Is >= 3
                    feedintakeBase = 1.1 + 0.015 * weight + 0.2185 * (TotalMilk / 2.2) + 0.000128 * weight * (TotalMilk / 2.2)
            End Select
        End If
        Return feedintakeBase * 2.2
    End Function
#End Region
#Region "Milk Production"
    ''' <summary>
    ''' Computes a × e^(−d·t) × (1 − e^((c − t)/b) / 2); when t equals the row-2 offset, the bracket
    ''' is 0.5. From day 121 of pregnancy, yield is scaled by 0.95, 0.9 or 0.85 up to day 222. Past
    ''' 222, no case matches and w keeps its default 0, so yield is 0. Lactations of 3 and up share
    ''' column 3, but only exactly 3 adds to Tmilk3.
    ''' </summary>
    Public Function MilkBot(ByVal Lact As Byte, ByVal daysim As Integer, Optional ByVal Pregst As Integer = 1) As Single
        Dim x As Single = 0
        Dim w As Single
        If Pregst >= 121 Then
            Select Case Pregst
                Case 120 To 150
                    w = 0.95
                Case 151 To 180
                    w = 0.9
                Case 181 To 222
                    w = 0.85
            End Select
        Else
            w = 1
        End If
        Select Case Lact
            Case 1
                x = MilkBotArr(0, 1) * (Math.Exp(1) ^ ((-MilkBotArr(3, 1)) * daysim)) * (1 - ((Math.Exp(1) ^ ((MilkBotArr(2, 1) - daysim) / MilkBotArr(1, 1))) / 2)) * w
                ' lastMilkBotDay holds the day of the previous call, so Tmilk1 to Tmilk3 grow only
                ' once per day even when the same day is asked for again; anything else that sets
                ' lastMilkBotDay changes this.
                If Not lastMilkBotDay = daysim Then
                    Tmilk1 = Tmilk1 + x
                End If

            Case 2
                x = MilkBotArr(0, 2) * (Math.Exp(1) ^ ((-MilkBotArr(3, 2)) * daysim)) * (1 - ((Math.Exp(1) ^ ((MilkBotArr(2, 2) - daysim) / MilkBotArr(1, 2))) / 2)) * w
                If Not lastMilkBotDay = daysim Then
                    Tmilk2 = Tmilk2 + x
                End If
            Case Is >= 3
                x = MilkBotArr(0, 3) * (Math.Exp(1) ^ ((-MilkBotArr(3, 3)) * daysim)) * (1 - ((Math.Exp(1) ^ ((MilkBotArr(2, 3) - daysim) / MilkBotArr(1, 3))) / 2)) * w
                If Lact = 3 And Not lastMilkBotDay = daysim Then
                    Tmilk3 = Tmilk3 + x
                End If
        End Select
        ' Set for every lactation, so a lactation 2 call right after a lactation 1 call for the
        ' same day adds nothing to Tmilk2.
        lastMilkBotDay = daysim
        w = 1
        Return x
    End Function
#End Region
#Region "Daily Milk"
    ''' <summary>
    ''' Computes a × t^b × e^(−c·t) with the same pregnancy scaling as MilkBot. It leaves the Tmilk
    ''' totals and lastMilkBotDay alone.
    ''' </summary>
    Public Function DailyMilk(ByVal LL As Byte, ByVal DIMilk As Integer, Optional ByVal Pregst As Integer = 1) As Single

        Dim milk As Single = 0
        Dim w As Single

        'Milk Prod Penelty in Pregnancy
        If Pregst >= 121 Then
            Select Case Pregst
                Case 120 To 150
                    w = 0.95
                Case 151 To 180
                    w = 0.9
                Case 181 To 222
                    w = 0.85
            End Select
        Else
            w = 1
        End If

        Select Case LL
            'Milk
            Case 1
                milk = MilkCurve(0, 0) * (DIMilk ^ MilkCurve(0, 1)) * Math.Exp(-MilkCurve(0, 2) * DIMilk) * w
            Case 2
                milk = MilkCurve(1, 0) * (DIMilk ^ MilkCurve(1, 1)) * Math.Exp(-MilkCurve(1, 2) * DIMilk) * w
            Case Is >= 3
                milk = MilkCurve(2, 0) * (DIMilk ^ MilkCurve(2, 1)) * Math.Exp(-MilkCurve(2, 2) * DIMilk) * w
        End Select
        w = 1
        Return milk
    End Function
#End Region
#Region "Live Weight"
    ''' <summary>
    ''' Adds three kilogram terms, then converts to pounds. The first is growth from 42 kg at age 0
    ''' toward INP.BW/2.2. The second is a lactation loss that bottoms at B on day Peak (−25 kg on
    ''' day 60 in first lactation, −50 kg on day 80 later). The third is a pregnancy gain after day
    ''' 50. The result is an Object.
    ''' </summary>
    Public Function LiveWeight(ByVal age As Integer, ByVal dimilk As Integer, ByVal tp As Single, Optional ByVal salv As Boolean = False) As Object
        Dim mwt As Single = INP.BW / 2.2
        Dim DayAge As Long
        Dim A As Single
        Dim B As Single
        Dim Peak As Single
        Dim W0 As Single
        Dim rft_etc As Single
        If age = 1 Then
            DayAge = 720 + dimilk
            W0 = 42
            A = 0.004
            B = -25
            Peak = 60
            rft_etc = 0.0187
        Else
            ' Example: lactation 3 at 100 days in milk gives 720 + 730 + 100 = 1550 days.
            DayAge = 720 + (age - 1) * 365 + dimilk
            W0 = 42
            A = 0.004
            B = -50
            Peak = 80
            rft_etc = 0.0187
        End If
        Dim DAY As Single = DayAge
        Dim NFWT As Single = dimilk
        ' Example: 150 days pregnant adds (0.0187 × 100)³ ≈ 6.5 kg.
        Dim TP_P = tp - 50
        If TP_P > 0 Then TP_P = TP_P Else TP_P = 0
        Dim msr
        If salv = False Then
            msr = (mwt * (1 - (1 - (W0 / mwt) ^ (1 / 3)) * Math.Exp(-A * DAY)) ^ 3 + B * NFWT / Peak * Math.Exp(1 - NFWT / Peak) + rft_etc ^ 3 * TP_P ^ 3) * 2.2
        Else
            msr = (mwt * (1 - (1 - (W0 / mwt) ^ (1 / 3)) * Math.Exp(-A * DAY)) ^ 3 + B * NFWT / Peak * Math.Exp(1 - NFWT / Peak)) * 2.2
        End If

        Return msr
    End Function
#End Region
#Region "Last Pregnancy"
#Region "More Variable"
    ''' <summary>
    ''' For rows 1 to 9, Availabale holds start until day vwp − 11. After that, each day with
    ''' nonzero pregpro removes 100 × pregpro from the previous pool. Example: pool 100 with pregpro
    ''' 0.02 gives wrongPreg 2, factor 1 and pool 98; a second such day gives factor ≈ 1.02 and pool
    ''' 96. The factor file is emptied even when isPrintable is off.
    ''' </summary>
    Function PregFactor(ByVal start As Double, ByVal pregpro As Double(,), ByVal vwp As Integer) As Array
        Dim factors(9, 750) As Double
        Dim multi_temp(9, 750) As Double
        Dim fileName As String
        fileName = starpath & Path.DirectorySeparatorChar & "factor" & DataFile & ".txt"
        Dim fsw As StreamWriter = File.CreateText(fileName)
        TAI = False
        For lk = 1 To 9
            Availabale(lk, 1) = start
            For j As Integer = 1 To 750
                If j < vwp - 10 Then
                    Availabale(lk, j) = start
                Else
                    If Not pregpro(lk, j) = 0 Then
                        wrongPreg(lk, j) = pregpro(lk, j) * Availabale(lk, j - 1)
                        factors(lk, j) = pregpro(lk, j) / (wrongPreg(lk, j) / 100)
                        multi_temp(lk, j) = factors(lk, j) * wrongPreg(lk, j)
                        Availabale(lk, j) = Availabale(lk, j - 1) - multi_temp(lk, j)
                        factors(lk, j) = multi_temp(lk, j) / wrongPreg(lk, j)
                        If isPrintable = True Then fsw.WriteLine(lk & "," & j & "," & factors(lk, j) & "," & multi_temp(lk, j))
                    Else
                        Availabale(lk, j) = Availabale(lk, j - 1)
                    End If
                End If
            Next
        Next
        fsw.Close()
        Return factors
    End Function
#End Region
#Region "Only Hist"
    ''' <summary>
    ''' The pool holds start through day 399. Each nonzero day then removes pregpro × the previous
    ''' pool, and pregpro must reach index 1000. Example: pool 100 with pregpro 0.05 gives wpp 5,
    ''' MultiH 0.05/500 × 100 × 100 = 1 and pool 95. The factorH file is emptied, but nothing is
    ''' written to it.
    ''' </summary>
    Public Sub PregFactorH(ByVal start As Double, ByVal pregpro As Double())
        Dim fileName As String
        fileName = starpath & Path.DirectorySeparatorChar & "factorH" & DataFile & ".txt"
        Dim fsw As StreamWriter = File.CreateText(fileName)
        TAI = False
        Dim multi_H(1000) As Double
        Dim wpp(1000) As Double

        Dim condition As Integer = 399
        Dim lastDay As Long = 1000
        Dim j As Long
        AvailabaleH(1) = start
        For j = 1 To lastDay
            If j <= condition Then
                AvailabaleH(j) = start
            Else
                If Not pregpro(j) = 0 Then
                    wpp(j) = pregpro(j) * AvailabaleH(j - 1)
                    multi_H(j) = pregpro(j) / (wpp(j) * 100)
                    MultiH(j) = multi_H(j) * AvailabaleH(j - 1) * 100
                    AvailabaleH(j) = AvailabaleH(j - 1) - wpp(j)
                Else
                    AvailabaleH(j) = AvailabaleH(j - 1)
                End If
            End If
        Next
        fsw.Close()
    End Sub
#End Region
#End Region
#Region "Round"
    ''' <summary>
    ''' Factor 100 rounds to hundredths. Traced through the code: 2.5 gives 2, 3.5 gives 4, −2.5
    ''' gives −2 and −2.6 gives −3.
    ''' </summary>
    Public Function BRound(ByVal X As Double, Optional ByVal Factor As Double = 1) As Double
        ' Method to round like in school.
        ' Negative numbers are rounded away from zero.

        Dim dblTemp As Double
        Dim dblY As Double
        dblTemp = X * Factor
        dblY = Fix(dblTemp + 0.5 * Math.Sign(X))
        ' Fix bankers' rounding to standard rounding.
        If dblTemp - Int(dblTemp) = 0.5 Then
            If dblY / 2 <> Int(dblY / 2) Then
                dblY = dblY - Math.Sign(X)
            End If
        End If
        BRound = dblY / Factor

    End Function
#End Region

End Module
