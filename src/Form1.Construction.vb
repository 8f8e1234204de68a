Imports System.Threading
Imports System.Drawing.Printing
Imports System.Windows.Forms.DataVisualization.Charting
Imports FormPrinting


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private chkCherryBefReset1 As Boolean = True
    Private chkCherryBefReset2 As Boolean = True
    Dim desktopPath As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)

    Private colRemovedTabs As New Collection ' Collection of tab pages to avoid adding the tab page twice.
    Dim netRevarr(1) As Single
    Dim isDone As Boolean = False

    'Variables

    Dim Cancel As Boolean = False 'used to tell the thread to cancel

    ''' <summary>
    ''' VB bounds are inclusive, so each array holds 10 rows (0-9) by 751 columns (0-750).
    ''' </summary>
    Dim MortalArrA(9, 750) As Double, MortalArrP(9, 750) As Double

    Dim pregChkCost(9, 1, 3) As Single, pregchkCost1(9, 1, 2) As Single, pregchkCost2(9, 1, 2) As Single
    Dim RepCost1(9, 750) As Single, RepCost2(9, 750) As Single
    Dim repProb1(9, 750) As Double, repProb2(9, 750) As Double
    Dim resBefChk1(1, 1), resBefChk2(1, 1) As Single 'resources before check
    Public PregFact1(9, 750), PregFact2(9, 750) As Double
    Dim LeaveA(9, 750) As Double, LeaveA2(9, 750) As Double
    ''' <summary>
    ''' Indexed 0 to 282, so each holds 283 entries.
    ''' </summary>
    Dim pregloss(PregLen) As Double, pregLoss2(PregLen) As Double
    Dim ChkGestCostB As Boolean = False 'makes sure that the check gestation cost is subtracted only once per time step is passed.
    Dim SecAIDist(32) As Single 'Secondary abscission distribution
    Dim PregDyn(750, 4) As Single

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing when the designer created none, and managed parts are
            ' released only when disposing is True.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is still disposed even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
