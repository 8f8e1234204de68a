' Declares the main window's designer-managed controls and the working state its code shares, as
' one part of the partial class Form1. Every control is a WithEvents field, so handlers anywhere
' in the class can attach to it with Handles clauses. The remaining fields hold flags, counters,
' constants and unsized arrays, many in pairs ending in 1 and 2. Nothing here sets a starting
' value, so Booleans begin False, numbers begin zero, and strings, arrays and object fields begin
' Nothing. The only routine is an external declaration of the Windows GDI BitBlt function.
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Threading
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D, System.Drawing.Imaging
Imports System.Drawing, System.Drawing.Printing
Imports System.Runtime.InteropServices.Marshal
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Math
Imports FormPrinting

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these are WithEvents fields, assigning a new control to one moves its Handles-bound
    ''' event handlers to the new object, and setting it to Nothing detaches them.
    ''' </summary>
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelVersion As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelCopyright As System.Windows.Forms.Label
    Friend WithEvents LabelCompanyName As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents PanelPar As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents CmdPrintDown As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Data21dPR As System.Windows.Forms.DataGridView
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LblProfitCow As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents ChkOwndata As System.Windows.Forms.CheckBox
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LnkPdf As System.Windows.Forms.LinkLabel
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBoxDescription As System.Windows.Forms.TextBox
    Friend WithEvents cmdUpdateCheck As System.Windows.Forms.Button
    Friend WithEvents CmdUpdateTool As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents UpdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A Windows.Forms Timer raises Tick on the UI thread, so its handler can touch controls
    ''' directly, unlike code running on the Thread fields below.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents NumAbort2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumAbort As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ChkCherryPick As System.Windows.Forms.CheckBox
    Friend WithEvents GrpCherry As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Each group of four inputs follows one pattern: a name ending in 1, the same name ending in
    ''' 2, and CR-prefixed versions of both. NumericUpDown.Value is a Decimal, so storing it in the
    ''' Single or Short fields below needs a conversion.
    ''' </summary>
    Friend WithEvents HBAFP2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents HBAFP1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CRHBAFP2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CRHBAFP1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents HBBFP2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents HBBFP1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CRHBBFP2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CRHBBFP1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents HBASP2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents HBASP1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CRHBASP2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CRHBASP1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents PanCherry2 As System.Windows.Forms.Panel
    Friend WithEvents PanCherry1 As System.Windows.Forms.Panel
    Friend WithEvents PanChB2 As System.Windows.Forms.Panel
    Friend WithEvents PanChB1 As System.Windows.Forms.Panel

    ''' <summary>
    ''' These two flags start False until code sets them.
    ''' </summary>
    Private chkCherryReset1 As Boolean
    Private chkCherryReset2 As Boolean

    ''' <summary>
    ''' Both checkThread and backth run off the UI thread. Code on them must reach controls through
    ''' Invoke or BeginInvoke, because Windows Forms controls may only be changed on the thread that
    ''' created them.
    ''' </summary>
    Private checkThread As System.Threading.Thread
    Public internet As Boolean
    Public lactIsChanged As Boolean
    ''' <summary>
    ''' INDVWP is a Byte constant, so any new value must lie between 0 and 255 or the code will not
    ''' compile. Uses of a Const get its value at compile time.
    ''' </summary>
    Const INDVWP As Byte = 50
    ''' <summary>
    ''' These click counters are Shorts. Under VB's default overflow checking, going past 32,767
    ''' throws an OverflowException rather than wrapping.
    ''' </summary>
    Private cntNextclick As Short
    Private cntResultsClick As Short
    Private cntChTitle As Short
    Private cntChRepro As Short
    Private cntReproCmb As Short
    Private TabReproh As TabPage
    Private TabRes As TabPage
    Private fp As FormPrinting.FormPrinting

    ''' <summary>
    ''' Every array field in this class is declared without bounds and stays Nothing until it is
    ''' sized with ReDim or assigned. Indexing one before that throws a NullReferenceException.
    ''' </summary>
    Private pregloc(,) As Integer
    Private VolCull1 As Single
    Private VolCull2 As Single
    Private InvCull1 As Single
    Private InvCull2 As Single
    Private lastvcull1 As Single
    Private Lastvcull2 As Single
    ''' <summary>
    ''' Mortal1 and Mortal2 are three-dimensional, so each element needs three indexes, and ReDim
    ''' Preserve can resize only the last dimension.
    ''' </summary>
    Private Mortal1(,,) As Single
    Private Mortal2(,,) As Single
    Private TotMortal1 As Single
    Private TotMortal2 As Single
    Private ReproPerf1() As Single
    Private ReproPerf2() As Single
    Private ReproPerfDiff() As Single
    Private elapsed As String
    Private backth As System.Threading.Thread
    Private HS As Integer
    Private Nodata As Boolean
    ''' <summary>
    ''' c and milkParr are Public rather than Private, so code outside the form can read and replace
    ''' them. They also start as Nothing.
    ''' </summary>
    Public c() As Double
    Public milkParr(,) As Single
    ''' <summary>
    ''' UU is a fixed Integer constant of 990, and Prog below is a Byte constant of 5.
    ''' </summary>
    Private Const UU As Integer = 990
    Private PercDone As Long
    Private IT As Long
    Private Const Prog As Byte = 5
    ''' <summary>
    ''' Subtracting one DateTime from another yields a TimeSpan, which is the type of elapsed_time.
    ''' </summary>
    Private start_time As DateTime
    Private stop_time As DateTime
    Private elapsed_time As TimeSpan
    ''' <summary>
    ''' PregLen is fixed at 282 and, being a Const, cannot be changed at run time.
    ''' </summary>
    Private Const PregLen As Integer = 282
    Private LastDIM As Integer
    Private LastPreg As Integer
    Private StartCows As Integer
    Private statestart(,) As Integer
    Private ParityArr() As Integer
    Private DIMArr() As Integer
    Private DiPArr() As Integer
    Private HerdArr() As Integer
    Private Mortal As Double
    Private RepCull As Short
    Private SteadyB As Boolean
    Private LastLact As Integer
    Private HeifCHK As Boolean
    Private ResHere As Boolean
    Private RunAfter As Integer
    Private RunCHK As Boolean
    Private VWP1 As Short
    Private VWP2 As Short
    Private RealVWP1 As Short
    Private RealVWP2 As Short
    Private cutOffD1 As Integer
    Private cutOffD2 As Integer
    Private HeiferEnt As Single
    Private cntF As Integer
    Private CntL As Integer
    Private cnt As Long
    ''' <summary>
    ''' repStats1 and repStats2 are three-dimensional Double arrays, while the ReproProg pairs pair
    ''' Integer arrays with String arrays.
    ''' </summary>
    Private repStats1(,,) As Double
    Private repStats2(,,) As Double
    Private ReproProgDyn1() As Integer
    Private ReproProgHor1() As String
    Private ReproProgDyn2() As Integer
    Private ReproProgHor2() As String
    Private int1 As Integer
    Private Int2 As Integer
    Private SurvivalCurve1() As Single
    Private SurvivalCurve2() As Single
    Private CntP1 As Short
    Private CntP2 As Short
    Private RepProg As Repro
    Private AllCosts As DCosts
    Private HeatB As HeatBred
    ''' <summary>
    ''' TOTAL is a Byte constant equal to 1.
    ''' </summary>
    Private Const TOTAL As Byte = 1
    Private Sum1 As Short
    Private Sum2 As Short
    Private FirstAIDist() As Single
    Private afterFirstPGDist() As Single
    Private afterSecondPGDist() As Single
    Private EligibleCowsAI() As Single
    
    Private memoryImage As Image

    ''' <summary>
    ''' BitBlt copies a rectangle of pixels from the source device context to the destination one,
    ''' combining them by the raster operation code dwRop. Both handles must stay valid for the
    ''' whole call and be released by whoever obtained them.
    ''' </summary>
    <DllImport("gdi32.dll", EntryPoint:="BitBlt")> _
    Public Shared Function BitBlt(ByVal hdcDest As IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Long
    End Function
End Class
