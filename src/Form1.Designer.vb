Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.LblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Progress = New System.Windows.Forms.ToolStripProgressBar()
        Me.LblStat = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Min = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SlblP1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.CmdUpdateTool = New System.Windows.Forms.ToolStripSplitButton()
        Me.UpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabResult = New System.Windows.Forms.TabPage()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PanelUp = New System.Windows.Forms.Panel()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.DataHeifer = New System.Windows.Forms.DataGridView()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.DataRepSummary = New System.Windows.Forms.DataGridView()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.Data21dPR = New System.Windows.Forms.DataGridView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LblProfitCow = New System.Windows.Forms.Label()
        Me.LblProfit = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ChartEco = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.DataEconomic = New System.Windows.Forms.DataGridView()
        Me.CmdPrint = New System.Windows.Forms.Button()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.DataCulling = New System.Windows.Forms.DataGridView()
        Me.PanelDown = New System.Windows.Forms.Panel()
        Me.CmdPrintDown = New System.Windows.Forms.Button()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.TxtAvgDIM1 = New System.Windows.Forms.Label()
        Me.ChLact1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TxtAvgDIM2 = New System.Windows.Forms.Label()
        Me.ChLact2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.Chparity2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ChParity1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.ChPregDist1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ChPregDist2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ChSurvival = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ChRepro = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TabRun = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.CmdLoad = New System.Windows.Forms.Button()
        Me.TxtProgram = New System.Windows.Forms.TextBox()
        Me.TxtResLoad = New System.Windows.Forms.TextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.OptSeq = New System.Windows.Forms.RadioButton()
        Me.OptPar = New System.Windows.Forms.RadioButton()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.OptEmpi = New System.Windows.Forms.RadioButton()
        Me.OptGal = New System.Windows.Forms.RadioButton()
        Me.OptNrc = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.CmdHifers = New System.Windows.Forms.Button()
        Me.TxtHeifers = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ChkPointBeg = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtPrecise = New System.Windows.Forms.TextBox()
        Me.Txtlastlac = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TxtLastPreg = New System.Windows.Forms.TextBox()
        Me.TxtLastPossibleDIM = New System.Windows.Forms.TextBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TxtMilkY2 = New System.Windows.Forms.TextBox()
        Me.ChkResHere = New System.Windows.Forms.CheckBox()
        Me.ChkHerd = New System.Windows.Forms.CheckBox()
        Me.ChkMilkBot = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtRepCull = New System.Windows.Forms.TextBox()
        Me.TxtData = New System.Windows.Forms.TextBox()
        Me.TxtMilkY1 = New System.Windows.Forms.TextBox()
        Me.CmdMarkov = New System.Windows.Forms.Button()
        Me.CmdInit = New System.Windows.Forms.Button()
        Me.TabRepro = New System.Windows.Forms.TabPage()
        Me.GrpCherry = New System.Windows.Forms.GroupBox()
        Me.PanChB2 = New System.Windows.Forms.Panel()
        Me.HBBFP2 = New System.Windows.Forms.NumericUpDown()
        Me.CRHBBFP2 = New System.Windows.Forms.NumericUpDown()
        Me.PanChB1 = New System.Windows.Forms.Panel()
        Me.HBBFP1 = New System.Windows.Forms.NumericUpDown()
        Me.CRHBBFP1 = New System.Windows.Forms.NumericUpDown()
        Me.PanCherry2 = New System.Windows.Forms.Panel()
        Me.CRHBASP2 = New System.Windows.Forms.NumericUpDown()
        Me.HBASP2 = New System.Windows.Forms.NumericUpDown()
        Me.HBAFP2 = New System.Windows.Forms.NumericUpDown()
        Me.CRHBAFP2 = New System.Windows.Forms.NumericUpDown()
        Me.PanCherry1 = New System.Windows.Forms.Panel()
        Me.HBASP1 = New System.Windows.Forms.NumericUpDown()
        Me.CRHBASP1 = New System.Windows.Forms.NumericUpDown()
        Me.HBAFP1 = New System.Windows.Forms.NumericUpDown()
        Me.CRHBAFP1 = New System.Windows.Forms.NumericUpDown()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ChkOwndata = New System.Windows.Forms.CheckBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.GrpDCost = New System.Windows.Forms.GroupBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.DcostHeatB2 = New System.Windows.Forms.NumericUpDown()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.DcostHeatB = New System.Windows.Forms.NumericUpDown()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.DcostFstTAI2 = New System.Windows.Forms.NumericUpDown()
        Me.DcostSecTAI = New System.Windows.Forms.NumericUpDown()
        Me.DcostFstTAI = New System.Windows.Forms.NumericUpDown()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.DcostSecTAI2 = New System.Windows.Forms.NumericUpDown()
        Me.CmdRes = New System.Windows.Forms.Button()
        Me.GrpEst = New System.Windows.Forms.GroupBox()
        Me.GrpVis = New System.Windows.Forms.GroupBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.HeatDetCst = New System.Windows.Forms.NumericUpDown()
        Me.labHo = New System.Windows.Forms.NumericUpDown()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.HeatDetCst2 = New System.Windows.Forms.NumericUpDown()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.labHo2 = New System.Windows.Forms.NumericUpDown()
        Me.EstDetLab = New System.Windows.Forms.NumericUpDown()
        Me.EstDetLab2 = New System.Windows.Forms.NumericUpDown()
        Me.GrpAct = New System.Windows.Forms.GroupBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.ActSalvage2 = New System.Windows.Forms.NumericUpDown()
        Me.ActSalvage = New System.Windows.Forms.NumericUpDown()
        Me.ActLifeExp2 = New System.Windows.Forms.NumericUpDown()
        Me.ActLifeExp = New System.Windows.Forms.NumericUpDown()
        Me.ActMaint2 = New System.Windows.Forms.NumericUpDown()
        Me.ActMaint = New System.Windows.Forms.NumericUpDown()
        Me.ActMnCst2 = New System.Windows.Forms.NumericUpDown()
        Me.ActMnCst = New System.Windows.Forms.NumericUpDown()
        Me.ActSysCst2 = New System.Windows.Forms.NumericUpDown()
        Me.ActSysCst = New System.Windows.Forms.NumericUpDown()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.ActMonit2 = New System.Windows.Forms.NumericUpDown()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.ActMonit = New System.Windows.Forms.NumericUpDown()
        Me.CmdCancel = New System.Windows.Forms.Button()
        Me.ChkDCost = New System.Windows.Forms.CheckBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.DataHDays = New System.Windows.Forms.DataGridView()
        Me.PicCurrent = New System.Windows.Forms.PictureBox()
        Me.ChkRest = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.DataHdays2 = New System.Windows.Forms.DataGridView()
        Me.PicAlt = New System.Windows.Forms.PictureBox()
        Me.CmdRun2 = New System.Windows.Forms.Button()
        Me.GrpPreg = New System.Windows.Forms.GroupBox()
        Me.BloodCst2 = New System.Windows.Forms.NumericUpDown()
        Me.BloodCst = New System.Windows.Forms.NumericUpDown()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.UltraCst2 = New System.Windows.Forms.NumericUpDown()
        Me.UltraCst = New System.Windows.Forms.NumericUpDown()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.PalpCst2 = New System.Windows.Forms.NumericUpDown()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.PalpCst = New System.Windows.Forms.NumericUpDown()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.GrpSynch = New System.Windows.Forms.GroupBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.hcGCst2 = New System.Windows.Forms.NumericUpDown()
        Me.hcGCst = New System.Windows.Forms.NumericUpDown()
        Me.CIDRCst2 = New System.Windows.Forms.NumericUpDown()
        Me.CIDRCst = New System.Windows.Forms.NumericUpDown()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.PGFCst2 = New System.Windows.Forms.NumericUpDown()
        Me.PGFCst = New System.Windows.Forms.NumericUpDown()
        Me.GnRHCst2 = New System.Windows.Forms.NumericUpDown()
        Me.GnRHCst = New System.Windows.Forms.NumericUpDown()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.labInj2 = New System.Windows.Forms.NumericUpDown()
        Me.labInj = New System.Windows.Forms.NumericUpDown()
        Me.GrpAI = New System.Windows.Forms.GroupBox()
        Me.NumLabAI2 = New System.Windows.Forms.NumericUpDown()
        Me.NumLabAI = New System.Windows.Forms.NumericUpDown()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.NumSemen2 = New System.Windows.Forms.NumericUpDown()
        Me.NumSemen = New System.Windows.Forms.NumericUpDown()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.CmdReproShow = New System.Windows.Forms.Button()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.ChkCherryPick = New System.Windows.Forms.CheckBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.ChkGestCost2 = New System.Windows.Forms.ComboBox()
        Me.ChkGestCost = New System.Windows.Forms.ComboBox()
        Me.CmbSecSer2 = New System.Windows.Forms.ComboBox()
        Me.CmbFiSer2 = New System.Windows.Forms.ComboBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.PanReps = New System.Windows.Forms.Panel()
        Me.NumAbort2 = New System.Windows.Forms.NumericUpDown()
        Me.NumAbort = New System.Windows.Forms.NumericUpDown()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.PanRep2 = New System.Windows.Forms.Panel()
        Me.PanHsec2 = New System.Windows.Forms.Panel()
        Me.CRSecSerTAI2 = New System.Windows.Forms.NumericUpDown()
        Me.CRHBAFTAI2 = New System.Windows.Forms.NumericUpDown()
        Me.HBAFTAI2 = New System.Windows.Forms.NumericUpDown()
        Me.CmbWeekday2 = New System.Windows.Forms.ComboBox()
        Me.CRFSerTAI2 = New System.Windows.Forms.NumericUpDown()
        Me.HBBFTAI2 = New System.Windows.Forms.NumericUpDown()
        Me.CRHBBFTAI2 = New System.Windows.Forms.NumericUpDown()
        Me.NDIM1stInj2 = New System.Windows.Forms.NumericUpDown()
        Me.NIBI2 = New System.Windows.Forms.NumericUpDown()
        Me.PanRep = New System.Windows.Forms.Panel()
        Me.PanHsec = New System.Windows.Forms.Panel()
        Me.CRSecSerTAI = New System.Windows.Forms.NumericUpDown()
        Me.CRHBAFTAI = New System.Windows.Forms.NumericUpDown()
        Me.HBAFTAI = New System.Windows.Forms.NumericUpDown()
        Me.CmbWeekday = New System.Windows.Forms.ComboBox()
        Me.CRFSerTAI = New System.Windows.Forms.NumericUpDown()
        Me.HBBFTAI = New System.Windows.Forms.NumericUpDown()
        Me.CRHBBFTAI = New System.Windows.Forms.NumericUpDown()
        Me.NDIM1stInj = New System.Windows.Forms.NumericUpDown()
        Me.NIBI = New System.Windows.Forms.NumericUpDown()
        Me.Lbl13 = New System.Windows.Forms.Label()
        Me.Lbl12 = New System.Windows.Forms.Label()
        Me.Lbl11 = New System.Windows.Forms.Label()
        Me.Lbl10 = New System.Windows.Forms.Label()
        Me.Lbl8 = New System.Windows.Forms.Label()
        Me.Lbl9 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Lbl6 = New System.Windows.Forms.Label()
        Me.Lbl7 = New System.Windows.Forms.Label()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.ThPdiag2 = New System.Windows.Forms.NumericUpDown()
        Me.ThPdiag = New System.Windows.Forms.NumericUpDown()
        Me.FsPdiag2 = New System.Windows.Forms.NumericUpDown()
        Me.FsPdiag = New System.Windows.Forms.NumericUpDown()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.SecPdiag2 = New System.Windows.Forms.NumericUpDown()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.SecPdiag = New System.Windows.Forms.NumericUpDown()
        Me.NumMilk2 = New System.Windows.Forms.NumericUpDown()
        Me.DIMCut2 = New System.Windows.Forms.NumericUpDown()
        Me.NumMilk = New System.Windows.Forms.NumericUpDown()
        Me.DIMCut = New System.Windows.Forms.NumericUpDown()
        Me.EstrCycleD2 = New System.Windows.Forms.NumericUpDown()
        Me.EstrCycleD = New System.Windows.Forms.NumericUpDown()
        Me.Lbl5 = New System.Windows.Forms.Label()
        Me.Lbl4 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.NumVWP2 = New System.Windows.Forms.NumericUpDown()
        Me.NumVWP = New System.Windows.Forms.NumericUpDown()
        Me.Lbl3 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.CmbSecSer = New System.Windows.Forms.ComboBox()
        Me.CmbFiSer = New System.Windows.Forms.ComboBox()
        Me.Lbl2 = New System.Windows.Forms.Label()
        Me.Lbl1 = New System.Windows.Forms.Label()
        Me.panHeat = New System.Windows.Forms.Panel()
        Me.PanHeat2 = New System.Windows.Forms.Panel()
        Me.NumInEst2 = New System.Windows.Forms.NumericUpDown()
        Me.NumCREst2 = New System.Windows.Forms.NumericUpDown()
        Me.PanHeat1 = New System.Windows.Forms.Panel()
        Me.NumInEst = New System.Windows.Forms.NumericUpDown()
        Me.NumCREst = New System.Windows.Forms.NumericUpDown()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.TabBasePar = New System.Windows.Forms.TabPage()
        Me.PanelPar = New System.Windows.Forms.Panel()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.ChLact = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.CmbLact = New System.Windows.Forms.ComboBox()
        Me.GridLact = New System.Windows.Forms.DataGridView()
        Me.CmdPrintPar = New System.Windows.Forms.Button()
        Me.CmdNextRep = New System.Windows.Forms.Button()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TxtSV = New System.Windows.Forms.NumericUpDown()
        Me.TxtHeifer = New System.Windows.Forms.NumericUpDown()
        Me.TxtMaleC = New System.Windows.Forms.NumericUpDown()
        Me.TxtFemaleC = New System.Windows.Forms.NumericUpDown()
        Me.TxtDryPer = New System.Windows.Forms.NumericUpDown()
        Me.TxtFeed = New System.Windows.Forms.NumericUpDown()
        Me.TxtMilk = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.TxtStillBirth = New System.Windows.Forms.NumericUpDown()
        Me.TxtMortality = New System.Windows.Forms.NumericUpDown()
        Me.TxtVolCull = New System.Windows.Forms.NumericUpDown()
        Me.TxtBW = New System.Windows.Forms.NumericUpDown()
        Me.TxtHerdNum = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TabPar = New System.Windows.Forms.TabControl()
        Me.TabAbout = New System.Windows.Forms.TabPage()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.cmdUpdateCheck = New System.Windows.Forms.Button()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.LnkPdf = New System.Windows.Forms.LinkLabel()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.TextBoxDescription = New System.Windows.Forms.TextBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.LabelVersion = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.LabelCopyright = New System.Windows.Forms.Label()
        Me.LabelCompanyName = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip1.SuspendLayout()
        Me.TabResult.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.PanelUp.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        CType(Me.DataHeifer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox15.SuspendLayout()
        CType(Me.DataRepSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox22.SuspendLayout()
        CType(Me.Data21dPR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartEco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox21.SuspendLayout()
        CType(Me.DataEconomic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox25.SuspendLayout()
        CType(Me.DataCulling, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDown.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        CType(Me.ChLact1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChLact2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox19.SuspendLayout()
        CType(Me.Chparity2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChParity1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        CType(Me.ChPregDist1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChPregDist2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChSurvival, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChRepro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabRun.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabRepro.SuspendLayout()
        Me.GrpCherry.SuspendLayout()
        Me.PanChB2.SuspendLayout()
        CType(Me.HBBFP2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRHBBFP2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanChB1.SuspendLayout()
        CType(Me.HBBFP1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRHBBFP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanCherry2.SuspendLayout()
        CType(Me.CRHBASP2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HBASP2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HBAFP2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRHBAFP2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanCherry1.SuspendLayout()
        CType(Me.HBASP1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRHBASP1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HBAFP1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRHBAFP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox17.SuspendLayout()
        Me.GrpDCost.SuspendLayout()
        CType(Me.DcostHeatB2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DcostHeatB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DcostFstTAI2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DcostSecTAI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DcostFstTAI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DcostSecTAI2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpEst.SuspendLayout()
        Me.GrpVis.SuspendLayout()
        CType(Me.HeatDetCst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.labHo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeatDetCst2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.labHo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EstDetLab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EstDetLab2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpAct.SuspendLayout()
        CType(Me.ActSalvage2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActSalvage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActLifeExp2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActLifeExp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActMaint2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActMaint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActMnCst2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActMnCst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActSysCst2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActSysCst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActMonit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActMonit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.DataHDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.DataHdays2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicAlt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpPreg.SuspendLayout()
        CType(Me.BloodCst2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BloodCst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCst2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PalpCst2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PalpCst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSynch.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.hcGCst2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.hcGCst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CIDRCst2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CIDRCst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PGFCst2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PGFCst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GnRHCst2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GnRHCst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.labInj2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.labInj, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpAI.SuspendLayout()
        CType(Me.NumLabAI2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumLabAI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumSemen2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumSemen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.PanReps.SuspendLayout()
        CType(Me.NumAbort2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumAbort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanRep2.SuspendLayout()
        Me.PanHsec2.SuspendLayout()
        CType(Me.CRSecSerTAI2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRHBAFTAI2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HBAFTAI2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRFSerTAI2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HBBFTAI2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRHBBFTAI2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NDIM1stInj2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NIBI2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanRep.SuspendLayout()
        Me.PanHsec.SuspendLayout()
        CType(Me.CRSecSerTAI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRHBAFTAI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HBAFTAI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRFSerTAI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HBBFTAI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRHBBFTAI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NDIM1stInj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NIBI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox16.SuspendLayout()
        CType(Me.ThPdiag2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThPdiag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FsPdiag2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FsPdiag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecPdiag2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecPdiag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMilk2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DIMCut2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMilk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DIMCut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EstrCycleD2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EstrCycleD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumVWP2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumVWP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panHeat.SuspendLayout()
        Me.PanHeat2.SuspendLayout()
        CType(Me.NumInEst2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumCREst2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanHeat1.SuspendLayout()
        CType(Me.NumInEst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumCREst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabBasePar.SuspendLayout()
        Me.PanelPar.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        CType(Me.ChLact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLact, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox13.SuspendLayout()
        CType(Me.TxtSV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtHeifer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMaleC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFemaleC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDryPer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMilk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        CType(Me.TxtStillBirth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMortality, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtVolCull, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtBW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtHerdNum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPar.SuspendLayout()
        Me.TabAbout.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblStatus, Me.Progress, Me.LblStat, Me.Min, Me.SlblP1, Me.CmdUpdateTool})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 617)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1252, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'LblStatus
        '
        Me.LblStatus.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStatus.Name = "LblStatus"
        Me.LblStatus.Size = New System.Drawing.Size(39, 17)
        Me.LblStatus.Text = "Ready"
        '
        'Progress
        '
        Me.Progress.BackColor = System.Drawing.SystemColors.Control
        Me.Progress.Name = "Progress"
        Me.Progress.Size = New System.Drawing.Size(100, 16)
        Me.Progress.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'LblStat
        '
        Me.LblStat.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStat.Name = "LblStat"
        Me.LblStat.Size = New System.Drawing.Size(15, 17)
        Me.LblStat.Text = "0"
        '
        'Min
        '
        Me.Min.Name = "Min"
        Me.Min.Size = New System.Drawing.Size(0, 17)
        '
        'SlblP1
        '
        Me.SlblP1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SlblP1.Name = "SlblP1"
        Me.SlblP1.Size = New System.Drawing.Size(15, 17)
        Me.SlblP1.Text = "0"
        '
        'CmdUpdateTool
        '
        Me.CmdUpdateTool.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UpdateToolStripMenuItem})
        Me.CmdUpdateTool.Enabled = False
        Me.CmdUpdateTool.Image = CType(resources.GetObject("CmdUpdateTool.Image"), System.Drawing.Image)
        Me.CmdUpdateTool.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdUpdateTool.Name = "CmdUpdateTool"
        Me.CmdUpdateTool.Size = New System.Drawing.Size(48, 20)
        Me.CmdUpdateTool.Text = "..."
        '
        'UpdateToolStripMenuItem
        '
        Me.UpdateToolStripMenuItem.Name = "UpdateToolStripMenuItem"
        Me.UpdateToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
        Me.UpdateToolStripMenuItem.Text = "update"
        '
        'TabResult
        '
        Me.TabResult.AutoScroll = True
        Me.TabResult.BackColor = System.Drawing.SystemColors.Control
        Me.TabResult.Controls.Add(Me.Panel4)
        Me.TabResult.Location = New System.Drawing.Point(4, 25)
        Me.TabResult.Name = "TabResult"
        Me.TabResult.Padding = New System.Windows.Forms.Padding(3)
        Me.TabResult.Size = New System.Drawing.Size(1244, 610)
        Me.TabResult.TabIndex = 2
        Me.TabResult.Text = "Results"
        '
        'Panel4
        '
        Me.Panel4.AutoScroll = True
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.PanelUp)
        Me.Panel4.Controls.Add(Me.PanelDown)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(3, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1238, 604)
        Me.Panel4.TabIndex = 46
        '
        'PanelUp
        '
        Me.PanelUp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelUp.Controls.Add(Me.GroupBox26)
        Me.PanelUp.Controls.Add(Me.GroupBox15)
        Me.PanelUp.Controls.Add(Me.GroupBox22)
        Me.PanelUp.Controls.Add(Me.CmdPrint)
        Me.PanelUp.Controls.Add(Me.GroupBox25)
        Me.PanelUp.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelUp.Location = New System.Drawing.Point(0, 0)
        Me.PanelUp.Name = "PanelUp"
        Me.PanelUp.Size = New System.Drawing.Size(1217, 610)
        Me.PanelUp.TabIndex = 44
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.DataHeifer)
        Me.GroupBox26.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox26.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox26.Location = New System.Drawing.Point(680, 438)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(530, 123)
        Me.GroupBox26.TabIndex = 44
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "Heifer Supply and Demand"
        '
        'DataHeifer
        '
        Me.DataHeifer.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataHeifer.Location = New System.Drawing.Point(6, 21)
        Me.DataHeifer.Name = "DataHeifer"
        Me.DataHeifer.Size = New System.Drawing.Size(512, 97)
        Me.DataHeifer.TabIndex = 2
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.DataRepSummary)
        Me.GroupBox15.Font = New System.Drawing.Font("Arial", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox15.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox15.Location = New System.Drawing.Point(1, 272)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(672, 339)
        Me.GroupBox15.TabIndex = 25
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Reproductive Programs Summary"
        '
        'DataRepSummary
        '
        Me.DataRepSummary.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataRepSummary.Location = New System.Drawing.Point(3, 24)
        Me.DataRepSummary.Name = "DataRepSummary"
        Me.DataRepSummary.Size = New System.Drawing.Size(632, 304)
        Me.DataRepSummary.TabIndex = 2
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.Data21dPR)
        Me.GroupBox22.Controls.Add(Me.Panel3)
        Me.GroupBox22.Controls.Add(Me.ChartEco)
        Me.GroupBox22.Controls.Add(Me.GroupBox21)
        Me.GroupBox22.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox22.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox22.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox22.Location = New System.Drawing.Point(1, -1)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(1206, 273)
        Me.GroupBox22.TabIndex = 41
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "Economic Results"
        '
        'Data21dPR
        '
        Me.Data21dPR.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Data21dPR.Location = New System.Drawing.Point(676, 185)
        Me.Data21dPR.Name = "Data21dPR"
        Me.Data21dPR.Size = New System.Drawing.Size(354, 90)
        Me.Data21dPR.TabIndex = 2
        Me.Data21dPR.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.LblProfitCow)
        Me.Panel3.Controls.Add(Me.LblProfit)
        Me.Panel3.Controls.Add(Me.PictureBox7)
        Me.Panel3.Controls.Add(Me.PictureBox1)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.ForeColor = System.Drawing.Color.Blue
        Me.Panel3.Location = New System.Drawing.Point(365, 28)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(302, 226)
        Me.Panel3.TabIndex = 40
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(3, 170)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(91, 19)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "$/cow/year"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(3, 79)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(94, 19)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "$/herd/year"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(-1, 79)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(94, 19)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "$/herd/year"
        '
        'LblProfitCow
        '
        Me.LblProfitCow.BackColor = System.Drawing.Color.Gold
        Me.LblProfitCow.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblProfitCow.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProfitCow.Location = New System.Drawing.Point(179, 145)
        Me.LblProfitCow.Name = "LblProfitCow"
        Me.LblProfitCow.Size = New System.Drawing.Size(116, 67)
        Me.LblProfitCow.TabIndex = 2
        Me.LblProfitCow.Text = "Label26"
        Me.LblProfitCow.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProfit
        '
        Me.LblProfit.BackColor = System.Drawing.Color.Gold
        Me.LblProfit.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblProfit.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProfit.Location = New System.Drawing.Point(179, 54)
        Me.LblProfit.Name = "LblProfit"
        Me.LblProfit.Size = New System.Drawing.Size(116, 67)
        Me.LblProfit.TabIndex = 2
        Me.LblProfit.Text = "Label26"
        Me.LblProfit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.InitialImage = CType(resources.GetObject("PictureBox7.InitialImage"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(109, 145)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(59, 67)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox7.TabIndex = 1
        Me.PictureBox7.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(109, 54)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(59, 67)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(25, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(248, 38)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Profit made by switching to the " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Alternative program"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChartEco
        '
        Me.ChartEco.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChartEco.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChartEco.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        Me.ChartEco.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ChartEco.BackImageWrapMode = System.Windows.Forms.DataVisualization.Charting.ChartImageWrapMode.Scaled
        Me.ChartEco.BorderlineColor = System.Drawing.SystemColors.ActiveCaption
        Me.ChartEco.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        Me.ChartEco.BorderSkin.BackColor = System.Drawing.Color.Transparent
        Me.ChartEco.BorderSkin.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        Me.ChartEco.BorderSkin.BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.DarkDownwardDiagonal
        Me.ChartEco.BorderSkin.PageColor = System.Drawing.Color.Transparent
        Me.ChartEco.BorderSkin.SkinStyle = System.Windows.Forms.DataVisualization.Charting.BorderSkinStyle.Emboss
        ChartArea1.Name = "ChartArea1"
        Me.ChartEco.ChartAreas.Add(ChartArea1)
        Me.ChartEco.Cursor = System.Windows.Forms.Cursors.Default
        Legend1.Name = "Legend1"
        Me.ChartEco.Legends.Add(Legend1)
        Me.ChartEco.Location = New System.Drawing.Point(0, 28)
        Me.ChartEco.Name = "ChartEco"
        Me.ChartEco.RightToLeft = System.Windows.Forms.RightToLeft.No
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Me.ChartEco.Series.Add(Series1)
        Me.ChartEco.Size = New System.Drawing.Size(369, 236)
        Me.ChartEco.TabIndex = 37
        Me.ChartEco.Text = "Milk Yeild"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.DataEconomic)
        Me.GroupBox21.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox21.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox21.Location = New System.Drawing.Point(672, 19)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(518, 169)
        Me.GroupBox21.TabIndex = 39
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "Contribution to Net Value "
        '
        'DataEconomic
        '
        Me.DataEconomic.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataEconomic.Location = New System.Drawing.Point(4, 21)
        Me.DataEconomic.Name = "DataEconomic"
        Me.DataEconomic.Size = New System.Drawing.Size(502, 139)
        Me.DataEconomic.TabIndex = 1
        '
        'CmdPrint
        '
        Me.CmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdPrint.Location = New System.Drawing.Point(1111, 567)
        Me.CmdPrint.Name = "CmdPrint"
        Me.CmdPrint.Size = New System.Drawing.Size(99, 22)
        Me.CmdPrint.TabIndex = 41
        Me.CmdPrint.Text = "Capture Panel"
        Me.ToolTip1.SetToolTip(Me.CmdPrint, "Change the form size to just the upper panel")
        Me.CmdPrint.UseVisualStyleBackColor = True
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.DataCulling)
        Me.GroupBox25.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox25.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox25.Location = New System.Drawing.Point(680, 292)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(530, 142)
        Me.GroupBox25.TabIndex = 44
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "Cows Leaving the Herd"
        '
        'DataCulling
        '
        Me.DataCulling.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataCulling.Location = New System.Drawing.Point(6, 22)
        Me.DataCulling.Name = "DataCulling"
        Me.DataCulling.Size = New System.Drawing.Size(518, 113)
        Me.DataCulling.TabIndex = 2
        '
        'PanelDown
        '
        Me.PanelDown.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelDown.Controls.Add(Me.CmdPrintDown)
        Me.PanelDown.Controls.Add(Me.GroupBox24)
        Me.PanelDown.Controls.Add(Me.GroupBox23)
        Me.PanelDown.Location = New System.Drawing.Point(0, 598)
        Me.PanelDown.Name = "PanelDown"
        Me.PanelDown.Size = New System.Drawing.Size(1217, 705)
        Me.PanelDown.TabIndex = 45
        '
        'CmdPrintDown
        '
        Me.CmdPrintDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdPrintDown.Location = New System.Drawing.Point(1111, 669)
        Me.CmdPrintDown.Name = "CmdPrintDown"
        Me.CmdPrintDown.Size = New System.Drawing.Size(99, 22)
        Me.CmdPrintDown.TabIndex = 42
        Me.CmdPrintDown.Text = "Capture Panel"
        Me.ToolTip1.SetToolTip(Me.CmdPrintDown, "Change the form size to just the lower panel")
        Me.CmdPrintDown.UseVisualStyleBackColor = True
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.GroupBox20)
        Me.GroupBox24.Controls.Add(Me.GroupBox19)
        Me.GroupBox24.Font = New System.Drawing.Font("Arial", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox24.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox24.Location = New System.Drawing.Point(4, 327)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(1208, 346)
        Me.GroupBox24.TabIndex = 44
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "Herd Structure"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.TxtAvgDIM1)
        Me.GroupBox20.Controls.Add(Me.ChLact1)
        Me.GroupBox20.Controls.Add(Me.TxtAvgDIM2)
        Me.GroupBox20.Controls.Add(Me.ChLact2)
        Me.GroupBox20.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox20.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox20.Location = New System.Drawing.Point(3, 26)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(569, 314)
        Me.GroupBox20.TabIndex = 38
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "Distribution of cows by lactational status"
        '
        'TxtAvgDIM1
        '
        Me.TxtAvgDIM1.AutoSize = True
        Me.TxtAvgDIM1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.TxtAvgDIM1.Location = New System.Drawing.Point(93, 276)
        Me.TxtAvgDIM1.Name = "TxtAvgDIM1"
        Me.TxtAvgDIM1.Size = New System.Drawing.Size(40, 18)
        Me.TxtAvgDIM1.TabIndex = 39
        Me.TxtAvgDIM1.Text = "DIM "
        Me.TxtAvgDIM1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChLact1
        '
        Me.ChLact1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChLact1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChLact1.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        Me.ChLact1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ChLact1.BackImageWrapMode = System.Windows.Forms.DataVisualization.Charting.ChartImageWrapMode.Scaled
        Me.ChLact1.BorderlineColor = System.Drawing.SystemColors.ActiveCaption
        Me.ChLact1.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        Me.ChLact1.BorderSkin.BackColor = System.Drawing.Color.Transparent
        Me.ChLact1.BorderSkin.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        Me.ChLact1.BorderSkin.BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.DarkDownwardDiagonal
        Me.ChLact1.BorderSkin.PageColor = System.Drawing.Color.Transparent
        Me.ChLact1.BorderSkin.SkinStyle = System.Windows.Forms.DataVisualization.Charting.BorderSkinStyle.Emboss
        ChartArea3.Name = "ChartArea1"
        Me.ChLact1.ChartAreas.Add(ChartArea3)
        Me.ChLact1.Cursor = System.Windows.Forms.Cursors.Default
        Legend2.Name = "Legend1"
        Me.ChLact1.Legends.Add(Legend2)
        Me.ChLact1.Location = New System.Drawing.Point(-2, 22)
        Me.ChLact1.Name = "ChLact1"
        Me.ChLact1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series2.Legend = "Legend1"
        Series2.Name = "Series1"
        Me.ChLact1.Series.Add(Series2)
        Me.ChLact1.Size = New System.Drawing.Size(290, 280)
        Me.ChLact1.TabIndex = 37
        Me.ChLact1.Text = "Milk Yeild"
        '
        'TxtAvgDIM2
        '
        Me.TxtAvgDIM2.AutoSize = True
        Call Me.InitializeChartsAndRunTab()
        Call Me.InitializeReproCosts()
        Call Me.InitializeReproPrograms()
        Call Me.InitializeBaseParameters()
        Call Me.InitializeAbout()
    End Sub

End Class
