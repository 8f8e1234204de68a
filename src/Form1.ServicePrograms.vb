' Keeps the two side-by-side reproductive programs (program 1 and program 2) in step between the
' form's controls and shared arrays. The combo-box handlers read the text prefix of the chosen
' first and second service and enable, disable or reset the related panels, numeric boxes and
' cherry-pick controls. firstServiceLoad and secondServiceLoad read one worksheet through OleDb
' into per-program hormone and day arrays and derive a count, an interval and a total from them.
' PregCheckCost fills the pregchkCost arrays that pregChekCostPrintOut later writes to
' ReproDynamic, so those calls must run in that order. The small lookup functions turn day names
' and hormone codes into indices and costs.
Imports markov.MainModule
Imports System.Data.OleDb
Imports System.IO
Imports System.Math

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the three pregnancy-check days and costs of one program on the ReproDynamic form,
    ''' taking each day from the form's own controls and each cost from the shared cost array.
    ''' </summary>
    Sub pregChekCostPrintOut(ByVal program As Integer)

        ' Clearing runs only for program 1, and only when its first cost box already holds text;
        ' it then blanks the boxes of both programs.
        If program = 1 And ReproDynamic.txtPregChkCost11.Text <> "" Then
            ReproDynamic.txtPregChkCost11.Text = ""
            ReproDynamic.txtPregChkCost12.Text = ""
            ReproDynamic.txtPregChkCost13.Text = ""
            ReproDynamic.txtPregChkCost21.Text = ""
            ReproDynamic.txtPregChkCost22.Text = ""
            ReproDynamic.txtPregChkCost23.Text = ""
        End If

        If program = 1 Then
            ReproDynamic.lblPregChk11.Text = "1st Preg Check at " & FsPdiag.Value.ToString
            ReproDynamic.lblPregChk12.Text = "2nd Preg Check at " & SecPdiag.Value.ToString
            ReproDynamic.lblPregChk13.Text = "3rd Preg Check at " & ThPdiag.Value.ToString
            ' Reads slot [1, 1, k], the cost that PregCheckCost stored for check k. Every one of
            ' rows 1 to 9 holds the same value, so row 1 stands for all of them.
            ReproDynamic.txtPregChkCost11.Text = pregchkCost1(1, 1, 0)
            ReproDynamic.txtPregChkCost12.Text = pregchkCost1(1, 1, 1)
            ReproDynamic.txtPregChkCost13.Text = pregchkCost1(1, 1, 2)
        Else
            ReproDynamic.lblPregChk21.Text = "1st Preg Check at " & FsPdiag2.Value.ToString
            ReproDynamic.lblPregChk22.Text = "2nd Preg Check at " & SecPdiag2.Value.ToString
            ReproDynamic.lblPregChk23.Text = "3rd Preg Check at " & ThPdiag2.Value.ToString
            ReproDynamic.txtPregChkCost21.Text = pregchkCost2(1, 1, 0)
            ReproDynamic.txtPregChkCost22.Text = pregchkCost2(1, 1, 1)
            ReproDynamic.txtPregChkCost23.Text = pregchkCost2(1, 1, 2)

        End If

    End Sub

    ''' <summary>
    ''' Copies a 750-entry cost vector into each of rows 1 to 9 of the chosen program's cost table,
    ''' so every row ends up identical. repCostOneD must be indexable up to 750.
    ''' </summary>
    Sub oneToMultiArray(ByVal repCostOneD As System.Array, ByVal program As Integer)
        For i = 1 To 9
            For l = 1 To 750
                If program = 1 Then
                    RepCost1(i, l) = Math.Round(repCostOneD(l), 2)
                    ' The probability comes from column 4 of PregDyn, whatever the program,
                    ' rounded to four places, while the cost is rounded to two.
                    repProb1(i, l) = Math.Round(PregDyn(l, 4), 4)
                Else

                    RepCost2(i, l) = Math.Round(repCostOneD(l), 2)
                    repProb2(i, l) = Math.Round(PregDyn(l, 4), 4)

                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Stores one check's day in slot 0 and its cost in slot 1 of the third index checkIndex,
    ''' copied into each of rows 1 to 9 of the program's array.
    ''' </summary>
    Sub PregCheckCost(ByVal program As Integer, ByVal checkDay As Integer, ByVal dayCost As Single, ByVal checkIndex As Integer)

        If program = 1 Then
            For i = 1 To 9
                pregchkCost1(i, 0, checkIndex) = checkDay
                pregchkCost1(i, 1, checkIndex) = dayCost
            Next
        Else
            For i = 1 To 9
                pregchkCost2(i, 0, checkIndex) = checkDay
                pregchkCost2(i, 1, checkIndex) = dayCost
            Next
        End If

    End Sub

    ''' <summary>
    ''' Maps a three-letter day name to dayc(1) for Mon up to dayc(7) for Sun. Any other text
    ''' matches no case, and the function returns 0, the default for Single.
    ''' </summary>
    Private Function DaycostF(ByVal dayy As String, ByVal dayc() As Single) As Single

        Select Case dayy
            Case "Mon"
                Return dayc(1)
            Case "Tue"
                Return dayc(2)
            Case "Wed"
                Return dayc(3)
            Case "Thu"
                Return dayc(4)
            Case "Fri"
                Return dayc(5)
            Case "Sat"
                Return dayc(6)
            Case "Sun"
                Return dayc(7)
        End Select

    End Function
    ''' <summary>
    ''' Looks up a hormone code's unit price in AllCosts. An unknown code shows a message and costs
    ''' 0, so the total is not stopped.
    ''' </summary>
    Private Function Costt(ByVal str As String) As Single

        Select Case str
            Case "G"
                Return AllCosts.GnRHCost
            Case "P"
                Return AllCosts.PGFCost
            Case "TAI"
                Return AllCosts.AICost
            Case "HCG"
                Return AllCosts.hcGCost
            Case "CIDR"
                Return AllCosts.CIDRCost
            Case Else
                MsgBox("The hormone is not on the predifined list, contact developers!")
                Return 0
        End Select

    End Function

    ''' <summary>
    ''' Numbers the days from Sunday = 1 to Saturday = 7, which differs from DaycostF, where Monday
    ''' takes the first slot. A name that matches no case returns 0.
    ''' </summary>
    Private Function Daypick(ByVal da As String) As Byte
        Select Case da
            Case "Sunday"
                Return 1
            Case "Monday"
                Return 2
            Case "Tuesday"
                Return 3
            Case "Wednesday"
                Return 4
            Case "Thursday"
                Return 5
            Case "Friday"
                Return 6
            Case "Saturday"
                Return 7
        End Select

    End Function


    ''' <summary>
    ''' Reacts to a new first service for program 1 by setting which controls apply to it.
    ''' </summary>
    Private Sub CmbFiSer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbFiSer.SelectedIndexChanged

        ' This reset runs before the cntReproCmb guard, so HBBFTAI goes back to 60 and enabled
        ' even when the rest of the handler is skipped.
        Me.HBBFTAI.Enabled = True
        HBBFTAI.Value = 60

        If cntReproCmb = 1 Then Exit Sub
        Try
            ' A cherry-pick program has no HBBFTAI entry, so both of that program's boxes are
            ' disabled.
            If CmbFiSer.Text.EndsWith("Pick") Then
                HBBFTAI.Enabled = False
                CRHBBFTAI.Enabled = False
                ChkCherryPick.Visible = True
            ElseIf Not CmbFiSer.Text.EndsWith("Pick") And CmbFiSer2.Text.EndsWith("Pick") Then
                HBBFTAI.Enabled = True
                CRHBBFTAI.Enabled = True

                HBBFTAI2.Enabled = False
                CRHBBFTAI2.Enabled = False

                ChkCherryPick.Checked = False
                ChkCherryPick.Visible = True
                GrpCherry.Visible = False
            Else

                HBBFTAI.Enabled = True
                CRHBBFTAI.Enabled = True
                ChkCherryPick.Checked = False
                ChkCherryPick.Visible = False
                GrpCherry.Visible = False
            End If

            ' Setting SelectedIndex back to 0 raises this handler again for entry 0 before Exit
            ' Sub runs.
            If CmbFiSer.Text.Substring(0, 4) = "Sele" Then
                MsgBox("This program is not accessible in this version!")
                CmbFiSer.SelectedIndex = 0
                Exit Sub

            ElseIf CmbFiSer.Text.Substring(0, 4) = "Heat" And CmbFiSer2.Text.Substring(0, 4) = "Heat" Then
                panHeat.Visible = True
                panHeat.Enabled = True
                PanHeat1.Enabled = True
                PanHeat2.Enabled = True
                PanRep.Enabled = False
                PanRep2.Enabled = False

                CmbSecSer.SelectedIndex = 14
                CmbSecSer2.SelectedIndex = 14

                CmbSecSer.Enabled = False
                CmbSecSer2.Enabled = False

            ElseIf CmbFiSer.Text.Substring(0, 4) = "Heat" Then
                panHeat.Visible = True
                PanHeat2.Enabled = False
                PanHeat1.Enabled = True
                PanRep.Enabled = False
                PanRep2.Enabled = True

                CmbSecSer.SelectedIndex = 14
                CmbSecSer.Enabled = False

            Else
                CmbSecSer.Enabled = True
                PanRep.Enabled = True

            End If

            ' Substring(0, 5) throws if the text has fewer than five characters; the empty Catch
            ' then skips every step that follows.
            If CmbFiSer.Text.Substring(0, 5) = "G-6-G" Or CmbFiSer.Text.Substring(0, 5) = "Doubl" Then
                HBBFTAI.Value = 0
                HBBFTAI.Enabled = False
            End If

            If CmbFiSer.Text.Substring(0, 5) = "Ovsyn" Or CmbFiSer.Text.Substring(0, 5) = "Cosyn" Then
                ' For example, a first injection at 50 with NumVWP at 50 gives 0, so the field is
                ' zeroed and locked, since no time is left before the injection.
                If NDIM1stInj.Value - NumVWP.Value <= 0 Then
                    HBBFTAI.Value = 0
                    HBBFTAI.Enabled = False
                End If

            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Handles LostFocus for both injection boxes and checks both programs each time. It only
    ''' re-enables HBBFTAI or HBBFTAI2; disabling happens in the combo handlers.
    ''' </summary>
    Private Sub NDIM1stInj_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NDIM1stInj.LostFocus, NDIM1stInj2.LostFocus
        If Not CmbFiSer.Text.Substring(0, 4) = "Heat" And Not CmbFiSer.Text.Substring(0, 4) = "Doub" And Not CmbFiSer.Text.Substring(0, 5) = "G-6-G" Then

            If NDIM1stInj.Value - NumVWP.Value > 0 Then
                If Not CmbFiSer.Text.EndsWith("Pick") Then
                    HBBFTAI.Enabled = True
                End If
            End If
        End If
        If Not CmbFiSer2.Text.Substring(0, 4) = "Heat" And Not CmbFiSer2.Text.Substring(0, 4) = "Doub" And Not CmbFiSer2.Text.Substring(0, 5) = "G-6-G" Then
            If NDIM1stInj2.Value - NumVWP2.Value > 0 Then
                If Not CmbFiSer2.Text.EndsWith("Pick") Then
                    HBBFTAI2.Enabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Does for program 2 what CmbFiSer_SelectedIndexChanged does for program 1, including the
    ''' reset before the cntReproCmb guard.
    ''' </summary>
    Private Sub CmbFiSer2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbFiSer2.SelectedIndexChanged

        HBBFTAI2.Enabled = True
        HBBFTAI2.Value = 60

        If cntReproCmb = 1 Then Exit Sub
        Try
            If CmbFiSer2.Text.EndsWith("Pick") Then
                HBBFTAI2.Enabled = False
                CRHBBFTAI2.Enabled = False
                ChkCherryPick.Visible = True
            ElseIf Not CmbFiSer2.Text.EndsWith("Pick") And CmbFiSer.Text.EndsWith("Pick") Then
                HBBFTAI2.Enabled = True
                CRHBBFTAI2.Enabled = True

                HBBFTAI.Enabled = False
                CRHBBFTAI.Enabled = False

                ChkCherryPick.Checked = False
                ChkCherryPick.Visible = True
                GrpCherry.Visible = False
            Else
                HBBFTAI2.Enabled = True
                CRHBBFTAI2.Enabled = True
                ChkCherryPick.Checked = False
                ChkCherryPick.Visible = False
                GrpCherry.Visible = False

            End If

            If CmbFiSer2.Text.Substring(0, 4) = "Sele" Then
                MsgBox("This program is not accessible in this version!")
                CmbFiSer2.SelectedIndex = 0
                Exit Sub
            ElseIf CmbFiSer.Text.Substring(0, 4) = "Heat" And CmbFiSer2.Text.Substring(0, 4) = "Heat" Then
                panHeat.Visible = True
                panHeat.Enabled = True
                PanHeat1.Enabled = True
                PanHeat2.Enabled = True
                PanRep.Enabled = False
                PanRep2.Enabled = False

                CmbSecSer.SelectedIndex = 14
                CmbSecSer2.SelectedIndex = 14

                CmbSecSer.Enabled = False
                CmbSecSer2.Enabled = False
            ElseIf CmbFiSer2.Text.Substring(0, 4) = "Heat" Then
                panHeat.Visible = True
                PanHeat2.Enabled = True
                PanHeat1.Enabled = False
                PanRep2.Enabled = False
                PanRep.Enabled = True
                CmbSecSer2.SelectedIndex = 14
                CmbSecSer2.Enabled = False
            Else
                CmbSecSer2.Enabled = True
                PanRep2.Enabled = True

            End If

            If CmbFiSer2.Text.Substring(0, 5) = "G-6-G" Or CmbFiSer2.Text.Substring(0, 5) = "Doubl" Then
                HBBFTAI2.Value = 0
                HBBFTAI2.Enabled = False
            End If

            If CmbFiSer2.Text.Substring(0, 5) = "Ovsyn" Or CmbFiSer2.Text.Substring(0, 5) = "Cosyn" Then
                If NDIM1stInj2.Value - NumVWP2.Value <= 0 Then
                    HBBFTAI2.Value = 0
                    HBBFTAI2.Enabled = False
                End If

            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Sets up program 2's gestation-cost choice and heat panels after its second service changes.
    ''' </summary>
    Private Sub CmbSecSer2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbSecSer2.SelectedIndexChanged

        ChkGestCost2.Enabled = True
        PanHsec2.Enabled = True
        Try
            ' For Heat and G-6- services, gestation cost is set to entry 1 and locked; any other
            ' service starts at entry 0 and stays editable.
            If CmbSecSer2.Text.Substring(0, 4) = "Heat" Or CmbSecSer2.Text.Substring(0, 4) = "G-6-" Then
                ChkGestCost2.SelectedIndex = 1
                ChkGestCost2.Enabled = False
            Else
                ChkGestCost2.SelectedIndex = 0
            End If

            ' Both second services are Heat, so neither second-service panel applies, and the
            ' handler ends early.
            If CmbSecSer2.Text.Substring(0, 4) = "Heat" And CmbSecSer.Text.Substring(0, 4) = "Heat" Then
                PanHsec2.Enabled = False
                PanHsec.Enabled = False
                PanHeat1.Enabled = True
                PanHeat2.Enabled = True
                panHeat.Visible = True
                Exit Sub
            ElseIf CmbSecSer2.Text.Substring(0, 4) = "Heat" And Not CmbSecSer.Text.Substring(0, 4) = "Heat" Then
                PanHsec2.Enabled = False
                PanHsec.Enabled = True
                PanHeat1.Enabled = False
                PanHeat2.Enabled = True
                panHeat.Visible = True
                Exit Sub
            ElseIf Not CmbSecSer2.Text.Substring(0, 4) = "Heat" And Not CmbSecSer.Text.Substring(0, 4) = "Heat" Then
                panHeat.Visible = False
            End If

            ' This is reached only when program 2's second service is not Heat or when neither
            ' program's is. The first-service check keeps a Heat first service from losing its
            ' heat panel.
            If CmbSecSer2.Text.Substring(0, 4) = "Heat" And Not CmbFiSer2.Text.Substring(0, 4) = "Heat" Then
                PanHsec2.Enabled = False
                PanHeat2.Enabled = True
                PanHeat1.Enabled = False
                panHeat.Visible = True
            ElseIf CmbFiSer2.Text.Substring(0, 4) <> "Heat" Then
                PanHeat2.Enabled = False
                PanHsec2.Enabled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Does for program 1 what CmbSecSer2_SelectedIndexChanged does for program 2, but it also
    ''' rejects a "Sele" entry in either combo by resetting both to entry 0.
    ''' </summary>
    Private Sub CmbSecSer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbSecSer.SelectedIndexChanged

        ChkGestCost.Enabled = True
        PanHsec.Enabled = True
        Try
            If CmbSecSer.Text.Substring(0, 4) = "Sele" Or CmbSecSer2.Text.Substring(0, 4) = "Sele" Then
                MsgBox("This program is not accessible in this version!")
                CmbSecSer.SelectedIndex = 0
                CmbSecSer2.SelectedIndex = 0

                Exit Sub
            End If

            If CmbSecSer.Text.Substring(0, 4) = "G-6-" Or CmbSecSer.Text.Substring(0, 4) = "Heat" Then
                ChkGestCost.SelectedIndex = 1
                ChkGestCost.Enabled = False
            Else
                ChkGestCost.SelectedIndex = 0
            End If

            If CmbSecSer.Text.Substring(0, 4) = "Heat" And CmbSecSer2.Text.Substring(0, 4) = "Heat" Then
                PanHsec2.Enabled = False
                PanHsec.Enabled = False
                PanHeat2.Enabled = True
                PanHeat1.Enabled = True
                panHeat.Visible = True
                Exit Sub
            ElseIf CmbSecSer.Text.Substring(0, 4) = "Heat" And Not CmbSecSer2.Text.Substring(0, 4) = "Heat" Then
                PanHsec2.Enabled = True
                PanHsec.Enabled = False
                PanHeat1.Enabled = True
                PanHeat2.Enabled = False
                panHeat.Visible = True
                Exit Sub
            ElseIf Not CmbSecSer2.Text.Substring(0, 4) = "Heat" And Not CmbSecSer.Text.Substring(0, 4) = "Heat" Then
                panHeat.Visible = False
            End If

            If CmbSecSer.Text.Substring(0, 4) = "Heat" And Not CmbFiSer.Text.Substring(0, 4) = "Heat" Then
                PanHsec.Enabled = False
                PanHeat1.Enabled = True
                panHeat.Visible = True
            ElseIf CmbFiSer.Text.Substring(0, 4) <> "Heat" Then
                PanHeat1.Enabled = False
                PanHsec.Enabled = True
            End If


        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Loads the second-service schedule of one program from the worksheet into ReproProgHor2
    ''' (hormone) and ReproProgDyn2 (days), then derives CntP2, Int2 and Sum2.
    ''' </summary>
    Sub secondServiceLoad(ByVal program As Integer)

        Dim checkCell As Object
        Dim checkFlag As Boolean, Reached As Byte
        Dim dbAdapt As OleDbDataAdapter
        Dim nn As Integer
        Dim dsPre As New DataSet
        If Not cn.Equals(StreamReader.Null) Then
            openn("Repro")
        End If

        Dim sqlText As String
        Dim ci As Byte
        sqlText = "select * from [sheet1$]"
        dbAdapt = New OleDbDataAdapter(sqlText, cn)
        dbAdapt.Fill(dsPre, "Data")
        Dim RowNu As Byte = dsPre.Tables("Data").Rows.Count
        Dim Colnu As Byte = dsPre.Tables("Data").Columns.Count
        Dim ss As Byte
        If program = 1 Then

            ss = CmbSecSer.SelectedIndex
        Else
            ss = CmbSecSer2.SelectedIndex
        End If

        If ss = 14 Then Exit Sub

        ' Each second service takes two columns: ss = 0 gives ci = 4, so hormones come from column
        ' 4 and days from column 5; ss = 3 uses columns 10 and 11.
        ci = (ss + 1) * 2 + 2

        ' Indices 0 to 10 exist and filling starts at 1, so at most ten consecutive filled rows
        ' fit.
        ReDim ReproProgDyn2(10)
        ReDim ReproProgHor2(10)
        nn = 11
        CntP2 = 0
        Sum2 = 0
        ' Reads the block from worksheet row 11 on. It stops when the next row's hormone cell is
        ' DBNull, so CntP2 ends one below the number of entries read: rows 11 to 13 filled and row
        ' 14 empty give three entries and CntP2 = 2.
        Do
            ReproProgDyn2(nn - 10) = dsPre.Tables("Data").Rows(nn)(ci + 1)
            ReproProgHor2(nn - 10) = dsPre.Tables("Data").Rows(nn)(ci)
            nn = nn + 1

            checkCell = dsPre.Tables("Data").Rows(nn)(ci)
            checkFlag = IsDBNull(checkCell)
            If checkFlag = False Then
                CntP2 = CntP2 + 1

            End If
        Loop Until checkFlag = True
        dbAdapt = Nothing
        dsPre.Clear()

        ' Reached marks the last entry before the first zero day value, skipping entry 1. If no
        ' zero appears in entries 2 to 10, Reached stays 0.
        For i = 1 To 10
            If ReproProgDyn2(i) = 0 And Not i = 1 Then
                Reached = i - 1
                Exit For
            End If
        Next
        Int2 = 0

        For i = 1 To Reached
            Int2 = Int2 + ReproProgDyn2(i)
        Next
        ' Int2 is the sum of entries 1 to Reached plus one: days 7, 2, 9 followed by a zero give 7
        ' + 2 + 9 + 1 = 19. With Reached = 0, Int2 is just 1.
        Int2 = Int2 + 1

        ' Adds up every entry read: with CntP2 = 2 it sums entries 1 to 3, giving 18 in the
        ' example above.
        For i = 1 To CntP2 + 1
            Sum2 = Sum2 + ReproProgDyn2(i)

        Next

    End Sub

    ''' <summary>
    ''' Loads the first-service schedule of one program into ReproProgHor1 and ReproProgDyn1, then
    ''' derives CntP1, Int1 and Sum1. A Heat first service has no table, so it returns at once.
    ''' </summary>
    Sub firstServiceLoad(ByVal program As Integer)
        Dim checkCell As Object
        Dim checkCellFlag As Boolean, Check As Byte
        Dim dbAdapt As OleDbDataAdapter
        Dim nn As Integer
        Dim dsPre As New DataSet

        If (CmbFiSer.Text.Substring(0, 4) = "Heat" And program = 1) Or (CmbFiSer2.Text.Substring(0, 4) = "Heat" And program = 2) Then
            Exit Sub
        End If

        If cn.Equals(StreamReader.Null) Then
            openn("Repro")
        End If

        Dim sqlText As String
        Dim ci As Byte
        sqlText = "select * from [sheet1$]"
        dbAdapt = New OleDbDataAdapter(sqlText, cn)

        dbAdapt.Fill(dsPre, "Data")

        Dim RowNu As Byte = dsPre.Tables("Data").Rows.Count
        Dim Colnu As Byte = dsPre.Tables("Data").Columns.Count

        Dim SS As Byte
        If program = 1 Then
            SS = CmbFiSer.SelectedIndex
        Else
            SS = CmbFiSer2.SelectedIndex
        End If

        ' Entries 20 to 23 reuse the worksheet columns of entries 0 to 3.
        If SS = 20 Then
            SS = 0
        ElseIf SS = 21 Then
            SS = 1
        ElseIf SS = 22 Then
            SS = 2
        ElseIf SS = 23 Then
            SS = 3
        End If


        ' SS = 0 gives ci = 5: days come from column 5 and hormones from column 4, the same
        ' columns secondServiceLoad uses for its entry 0, but read from row 0 on instead of row
        ' 11.
        ci = (SS + 1) * 2 + 3

        ReDim ReproProgDyn1(10)
        ReDim ReproProgHor1(10)

        nn = 1
        CntP1 = 0
        Sum1 = 0
        ' Worksheet row nn - 1 fills entry nn, and the loop ends at the first DBNull day cell. The
        ' limit is ten entries, as in secondServiceLoad.
        Do
            ReproProgDyn1(nn) = dsPre.Tables("Data").Rows(nn - 1)(ci)
            ReproProgHor1(nn) = dsPre.Tables("Data").Rows(nn - 1)(ci - 1)

            nn = nn + 1
            checkCell = dsPre.Tables("Data").Rows(nn - 1)(ci)
            checkCellFlag = IsDBNull(checkCell)

            If checkCellFlag = False Then

                CntP1 = CntP1 + 1

            End If
        Loop Until checkCellFlag = True

        dbAdapt = Nothing
        dsPre.Clear()

        ' Check marks the last entry before the first zero day value, skipping entry 1, and stays
        ' 0 if there is none.
        For i = 1 To 10
            If ReproProgDyn1(i) = 0 And Not i = 1 Then
                Check = i - 1
                Exit For
            End If
        Next
        Int1 = 0

        ' Unlike Int2, Int1 adds only the three entries ending at Check, plus one: days 5, 3, 2, 4
        ' then a zero give Check = 4 and Int1 = 3 + 2 + 4 + 1 = 10. Check must be at least 2 to
        ' keep the window in bounds.
        For i = Check - 2 To Check
            Int1 = Int1 + ReproProgDyn1(i)
        Next
        Int1 = Int1 + 1

        ' Sum1 adds every entry read (CntP1 + 1 of them): 14 in the example above.
        For i = 1 To CntP1 + 1
            Sum1 = Sum1 + ReproProgDyn1(i)

        Next

    End Sub
End Class
