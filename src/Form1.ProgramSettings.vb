' Copies user inputs for one of two breeding programs from the form's controls into the shared
' objects AllCosts, RepProg and HeatB. Program 1 reads the plain controls and any other program
' number reads the matching controls whose names end in 2. Percentages are divided by 100 on the
' way in. The Click handler checks pregValidate, runs reproDynCalc for programs 1 and 2 in that
' order, and then shows ReproDynamic.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Used to find the differences on AI costs
    ''' </summary>
    ''' <param name="program">1 = TAI whole herd, 2= TAI repro program</param>
    ''' <remarks></remarks>
    Private Sub DifCosts(ByVal program As Integer)
        ' Any value other than 1, including 0 or 3, falls to the second set of controls. Both
        ' branches must therefore list the same fields in step.
        If program = 1 Then
            AllCosts.GnRHCost = CSng(Val(GnRHCst.Value))
            AllCosts.PGFCost = CSng(Val(PGFCst.Value))
            ' AICost is the plain sum of the two control values. For example, 15 and 5 give 20.
            ' Unlike its neighbours, it is not passed through Val or CSng.
            AllCosts.AICost = NumSemen.Value + NumLabAI.Value
            AllCosts.CIDRCost = CSng(Val(CIDRCst.Value))
            AllCosts.hcGCost = CSng(Val(hcGCst.Value))
            AllCosts.PalpCost = CSng(Val(PalpCst.Value))
            AllCosts.UltraCost = CSng(Val(UltraCst.Value))
            AllCosts.BloodCost = CSng(Val(BloodCst.Value))
            ' laborInj is taken straight from the control without Val or CSng. It keeps whatever
            ' numeric type the control's Value has.
            AllCosts.laborInj = labInj.Value
        Else
            AllCosts.GnRHCost = CSng(Val(GnRHCst2.Value))
            AllCosts.PGFCost = CSng(Val(PGFCst2.Value))
            AllCosts.AICost = NumSemen2.Value + NumLabAI2.Value
            AllCosts.CIDRCost = CSng(Val(CIDRCst2.Value))
            AllCosts.hcGCost = CSng(Val(hcGCst2.Value))
            AllCosts.PalpCost = CSng(Val(PalpCst2.Value))
            AllCosts.UltraCost = CSng(Val(UltraCst2.Value))
            AllCosts.BloodCost = CSng(Val(BloodCst2.Value))
            AllCosts.laborInj = labInj2.Value
        End If
    End Sub
    ''' <summary>
    ''' Reading reproduction parameters
    ''' </summary>
    ''' <param name="program"> 1 = TAI whole herd, 2= TAI repro program</param>
    ''' <remarks></remarks>
    Sub ReadRepro(ByVal program As Integer)
        If program = 1 Then
            ' Rates entered on the form as percentages are stored as fractions. A control value of
            ' 35 goes through Val and the division by 100 to give 0.35.
            RepProg.HBBFTAI = Val(HBBFTAI.Value) / 100
            RepProg.CRHBBFTAI = Val(CRHBBFTAI.Value) / 100
            RepProg.HBAFTAI = Val(HBAFTAI.Value) / 100
            RepProg.CRHBAFTAI = Val(CRHBAFTAI.Value) / 100
            ' Only these two rates are narrowed to Single with CSng, and that happens after the
            ' division.
            RepProg.CRFSERTAI = CSng(Val(CRFSerTAI.Value) / 100)
            RepProg.CRSecSerTAI = CSng(Val(CRSecSerTAI.Value) / 100)

            RepProg.HBBFPG = Val(HBBFP1.Value) / 100
            RepProg.CRHBBFPG = Val(CRHBBFP1.Value) / 100
            RepProg.HBAFPG = Val(HBAFP1.Value) / 100
            RepProg.CRHBAFPG = Val(CRHBAFP1.Value) / 100
            RepProg.HBASPG = Val(HBASP1.Value) / 100
            RepProg.CRHBASPG = Val(CRHBASP1.Value) / 100

            ' Day counts such as VWP and DIM1sInj are not scaled. A value of 60 stays 60.
            RepProg.VWP = Val(NumVWP.Value)
            RepProg.DIM1sInj = Val(NDIM1stInj.Value)

            'Pregnancy diagnosis only for PG
            RepProg.fstPdiag = FsPdiag.Value
            ' The diagnosis days and the cutoff are copied as they are, with no Val conversion or
            ' scaling.
            RepProg.secPdiag = SecPdiag.Value
            RepProg.thdPdaig = ThPdiag.Value
            RepProg.cutoffD = DIMCut.Value
        Else
            ' This branch mirrors the program 1 branch field for field, with the same division by
            ' 100.
            RepProg.HBBFTAI = Val(HBBFTAI2.Value) / 100
            RepProg.CRHBBFTAI = Val(CRHBBFTAI2.Value) / 100
            RepProg.HBAFTAI = Val(HBAFTAI2.Value) / 100
            RepProg.CRHBAFTAI = Val(CRHBAFTAI2.Value) / 100
            RepProg.CRFSERTAI = CSng(Val(CRFSerTAI2.Value) / 100)
            RepProg.CRSecSerTAI = CSng(Val(CRSecSerTAI2.Value) / 100)

            RepProg.HBBFPG = Val(HBBFP2.Value) / 100
            RepProg.CRHBBFPG = Val(CRHBBFP2.Value) / 100
            RepProg.HBAFPG = Val(HBAFP2.Value) / 100
            RepProg.CRHBAFPG = Val(CRHBAFP2.Value) / 100
            RepProg.HBASPG = Val(HBASP2.Value) / 100
            RepProg.CRHBASPG = Val(CRHBASP2.Value) / 100

            RepProg.VWP = Val(NumVWP2.Value)
            RepProg.DIM1sInj = Val(NDIM1stInj2.Value)

            'Pregnancy diagnosis only for PG
            RepProg.fstPdiag = FsPdiag2.Value
            RepProg.secPdiag = SecPdiag2.Value
            RepProg.thdPdaig = ThPdiag2.Value
            RepProg.cutoffD = DIMCut2.Value
        End If
    End Sub

    ''' <summary>
    ''' Reading heat detection and estrus cycle parameters
    ''' </summary>
    ''' <param name="program">1 = TAI whole herd, 2= TAI repro program</param>
    ''' <remarks></remarks>
    Sub HeatBreed(ByVal program As Integer)
        If program = 1 Then
            ' Heat detection and cycle length values are copied unscaled. Unlike the rates in
            ' ReadRepro, they are not converted to fractions.
            HeatB.NumInEst = NumInEst.Value
            HeatB.NumCREst = NumCREst.Value
            HeatB.EstCycle = EstrCycleD.Value
        Else
            HeatB.NumInEst = NumInEst2.Value
            HeatB.NumCREst = NumCREst2.Value
            HeatB.EstCycle = EstrCycleD2.Value
        End If
    End Sub

    Private Sub CmdReproShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdReproShow.Click
        ' When pregValidate returns False, the handler shows the warning and returns. No
        ' calculation runs and the ReproDynamic form is not shown.
        If pregValidate() = False Then
            MsgBox("Please use just one type of pregnancy check by providing the appropriate cost!", MsgBoxStyle.Exclamation, "GALNENIA Repro$")
            Exit Sub
        End If
        ' reproDynCalc runs for both programs, 1 then 2, each time with True. ReproDynamic is
        ' shown only after both calls return.
        For i As Integer = 1 To 2
            reproDynCalc(i, True)
        Next
        ReproDynamic.Show()
    End Sub

End Class
