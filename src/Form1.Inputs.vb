' Form1's input side, as one part of a partial class: cost and program structures, a capture and
' print path for PanelDown, the help PDF link, styling of the two labor grids, zero-reset rules
' for the pregnancy-diagnosis cost boxes, and the cherry-pick heat-bred controls. memoryImage is
' shared state: CaptureScreenDown fills it and the PrintPage handler draws it, so a capture must
' come before printing. The cherry-pick handlers work as a group. ChkCherryPick decides which
' panels are enabled, the NDIM handlers preset the percentages, and the ValueChanged handlers on
' HBBFP, HBAFP and HBASP step values down one at a time until each group's total is 100 or less.
Imports System.IO
Imports System.Drawing.Imaging

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region "Declarations"
    '''<summary>Struct to represent costs in dollars</summary>
    Structure DCosts

        Public GnRHCost As Single

        Public PGFCost As Single

        Public AICost As Single

        Public CIDRCost As Single

        Public hcGCost As Single

        Public PalpCost As Single

        Public UltraCost As Single

        Public BloodCost As Single

        Public laborInj As Single


    End Structure


    ''' <summary>Struct to represent Heat Bred Percentage</summary>
    Structure HeatBred

        Public NumInEst As Single
        Public NumCREst As Single
        Public EstCycle As Byte
    End Structure


    ''' <summary>
    ''' Byte VWP holds 0 to 255 and the Short fields 0 to 32767, so values copied in from the form
    ''' must fit those ranges or the conversion overflows.
    ''' </summary>
    Structure Repro

        Public HBBFTAI As Single
        Public CRHBBFTAI As Single
        Public HBAFTAI As Single
        Public CRHBAFTAI As Single
        Public CRFSERTAI As Single
        Public CRSecSerTAI As Single
        Public VWP As Byte
        Public DIM1sInj As Short
        Public DIM1stTAI As Short
        Public fstPdiag As Short
        Public secPdiag As Short
        Public thdPdaig As Short
        Public cutoffD As Short
        Public HBBFPG As Single
        Public CRHBBFPG As Single
        Public HBAFPG As Single
        Public CRHBAFPG As Single
        Public HBASPG As Single
        Public CRHBASPG As Single

    End Structure

    Private Delegate Sub ProgressDelegate(ByVal Cnt As Double)

    Private Delegate Sub updateTextBox()

#End Region


#Region "Screen captures"
    ''' <summary>
    ''' Copies the pixels now drawn on PanelDown into memoryImage with a GDI BitBlt between the
    ''' panel's device context and the bitmap's, rather than asking the panel to repaint itself.
    ''' </summary>
    Private Sub CaptureScreenDown()
        Dim myGraphics As Graphics = Me.PanelDown.CreateGraphics()
        Dim s As Size = Me.PanelDown.Size
        ' Frees the previous capture before replacing it, so repeated captures do not pile up
        ' undisposed bitmaps.
        If memoryImage IsNot Nothing Then memoryImage.Dispose()
        ' Building the bitmap from the panel's Graphics gives it the same resolution as the screen
        ' surface being copied.
        memoryImage = New Bitmap(s.Width, s.Height, myGraphics)
        Dim memoryGraphics As Graphics = Graphics.FromImage(memoryImage)
        ' GetHdc locks each Graphics object; both handles must be released before the objects are
        ' used or disposed again.
        Dim dc1 As IntPtr = myGraphics.GetHdc
        Dim dc2 As IntPtr = memoryGraphics.GetHdc
        ' The copy starts at the client area's top-left corner and spans the client size, so with
        ' a border the bitmap, which is sized to the outer Size, keeps a blank strip. The last
        ' argument is the raster-operation code passed to BitBlt.
        BitBlt(dc2, 0, 0, Me.PanelDown.ClientRectangle.Width, Me.PanelDown.ClientRectangle.Height, dc1, 0, 0, 13369376)
        myGraphics.ReleaseHdc(dc1)
        memoryGraphics.ReleaseHdc(dc2)
        myGraphics.Dispose() : memoryGraphics.Dispose()
    End Sub


    ''' <summary>
    ''' Keeps TabPar as wide as the form and reserves 50 pixels of height for the form's own chrome.
    ''' </summary>
    Private Sub Form1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        TabPar.Width = Me.Width
        TabPar.Height = Me.Height - 50
    End Sub

    ''' <summary>
    ''' Prints whatever CaptureScreenDown last stored, drawn unscaled at the page's top-left corner;
    ''' memoryImage must already be set.
    ''' </summary>
    Private Sub printDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        e.Graphics.DrawImage(memoryImage, 0, 0)
    End Sub

    Private Sub CmdPrintDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPrintDown.Click
        Dim screenCapture As New ScreenShot.ScreenCapture
        Dim screenImage As Image = screenCapture.CaptureScreen()
        screenImage.Dispose()
        ' Saves the PanelDown window as LowerPanel.jpg, building the path by joining desktopPath
        ' and the file name with a backslash.
        screenCapture.CaptureWindowToFile(Me.PanelDown.Handle, desktopPath & "\LowerPanel.jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
    End Sub

#End Region

    ''' <summary>
    ''' Writes the summary first, then puts the page stored under "TabResult" in colRemovedTabs back
    ''' at index 2, so it shows as the third tab.
    ''' </summary>
    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim weight() As Single = {0.4, 0.2, 0.15, 0.1, 0.05, 0.03, 0.03, 0.03, 0.01}

        Call writeRepSummarry()

        TabPar.TabPages.Insert(2, colRemovedTabs("TabResult"))


    End Sub

    Private Sub LnkPdf_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkPdf.LinkClicked

        ' Mono does not hand a document to xdg-open itself (Process.Start fails on it), so on Linux
        ' the file goes to xdg-open, which opens it in the system's viewer.
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            System.Diagnostics.Process.Start("xdg-open", "GALNENIA-DairyRepro$-Instructions.pdf")
        Else
            ' A bare relative file name, so the PDF is looked up relative to the process's working
            ' directory.
            System.Diagnostics.Process.Start("GALNENIA-DairyRepro$-Instructions.pdf")
        End If
    End Sub

    ''' <summary>
    ''' Shared by both labor grids. Skipping RowIndex -1 leaves header cells alone. The handler runs
    ''' for every formatted cell and re-applies the same row colours, column colours and tooltips
    ''' each time. It needs at least five rows and eight columns. sender is an Object, so Rows and
    ''' Columns are resolved by late binding at run time.
    ''' </summary>
    Private Sub DataHDays_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataHdays2.CellFormatting, DataHDays.CellFormatting
        If e.RowIndex = -1 Then
            Exit Sub
        End If

        Dim i As Integer
        ' Rows 0 to 2 are shaded sky blue and rows 3 and 4 orange, marking the two kinds of rows
        ' the tooltips below describe.
        For i = 0 To 2
            sender.Rows(i).DefaultCellStyle.BackColor = Color.SkyBlue
        Next

        For i = 3 To 4
            sender.Rows(i).DefaultCellStyle.BackColor = Color.Orange
        Next

        For i = 1 To 7
            sender.Columns(i).DefaultCellStyle.ForeColor = Color.Black
        Next

        sender.Rows(0).Cells(0).ToolTipText = "Number of workrs necessary to administer hormone " _
                                   & vbNewLine & "injections on different days of the week " _
                                   & vbNewLine & "for a synchronization program"


        sender.Rows(1).Cells(0).ToolTipText = "Average number of hours per worker required " _
                                   & vbNewLine & "to administer hormone injections on different " _
                                   & vbNewLine & "days of the week for a reproductive program"


        sender.Rows(2).Cells(0).ToolTipText = "Approximate number of cows treated on this day " _
                                   & vbNewLine & "of the week for the reproductive management program " _
                                   & vbNewLine & "(e.g., number of cows receiving GnRH and PGF shots when using Ovsynch)."


        sender.Rows(3).Cells(0).ToolTipText = "Approximate number of hours required to perfrom " _
                                    & vbNewLine & "first pregnancy diagnosis after breeding for " _
                                    & vbNewLine & "a specific day of the week"

        sender.Rows(4).Cells(0).ToolTipText = "Approximate number of cows for first pregnancy " _
                                    & vbNewLine & "diagnosis after breeding for a specific day of the week"


    End Sub



    ''' <summary>
    ''' Returns an Object: either the Boolean result of a ping to the host when a network is
    ''' present, or False without pinging at all.
    ''' </summary>
    Private Function conected() As Object

        If My.Computer.Network.IsAvailable Then

            Return My.Computer.Network.Ping(New Uri("http://herdplanner.example"))

        Else

            Return False

        End If

    End Function

    ''' <summary>
    ''' The button and the Update menu item open the same frmUpdater instance.
    ''' </summary>
    Private Sub cmdUpdateCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdateCheck.Click


        frmUpdater.Show()

    End Sub

    Private Sub UpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateToolStripMenuItem.Click


        frmUpdater.Show()
    End Sub
#Region "Validation"


    Private Sub PalpCst_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PalpCst.LostFocus
        ' These handlers run on LostFocus. An empty box is set back to 0, and writing 0 to Text
        ' again keeps the shown text in step with Value.
        If PalpCst.Text = "" Or PalpCst.Value = 0 Then

            PalpCst.Value = 0
            PalpCst.Text = 0
        End If

    End Sub

    ''' <summary>
    ''' Follows the same LostFocus zero-reset rule as PalpCst.
    ''' </summary>
    Private Sub BloodCst2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BloodCst2.LostFocus
        If BloodCst2.Text = "" Or BloodCst2.Value = 0 Then

            BloodCst2.Value = 0
            BloodCst2.Text = 0
        End If
    End Sub

    Private Sub BloodCst_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BloodCst.LostFocus
        If BloodCst.Text = "" Or BloodCst.Value = 0 Then

            BloodCst.Value = 0
            BloodCst.Text = 0
        End If
    End Sub

    Private Sub UltraCst2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraCst2.LostFocus
        If UltraCst2.Text = "" Or UltraCst2.Value = 0 Then

            UltraCst2.Value = 0
            UltraCst2.Text = 0
        End If
    End Sub

    Private Sub UltraCst_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraCst.LostFocus
        If UltraCst.Text = "" Or UltraCst.Value = 0 Then

            UltraCst.Value = 0
            UltraCst.Text = 0
        End If
    End Sub

    Private Sub PalpCst2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PalpCst2.LostFocus
        If PalpCst2.Text = "" Or PalpCst2.Value = 0 Then

            PalpCst2.Value = 0
            PalpCst2.Text = 0
        End If
    End Sub

    Private Sub PalpCst_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PalpCst.ValueChanged

    End Sub

#End Region

#Region "ChekPick Protocol"
    ''' <summary>
    ''' Each group of three cost boxes may have at most one non-zero entry. The four Or clauses
    ''' cover every case with two or three non-zero values. For example, Palp2=5, Ultra2=0 and
    ''' Blood2=3 match the second clause and return False. Palp=0, Ultra=12 and Blood=0 match
    ''' nothing, and if group 2 also passes the result is True. The first group is only checked when
    ''' the second passes.
    ''' </summary>
    Public Function pregValidate() As Boolean


        If (PalpCst2.Value <> 0 And UltraCst2.Value <> 0 And BloodCst2.Value <> 0) Or (PalpCst2.Value <> 0 And UltraCst2.Value = 0 And BloodCst2.Value <> 0) Or (PalpCst2.Value <> 0 And UltraCst2.Value <> 0 And BloodCst2.Value = 0) Or (PalpCst2.Value = 0 And UltraCst2.Value <> 0 And BloodCst2.Value <> 0) Then

            Return False

        ElseIf (PalpCst.Value <> 0 And UltraCst.Value <> 0 And BloodCst.Value <> 0) Or (PalpCst.Value <> 0 And UltraCst.Value = 0 And BloodCst.Value <> 0) Or (PalpCst.Value <> 0 And UltraCst.Value <> 0 And BloodCst.Value = 0) Or (PalpCst.Value = 0 And UltraCst.Value <> 0 And BloodCst.Value <> 0) Then


            Return False

        Else
            Return True

        End If


    End Function
    ''' <summary>
    ''' thresh is untyped and converts on assignment. Setting each control raises its ValueChanged
    ''' handler, but three values of 30 add to 90, so no trimming follows.
    ''' </summary>
    Private Sub setCherryPickHeatBred1(ByVal thresh)


        HBBFP1.Value = thresh
        HBAFP1.Value = thresh
        HBASP1.Value = thresh
    End Sub

    Private Sub setCherryPickHeatBred2(ByVal thresh)


        HBBFP2.Value = thresh
        HBAFP2.Value = thresh
        HBASP2.Value = thresh
    End Sub


    ''' <summary>
    ''' The reset flags are cleared on every toggle. GrpCherry is shown 4 pixels left of and 25
    ''' pixels below the checkbox whenever the box is checked and at least one of the two combos
    ''' ends in "Pick". A group's "before" panel is enabled only when its NDIM1stInj is greater than
    ''' its NumVWP.
    ''' </summary>
    Private Sub ChkCherryPick_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkCherryPick.CheckedChanged
        chkCherryReset1 = False
        chkCherryReset2 = False
        If ChkCherryPick.Checked And CmbFiSer.Text.EndsWith("Pick") And CmbFiSer2.Text.EndsWith("Pick") Then

            GrpCherry.Location = New Point(ChkCherryPick.Location.X - 4, ChkCherryPick.Location.Y + 25)

            ' Both groups qualify, so both before-panels open and both before-reset flags clear.
            ' In the branches below, group 2's panel is checked only when group 1 fails.
            If NDIM1stInj.Value > NumVWP.Value And NDIM1stInj2.Value > NumVWP2.Value Then

                PanChB2.Enabled = True
                PanChB1.Enabled = True
                chkCherryBefReset1 = False
                chkCherryBefReset2 = False
            ElseIf NDIM1stInj.Value > NumVWP.Value Then


                PanChB1.Enabled = True
                chkCherryBefReset1 = False
            Else
                If NDIM1stInj2.Value > NumVWP2.Value Then

                    PanChB2.Enabled = True
                End If

            End If

            GrpCherry.Visible = True

        ElseIf ChkCherryPick.Checked And CmbFiSer.Text.EndsWith("Pick") And Not CmbFiSer2.Text.EndsWith("Pick") Then

            GrpCherry.Location = New Point(ChkCherryPick.Location.X - 4, ChkCherryPick.Location.Y + 25)
            GrpCherry.Visible = True
            PanCherry2.Enabled = False
            If NDIM1stInj.Value > NumVWP.Value Then

                PanChB1.Enabled = True
            End If

        ElseIf ChkCherryPick.Checked And CmbFiSer2.Text.EndsWith("Pick") And Not CmbFiSer.Text.EndsWith("Pick") Then

            GrpCherry.Location = New Point(ChkCherryPick.Location.X - 4, ChkCherryPick.Location.Y + 25)
            GrpCherry.Visible = True
            PanCherry1.Enabled = False
            If NDIM1stInj2.Value > NumVWP2.Value Then

                PanChB2.Enabled = True
            End If


        Else

            GrpCherry.Visible = False
            PanCherry1.Enabled = True
            PanCherry2.Enabled = True
            PanChB1.Enabled = False
            PanChB2.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' The callers pass Decimal control values, which are converted to Integer on the way in.
    ''' </summary>
    Private Function sumCheck(ByVal val1 As Integer, ByVal val2 As Integer, ByVal val3 As Integer) As Integer

        Return val1 + val2 + val3

    End Function


    ''' <summary>
    ''' When the total passes 100, HBASP1 is lowered first and HBAFP1 only when HBASP1 is 0. Each
    ''' single step raises that control's own handler, which keeps trimming. With PanChB1 enabled,
    ''' 40+30+35=105 lowers HBASP1 one step at a time to 30, where the total reaches 100 and the
    ''' chain stops.
    ''' </summary>
    Private Sub HBBFP1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HBBFP1.ValueChanged
        Dim mysum As Integer

        mysum = sumCheck(HBBFP1.Value, HBAFP1.Value, HBASP1.Value)

        If mysum > 100 And HBASP1.Value > 0 Then
            HBASP1.Value = HBASP1.Value - 1
        ElseIf mysum > 100 Then
            HBAFP1.Value = HBAFP1.Value - 1

        End If

    End Sub

    Private Sub HBBFP2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HBBFP2.ValueChanged
        Dim mysum As Integer

        mysum = sumCheck(HBBFP2.Value, HBAFP2.Value, HBASP2.Value)

        If mysum > 100 And HBASP2.Value > 0 Then
            HBASP2.Value = HBASP2.Value - 1
        ElseIf mysum > 100 Then
            HBAFP2.Value = HBAFP2.Value - 1

        End If
    End Sub

    ''' <summary>
    ''' With the before-panel enabled, all three values count: HBASP1 is trimmed first, then HBBFP1.
    ''' With it disabled, HBBFP1 is left out of the sum (passed as 0) and only HBASP1 is lowered,
    ''' without checking it is above 0. For example, 70+40 gives 110, and HBASP1 steps down to 30.
    ''' </summary>
    Private Sub HBAFP1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HBAFP1.ValueChanged
        Dim mysum As Integer

        If PanChB1.Enabled = True Then


            mysum = sumCheck(HBBFP1.Value, HBAFP1.Value, HBASP1.Value)
            If mysum > 100 And HBASP1.Value > 0 Then
                HBASP1.Value = HBASP1.Value - 1
            ElseIf mysum > 100 Then
                HBBFP1.Value = HBBFP1.Value - 1

            End If
        Else


            mysum = sumCheck(0, HBAFP1.Value, HBASP1.Value)

            If mysum > 100 Then

                HBASP1.Value = HBASP1.Value - 1

            End If

        End If

    End Sub

    ''' <summary>
    ''' When enabled, an entry that pushes the total past 100 trims itself, settling at 100 minus
    ''' the other two. When disabled, HBAFP1 gives way instead.
    ''' </summary>
    Private Sub HBASP1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HBASP1.ValueChanged
        Dim mysum As Integer
        If PanChB1.Enabled = True Then
            mysum = sumCheck(HBBFP1.Value, HBAFP1.Value, HBASP1.Value)

            If mysum > 100 Then

                HBASP1.Value = HBASP1.Value - 1

            End If

        Else

            mysum = sumCheck(0, HBAFP1.Value, HBASP1.Value)

            If mysum > 100 Then
                HBAFP1.Value = HBAFP1.Value - 1

            End If

        End If
    End Sub


    ''' <summary>
    ''' Mirrors HBAFP1's rule for group 2, switched by PanChB2.
    ''' </summary>
    Private Sub HBAFP2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HBAFP2.ValueChanged
        Dim mysum As Integer

        If PanChB2.Enabled = True Then


            mysum = sumCheck(HBBFP2.Value, HBAFP2.Value, HBASP2.Value)
            If mysum > 100 And HBASP2.Value > 0 Then

                HBASP2.Value = HBASP2.Value - 1
            ElseIf mysum > 100 Then
                HBBFP2.Value = HBBFP2.Value - 1
            End If

        Else


            mysum = sumCheck(0, HBAFP2.Value, HBASP2.Value)

            If mysum > 100 Then

                HBASP2.Value = HBASP2.Value - 1

            End If

        End If

    End Sub

    ''' <summary>
    ''' Mirrors HBASP1's rule for group 2.
    ''' </summary>
    Private Sub HBASP2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HBASP2.ValueChanged
        Dim mysum As Integer
        If PanChB2.Enabled = True Then
            mysum = sumCheck(HBBFP2.Value, HBAFP2.Value, HBASP2.Value)

            If mysum > 100 Then


                HBASP2.Value = HBASP2.Value - 1
            End If

        Else

            mysum = sumCheck(0, HBAFP2.Value, HBASP2.Value)

            If mysum > 100 Then
                HBAFP2.Value = HBAFP2.Value - 1

            End If

        End If
    End Sub



#End Region

    ''' <summary>
    ''' Whenever NumVWP is above 0, NDIM1stInj is greater than it and NDIM1stInj is not 36, all
    ''' three group-1 percentages are reset to 30, replacing whatever was entered. For example,
    ''' NumVWP=50 and NDIM1stInj=60 give 30/30/30, a total of 90.
    ''' </summary>
    Private Sub NDIM1stInj_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NDIM1stInj.ValueChanged



        If NumVWP.Value > 0 And NDIM1stInj.Value > NumVWP.Value And NDIM1stInj.Value <> 36 Then


            setCherryPickHeatBred1(30)

        End If

    End Sub

    ''' <summary>
    ''' Same preset for group 2, driven by NumVWP2 and NDIM1stInj2.
    ''' </summary>
    Private Sub NDIM1stInj2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NDIM1stInj2.ValueChanged
        If NumVWP2.Value > 0 And NDIM1stInj2.Value > NumVWP2.Value And NDIM1stInj2.Value <> 36 Then


            setCherryPickHeatBred2(30)

        End If
    End Sub

End Class
