<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReproForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ChkGestCost = New System.Windows.Forms.CheckBox()
        Me.EstrCycleD = New System.Windows.Forms.NumericUpDown()
        Me.NIBI = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NumVWP = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.Costs = New System.Windows.Forms.GroupBox()
        Me.BloodCst = New System.Windows.Forms.NumericUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.UltraCst = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.PalpCst = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.NumericUpDown10 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown9 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ThPdiag = New System.Windows.Forms.NumericUpDown()
        Me.FsPdiag = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.SecPdiag = New System.Windows.Forms.NumericUpDown()
        Me.CRHBAFTAI = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CRSecSerTAI = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.HBAFTAI = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CmdShow = New System.Windows.Forms.Button()
        Me.DataRepDyn = New System.Windows.Forms.DataGridView()
        Me.CmbSecSer = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.DataHdays = New System.Windows.Forms.DataGridView()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GprHeatBred2 = New System.Windows.Forms.GroupBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.NumInEst2 = New System.Windows.Forms.NumericUpDown()
        Me.NumCREst2 = New System.Windows.Forms.NumericUpDown()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Gpr2ndProg = New System.Windows.Forms.GroupBox()
        Me.DIM1stTAI = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.hcGCst = New System.Windows.Forms.NumericUpDown()
        Me.CIDRCst = New System.Windows.Forms.NumericUpDown()
        Me.AICst = New System.Windows.Forms.NumericUpDown()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.PGFCst = New System.Windows.Forms.NumericUpDown()
        Me.GnRHCst = New System.Windows.Forms.NumericUpDown()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.DataPDays = New System.Windows.Forms.DataGridView()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GprHeatBred1 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.NumInEst = New System.Windows.Forms.NumericUpDown()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.NumCREst = New System.Windows.Forms.NumericUpDown()
        Me.Gpr1stProg = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.CmbWeekday = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CRFSerTAI = New System.Windows.Forms.NumericUpDown()
        Me.NDIM1stInj = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.HBBFTAI = New System.Windows.Forms.NumericUpDown()
        Me.CRHBBFTAI = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CmbFiSer = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Txt39 = New System.Windows.Forms.TextBox()
        Me.Txt67 = New System.Windows.Forms.TextBox()
        Me.Txt221 = New System.Windows.Forms.TextBox()
        Me.TxtAccumPer = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.CmdPrint = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.EstrCycleD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NIBI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumVWP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Costs.SuspendLayout()
        CType(Me.BloodCst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PalpCst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.ThPdiag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FsPdiag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecPdiag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRHBAFTAI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRSecSerTAI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HBAFTAI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataRepDyn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataHdays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GprHeatBred2.SuspendLayout()
        CType(Me.NumInEst2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumCREst2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpr2ndProg.SuspendLayout()
        CType(Me.DIM1stTAI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.hcGCst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CIDRCst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AICst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PGFCst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GnRHCst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataPDays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GprHeatBred1.SuspendLayout()
        CType(Me.NumInEst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumCREst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpr1stProg.SuspendLayout()
        CType(Me.CRFSerTAI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NDIM1stInj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HBBFTAI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRHBBFTAI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ChkGestCost)
        Me.GroupBox1.Controls.Add(Me.EstrCycleD)
        Me.GroupBox1.Controls.Add(Me.NIBI)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.NumVWP)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 212)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(309, 144)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Reproductive Parameters"
        '
        'ChkGestCost
        '
        Me.ChkGestCost.AutoSize = True
        Me.ChkGestCost.Location = New System.Drawing.Point(10, 113)
        Me.ChkGestCost.Name = "ChkGestCost"
        Me.ChkGestCost.Size = New System.Drawing.Size(220, 17)
        Me.ChkGestCost.TabIndex = 14
        Me.ChkGestCost.Text = "Resynch begins before peg check"
        Me.ChkGestCost.UseVisualStyleBackColor = True
        '
        'EstrCycleD
        '
        Me.EstrCycleD.Location = New System.Drawing.Point(230, 52)
        Me.EstrCycleD.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.EstrCycleD.Name = "EstrCycleD"
        Me.EstrCycleD.Size = New System.Drawing.Size(45, 20)
        Me.EstrCycleD.TabIndex = 13
        Me.EstrCycleD.Value = New Decimal(New Integer() {22, 0, 0, 0})
        '
        'NIBI
        '
        Me.NIBI.Location = New System.Drawing.Point(230, 87)
        Me.NIBI.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.NIBI.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NIBI.Name = "NIBI"
        Me.NIBI.Size = New System.Drawing.Size(45, 20)
        Me.NIBI.TabIndex = 9
        Me.NIBI.Value = New Decimal(New Integer() {42, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 89)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(148, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Interbreeding Interval (d)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(155, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Estrous Cycle Duration (d)"
        '
        'NumVWP
        '
        Me.NumVWP.Location = New System.Drawing.Point(230, 13)
        Me.NumVWP.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.NumVWP.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumVWP.Name = "NumVWP"
        Me.NumVWP.Size = New System.Drawing.Size(45, 20)
        Me.NumVWP.TabIndex = 3
        Me.NumVWP.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "VWP (d)"
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.Location = New System.Drawing.Point(230, 107)
        Me.NumericUpDown3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(45, 20)
        Me.NumericUpDown3.TabIndex = 11
        Me.NumericUpDown3.Value = New Decimal(New Integer() {80, 0, 0, 0})
        '
        'Costs
        '
        Me.Costs.Controls.Add(Me.BloodCst)
        Me.Costs.Controls.Add(Me.Label18)
        Me.Costs.Controls.Add(Me.UltraCst)
        Me.Costs.Controls.Add(Me.Label17)
        Me.Costs.Controls.Add(Me.PalpCst)
        Me.Costs.Controls.Add(Me.Label16)
        Me.Costs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Costs.ForeColor = System.Drawing.Color.Blue
        Me.Costs.Location = New System.Drawing.Point(3, 521)
        Me.Costs.Name = "Costs"
        Me.Costs.Size = New System.Drawing.Size(162, 108)
        Me.Costs.TabIndex = 20
        Me.Costs.TabStop = False
        Me.Costs.Text = "Pregnancy check costs"
        '
        'BloodCst
        '
        Me.BloodCst.Location = New System.Drawing.Point(107, 76)
        Me.BloodCst.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.BloodCst.Name = "BloodCst"
        Me.BloodCst.Size = New System.Drawing.Size(45, 20)
        Me.BloodCst.TabIndex = 7
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(7, 80)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(116, 13)
        Me.Label18.TabIndex = 6
        Me.Label18.Text = "Blood Test ($/cow)"
        '
        'UltraCst
        '
        Me.UltraCst.Location = New System.Drawing.Point(107, 43)
        Me.UltraCst.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.UltraCst.Name = "UltraCst"
        Me.UltraCst.Size = New System.Drawing.Size(45, 20)
        Me.UltraCst.TabIndex = 5
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(7, 50)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(104, 13)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "Ultrasound ($/hr)"
        '
        'PalpCst
        '
        Me.PalpCst.Location = New System.Drawing.Point(107, 17)
        Me.PalpCst.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.PalpCst.Name = "PalpCst"
        Me.PalpCst.Size = New System.Drawing.Size(45, 20)
        Me.PalpCst.TabIndex = 3
        Me.PalpCst.Value = New Decimal(New Integer() {105, 0, 0, 0})
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(7, 23)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(96, 13)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "Palpation ($/hr)"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label37)
        Me.GroupBox5.Controls.Add(Me.NumericUpDown10)
        Me.GroupBox5.Controls.Add(Me.NumericUpDown9)
        Me.GroupBox5.Controls.Add(Me.NumericUpDown8)
        Me.GroupBox5.Controls.Add(Me.NumericUpDown5)
        Me.GroupBox5.Controls.Add(Me.NumericUpDown6)
        Me.GroupBox5.Controls.Add(Me.Label42)
        Me.GroupBox5.Controls.Add(Me.Label41)
        Me.GroupBox5.Controls.Add(Me.Label40)
        Me.GroupBox5.Controls.Add(Me.Label38)
        Me.GroupBox5.Controls.Add(Me.Label39)
        Me.GroupBox5.Controls.Add(Me.NumericUpDown7)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox5.Location = New System.Drawing.Point(729, 414)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(316, 215)
        Me.GroupBox5.TabIndex = 24
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Activity Monitors for Heat Detection"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(10, 27)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(95, 13)
        Me.Label37.TabIndex = 13
        Me.Label37.Text = "System Cost ($)"
        '
        'NumericUpDown10
        '
        Me.NumericUpDown10.Location = New System.Drawing.Point(215, 178)
        Me.NumericUpDown10.Name = "NumericUpDown10"
        Me.NumericUpDown10.Size = New System.Drawing.Size(88, 20)
        Me.NumericUpDown10.TabIndex = 18
        Me.NumericUpDown10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NumericUpDown9
        '
        Me.NumericUpDown9.Location = New System.Drawing.Point(215, 150)
        Me.NumericUpDown9.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.NumericUpDown9.Name = "NumericUpDown9"
        Me.NumericUpDown9.Size = New System.Drawing.Size(88, 20)
        Me.NumericUpDown9.TabIndex = 18
        Me.NumericUpDown9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NumericUpDown8
        '
        Me.NumericUpDown8.Location = New System.Drawing.Point(215, 122)
        Me.NumericUpDown8.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.NumericUpDown8.Size = New System.Drawing.Size(88, 20)
        Me.NumericUpDown8.TabIndex = 18
        Me.NumericUpDown8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.Location = New System.Drawing.Point(215, 89)
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(88, 20)
        Me.NumericUpDown5.TabIndex = 18
        Me.NumericUpDown5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.Location = New System.Drawing.Point(215, 25)
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(88, 20)
        Me.NumericUpDown6.TabIndex = 14
        Me.NumericUpDown6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(10, 180)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(110, 13)
        Me.Label42.TabIndex = 17
        Me.Label42.Text = "Salvage Value (%)"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(10, 152)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(120, 13)
        Me.Label41.TabIndex = 17
        Me.Label41.Text = "Life Expectancy (yr)"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(10, 124)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(115, 13)
        Me.Label40.TabIndex = 17
        Me.Label40.Text = "Maintenance ($/yr)"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(10, 91)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(119, 13)
        Me.Label38.TabIndex = 17
        Me.Label38.Text = "Cost per Monitor ($)"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(10, 59)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(137, 13)
        Me.Label39.TabIndex = 15
        Me.Label39.Text = "Number of Monitors (#)"
        '
        'NumericUpDown7
        '
        Me.NumericUpDown7.Location = New System.Drawing.Point(215, 57)
        Me.NumericUpDown7.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.NumericUpDown7.Size = New System.Drawing.Size(88, 20)
        Me.NumericUpDown7.TabIndex = 16
        Me.NumericUpDown7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.ThPdiag)
        Me.GroupBox2.Controls.Add(Me.FsPdiag)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.SecPdiag)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(323, 212)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(309, 144)
        Me.GroupBox2.TabIndex = 19
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Pregnancy Diagnosis"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(10, 27)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(209, 13)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "Day in gestation 1st Preg Check (d)"
        '
        'ThPdiag
        '
        Me.ThPdiag.Location = New System.Drawing.Point(226, 89)
        Me.ThPdiag.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.ThPdiag.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.ThPdiag.Name = "ThPdiag"
        Me.ThPdiag.Size = New System.Drawing.Size(45, 20)
        Me.ThPdiag.TabIndex = 18
        Me.ThPdiag.Value = New Decimal(New Integer() {221, 0, 0, 0})
        '
        'FsPdiag
        '
        Me.FsPdiag.Location = New System.Drawing.Point(226, 25)
        Me.FsPdiag.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.FsPdiag.Name = "FsPdiag"
        Me.FsPdiag.Size = New System.Drawing.Size(45, 20)
        Me.FsPdiag.TabIndex = 14
        Me.FsPdiag.Value = New Decimal(New Integer() {39, 0, 0, 0})
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(10, 91)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(210, 13)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "Day in gestation 3rd Preg Check (d)"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 59)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(213, 13)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "Day in gestation 2nd Preg Check (d)"
        '
        'SecPdiag
        '
        Me.SecPdiag.Location = New System.Drawing.Point(226, 57)
        Me.SecPdiag.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.SecPdiag.Name = "SecPdiag"
        Me.SecPdiag.Size = New System.Drawing.Size(45, 20)
        Me.SecPdiag.TabIndex = 16
        Me.SecPdiag.Value = New Decimal(New Integer() {67, 0, 0, 0})
        '
        'CRHBAFTAI
        '
        Me.CRHBAFTAI.Location = New System.Drawing.Point(234, 83)
        Me.CRHBAFTAI.Name = "CRHBAFTAI"
        Me.CRHBAFTAI.Size = New System.Drawing.Size(45, 20)
        Me.CRHBAFTAI.TabIndex = 21
        Me.CRHBAFTAI.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 85)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(182, 13)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "CR Heat Bred After 1st TAI (%)"
        '
        'CRSecSerTAI
        '
        Me.CRSecSerTAI.Location = New System.Drawing.Point(234, 120)
        Me.CRSecSerTAI.Name = "CRSecSerTAI"
        Me.CRSecSerTAI.Size = New System.Drawing.Size(45, 20)
        Me.CRSecSerTAI.TabIndex = 19
        Me.CRSecSerTAI.Value = New Decimal(New Integer() {28, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(11, 122)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(158, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "CR 2nd + Services TAI (%)"
        '
        'HBAFTAI
        '
        Me.HBAFTAI.Location = New System.Drawing.Point(234, 49)
        Me.HBAFTAI.Name = "HBAFTAI"
        Me.HBAFTAI.Size = New System.Drawing.Size(45, 20)
        Me.HBAFTAI.TabIndex = 17
        Me.HBAFTAI.Value = New Decimal(New Integer() {80, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 51)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(161, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Heat Bred After 1st TAI (%)"
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.Location = New System.Drawing.Point(230, 140)
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.NumericUpDown4.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(45, 20)
        Me.NumericUpDown4.TabIndex = 13
        Me.NumericUpDown4.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "DIM to 1st TAI (d)"
        '
        'CmdShow
        '
        Me.CmdShow.Location = New System.Drawing.Point(638, 15)
        Me.CmdShow.Name = "CmdShow"
        Me.CmdShow.Size = New System.Drawing.Size(80, 26)
        Me.CmdShow.TabIndex = 1
        Me.CmdShow.Text = "Show"
        Me.CmdShow.UseVisualStyleBackColor = True
        '
        'DataRepDyn
        '
        Me.DataRepDyn.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataRepDyn.Location = New System.Drawing.Point(729, 12)
        Me.DataRepDyn.Name = "DataRepDyn"
        Me.DataRepDyn.Size = New System.Drawing.Size(381, 377)
        Me.DataRepDyn.TabIndex = 2
        '
        'CmbSecSer
        '
        Me.CmbSecSer.FormattingEnabled = True
        Me.CmbSecSer.Location = New System.Drawing.Point(148, 23)
        Me.CmbSecSer.Name = "CmbSecSer"
        Me.CmbSecSer.Size = New System.Drawing.Size(130, 21)
        Me.CmbSecSer.TabIndex = 3
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(7, 26)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(135, 13)
        Me.Label24.TabIndex = 4
        Me.Label24.Text = "2nd+ service programs"
        '
        'DataHdays
        '
        Me.DataHdays.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataHdays.Location = New System.Drawing.Point(171, 365)
        Me.DataHdays.Name = "DataHdays"
        Me.DataHdays.Size = New System.Drawing.Size(461, 150)
        Me.DataHdays.TabIndex = 5
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.GprHeatBred2)
        Me.GroupBox4.Controls.Add(Me.Gpr2ndProg)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.CmbSecSer)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Location = New System.Drawing.Point(323, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(309, 200)
        Me.GroupBox4.TabIndex = 7
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "2nd+ Services Properties"
        '
        'GprHeatBred2
        '
        Me.GprHeatBred2.Controls.Add(Me.Label35)
        Me.GprHeatBred2.Controls.Add(Me.NumInEst2)
        Me.GprHeatBred2.Controls.Add(Me.NumCREst2)
        Me.GprHeatBred2.Controls.Add(Me.Label34)
        Me.GprHeatBred2.Location = New System.Drawing.Point(4, 109)
        Me.GprHeatBred2.Name = "GprHeatBred2"
        Me.GprHeatBred2.Size = New System.Drawing.Size(281, 73)
        Me.GprHeatBred2.TabIndex = 23
        Me.GprHeatBred2.TabStop = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(6, 16)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(164, 13)
        Me.Label35.TabIndex = 22
        Me.Label35.Text = "Cows detected in estrus (%)"
        '
        'NumInEst2
        '
        Me.NumInEst2.Location = New System.Drawing.Point(229, 14)
        Me.NumInEst2.Name = "NumInEst2"
        Me.NumInEst2.Size = New System.Drawing.Size(45, 20)
        Me.NumInEst2.TabIndex = 23
        Me.NumInEst2.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'NumCREst2
        '
        Me.NumCREst2.Location = New System.Drawing.Point(229, 46)
        Me.NumCREst2.Name = "NumCREst2"
        Me.NumCREst2.Size = New System.Drawing.Size(45, 20)
        Me.NumCREst2.TabIndex = 25
        Me.NumCREst2.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(6, 48)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(184, 13)
        Me.Label34.TabIndex = 24
        Me.Label34.Text = "CR cows detected in estrus (%)"
        '
        'Gpr2ndProg
        '
        Me.Gpr2ndProg.Controls.Add(Me.DIM1stTAI)
        Me.Gpr2ndProg.Controls.Add(Me.CRSecSerTAI)
        Me.Gpr2ndProg.Controls.Add(Me.CRHBAFTAI)
        Me.Gpr2ndProg.Controls.Add(Me.Label10)
        Me.Gpr2ndProg.Controls.Add(Me.Label11)
        Me.Gpr2ndProg.Controls.Add(Me.Label4)
        Me.Gpr2ndProg.Controls.Add(Me.Label9)
        Me.Gpr2ndProg.Controls.Add(Me.HBAFTAI)
        Me.Gpr2ndProg.Location = New System.Drawing.Point(6, 42)
        Me.Gpr2ndProg.Name = "Gpr2ndProg"
        Me.Gpr2ndProg.Size = New System.Drawing.Size(291, 151)
        Me.Gpr2ndProg.TabIndex = 23
        Me.Gpr2ndProg.TabStop = False
        '
        'DIM1stTAI
        '
        Me.DIM1stTAI.Location = New System.Drawing.Point(234, 17)
        Me.DIM1stTAI.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.DIM1stTAI.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.DIM1stTAI.Name = "DIM1stTAI"
        Me.DIM1stTAI.Size = New System.Drawing.Size(45, 20)
        Me.DIM1stTAI.TabIndex = 22
        Me.DIM1stTAI.Value = New Decimal(New Integer() {72, 0, 0, 0})
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label20)
        Me.GroupBox6.Controls.Add(Me.Label21)
        Me.GroupBox6.Controls.Add(Me.Label22)
        Me.GroupBox6.Controls.Add(Me.Label32)
        Me.GroupBox6.Controls.Add(Me.hcGCst)
        Me.GroupBox6.Controls.Add(Me.CIDRCst)
        Me.GroupBox6.Controls.Add(Me.AICst)
        Me.GroupBox6.Controls.Add(Me.Label25)
        Me.GroupBox6.Controls.Add(Me.PGFCst)
        Me.GroupBox6.Controls.Add(Me.GnRHCst)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox6.Location = New System.Drawing.Point(8, 356)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(157, 159)
        Me.GroupBox6.TabIndex = 21
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Hormone Costs"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(7, 136)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(31, 13)
        Me.Label20.TabIndex = 15
        Me.Label20.Text = "hCG"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(7, 110)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(37, 13)
        Me.Label21.TabIndex = 17
        Me.Label21.Text = "CIDR"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(7, 84)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(64, 13)
        Me.Label22.TabIndex = 16
        Me.Label22.Text = "TAI ($/AI)"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(7, 20)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(93, 13)
        Me.Label32.TabIndex = 14
        Me.Label32.Text = "GnRH ($/dose)"
        '
        'hcGCst
        '
        Me.hcGCst.DecimalPlaces = 1
        Me.hcGCst.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.hcGCst.Location = New System.Drawing.Point(103, 134)
        Me.hcGCst.Name = "hcGCst"
        Me.hcGCst.Size = New System.Drawing.Size(45, 20)
        Me.hcGCst.TabIndex = 13
        Me.hcGCst.Value = New Decimal(New Integer() {35, 0, 0, 65536})
        '
        'CIDRCst
        '
        Me.CIDRCst.Cursor = System.Windows.Forms.Cursors.Default
        Me.CIDRCst.DecimalPlaces = 1
        Me.CIDRCst.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.CIDRCst.Location = New System.Drawing.Point(103, 108)
        Me.CIDRCst.Name = "CIDRCst"
        Me.CIDRCst.Size = New System.Drawing.Size(45, 20)
        Me.CIDRCst.TabIndex = 13
        Me.CIDRCst.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'AICst
        '
        Me.AICst.DecimalPlaces = 1
        Me.AICst.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.AICst.Location = New System.Drawing.Point(103, 82)
        Me.AICst.Name = "AICst"
        Me.AICst.Size = New System.Drawing.Size(45, 20)
        Me.AICst.TabIndex = 13
        Me.AICst.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(6, 58)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(83, 13)
        Me.Label25.TabIndex = 10
        Me.Label25.Text = "PGF ($/dose)"
        '
        'PGFCst
        '
        Me.PGFCst.DecimalPlaces = 2
        Me.PGFCst.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.PGFCst.Location = New System.Drawing.Point(103, 54)
        Me.PGFCst.Name = "PGFCst"
        Me.PGFCst.Size = New System.Drawing.Size(45, 20)
        Me.PGFCst.TabIndex = 11
        Me.PGFCst.ThousandsSeparator = True
        Me.PGFCst.Value = New Decimal(New Integer() {228, 0, 0, 131072})
        '
        'GnRHCst
        '
        Me.GnRHCst.DecimalPlaces = 2
        Me.GnRHCst.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.GnRHCst.Location = New System.Drawing.Point(103, 18)
        Me.GnRHCst.Name = "GnRHCst"
        Me.GnRHCst.Size = New System.Drawing.Size(45, 20)
        Me.GnRHCst.TabIndex = 9
        Me.GnRHCst.Value = New Decimal(New Integer() {259, 0, 0, 131072})
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(7, 174)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(133, 13)
        Me.Label29.TabIndex = 14
        Me.Label29.Text = "CR 1st Service TAI(%)"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(7, 85)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(153, 13)
        Me.Label26.TabIndex = 16
        Me.Label26.Text = "Begining Day of the week"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(7, 22)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(128, 13)
        Me.Label27.TabIndex = 4
        Me.Label27.Text = "First Service Program"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(7, 54)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(123, 13)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "DIM 1st Injection (d)"
        '
        'DataPDays
        '
        Me.DataPDays.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataPDays.Location = New System.Drawing.Point(171, 521)
        Me.DataPDays.Name = "DataPDays"
        Me.DataPDays.Size = New System.Drawing.Size(461, 108)
        Me.DataPDays.TabIndex = 5
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GprHeatBred1)
        Me.GroupBox3.Controls.Add(Me.Gpr1stProg)
        Me.GroupBox3.Controls.Add(Me.CmbFiSer)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(309, 200)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "First Service Properties"
        '
        'GprHeatBred1
        '
        Me.GprHeatBred1.Controls.Add(Me.Label12)
        Me.GprHeatBred1.Controls.Add(Me.NumInEst)
        Me.GprHeatBred1.Controls.Add(Me.Label33)
        Me.GprHeatBred1.Controls.Add(Me.NumCREst)
        Me.GprHeatBred1.Location = New System.Drawing.Point(0, 19)
        Me.GprHeatBred1.Name = "GprHeatBred1"
        Me.GprHeatBred1.Size = New System.Drawing.Size(289, 73)
        Me.GprHeatBred1.TabIndex = 23
        Me.GprHeatBred1.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(13, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(164, 13)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "Cows detected in estrus (%)"
        '
        'NumInEst
        '
        Me.NumInEst.Location = New System.Drawing.Point(236, 14)
        Me.NumInEst.Name = "NumInEst"
        Me.NumInEst.Size = New System.Drawing.Size(45, 20)
        Me.NumInEst.TabIndex = 23
        Me.NumInEst.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(13, 48)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(184, 13)
        Me.Label33.TabIndex = 24
        Me.Label33.Text = "CR cows detected in estrus (%)"
        '
        'NumCREst
        '
        Me.NumCREst.Location = New System.Drawing.Point(236, 46)
        Me.NumCREst.Name = "NumCREst"
        Me.NumCREst.Size = New System.Drawing.Size(45, 20)
        Me.NumCREst.TabIndex = 25
        Me.NumCREst.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Gpr1stProg
        '
        Me.Gpr1stProg.Controls.Add(Me.Label19)
        Me.Gpr1stProg.Controls.Add(Me.CmbWeekday)
        Me.Gpr1stProg.Controls.Add(Me.Label1)
        Me.Gpr1stProg.Controls.Add(Me.CRFSerTAI)
        Me.Gpr1stProg.Controls.Add(Me.NDIM1stInj)
        Me.Gpr1stProg.Controls.Add(Me.Label8)
        Me.Gpr1stProg.Controls.Add(Me.Label6)
        Me.Gpr1stProg.Controls.Add(Me.HBBFTAI)
        Me.Gpr1stProg.Controls.Add(Me.CRHBBFTAI)
        Me.Gpr1stProg.Controls.Add(Me.Label7)
        Me.Gpr1stProg.Location = New System.Drawing.Point(6, 40)
        Me.Gpr1stProg.Name = "Gpr1stProg"
        Me.Gpr1stProg.Size = New System.Drawing.Size(295, 156)
        Me.Gpr1stProg.TabIndex = 17
        Me.Gpr1stProg.TabStop = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(13, 43)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(153, 13)
        Me.Label19.TabIndex = 26
        Me.Label19.Text = "Begining Day of the week"
        '
        'CmbWeekday
        '
        Me.CmbWeekday.FormattingEnabled = True
        Me.CmbWeekday.Location = New System.Drawing.Point(212, 35)
        Me.CmbWeekday.Name = "CmbWeekday"
        Me.CmbWeekday.Size = New System.Drawing.Size(69, 21)
        Me.CmbWeekday.TabIndex = 19
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(123, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "DIM 1st Injection (d)"
        '
        'CRFSerTAI
        '
        Me.CRFSerTAI.Location = New System.Drawing.Point(236, 130)
        Me.CRFSerTAI.Name = "CRFSerTAI"
        Me.CRFSerTAI.Size = New System.Drawing.Size(45, 20)
        Me.CRFSerTAI.TabIndex = 25
        Me.CRFSerTAI.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'NDIM1stInj
        '
        Me.NDIM1stInj.Location = New System.Drawing.Point(236, 10)
        Me.NDIM1stInj.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.NDIM1stInj.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NDIM1stInj.Name = "NDIM1stInj"
        Me.NDIM1stInj.Size = New System.Drawing.Size(45, 20)
        Me.NDIM1stInj.TabIndex = 18
        Me.NDIM1stInj.Value = New Decimal(New Integer() {36, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(13, 132)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(133, 13)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "CR 1st Service TAI(%)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(13, 67)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(171, 13)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Heat Bred Before 1st TAI (%)"
        '
        'HBBFTAI
        '
        Me.HBBFTAI.Location = New System.Drawing.Point(236, 65)
        Me.HBBFTAI.Name = "HBBFTAI"
        Me.HBBFTAI.Size = New System.Drawing.Size(45, 20)
        Me.HBBFTAI.TabIndex = 21
        Me.HBBFTAI.Value = New Decimal(New Integer() {80, 0, 0, 0})
        '
        'CRHBBFTAI
        '
        Me.CRHBBFTAI.Location = New System.Drawing.Point(236, 98)
        Me.CRHBBFTAI.Name = "CRHBBFTAI"
        Me.CRHBBFTAI.Size = New System.Drawing.Size(45, 20)
        Me.CRHBBFTAI.TabIndex = 23
        Me.CRHBBFTAI.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(13, 100)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(192, 13)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "CR Heat Bred Before 1st TAI (%)"
        '
        'CmbFiSer
        '
        Me.CmbFiSer.FormattingEnabled = True
        Me.CmbFiSer.Location = New System.Drawing.Point(141, 19)
        Me.CmbFiSer.Name = "CmbFiSer"
        Me.CmbFiSer.Size = New System.Drawing.Size(134, 21)
        Me.CmbFiSer.TabIndex = 3
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(7, 22)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(128, 13)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "First Service Program"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(206, 77)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(69, 21)
        Me.ComboBox1.TabIndex = 3
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(141, 19)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(134, 21)
        Me.ComboBox2.TabIndex = 3
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(230, 172)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(45, 20)
        Me.NumericUpDown1.TabIndex = 15
        Me.NumericUpDown1.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Location = New System.Drawing.Point(230, 52)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.NumericUpDown2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(45, 20)
        Me.NumericUpDown2.TabIndex = 1
        Me.NumericUpDown2.Value = New Decimal(New Integer() {36, 0, 0, 0})
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(7, 109)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(171, 13)
        Me.Label30.TabIndex = 10
        Me.Label30.Text = "Heat Bred Before 1st TAI (%)"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(7, 142)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(192, 13)
        Me.Label31.TabIndex = 12
        Me.Label31.Text = "CR Heat Bred Before 1st TAI (%)"
        '
        'Txt39
        '
        Me.Txt39.Location = New System.Drawing.Point(649, 119)
        Me.Txt39.Name = "Txt39"
        Me.Txt39.Size = New System.Drawing.Size(68, 20)
        Me.Txt39.TabIndex = 22
        '
        'Txt67
        '
        Me.Txt67.Location = New System.Drawing.Point(650, 148)
        Me.Txt67.Name = "Txt67"
        Me.Txt67.Size = New System.Drawing.Size(68, 20)
        Me.Txt67.TabIndex = 22
        '
        'Txt221
        '
        Me.Txt221.Location = New System.Drawing.Point(650, 177)
        Me.Txt221.Name = "Txt221"
        Me.Txt221.Size = New System.Drawing.Size(68, 20)
        Me.Txt221.TabIndex = 22
        '
        'TxtAccumPer
        '
        Me.TxtAccumPer.Location = New System.Drawing.Point(650, 232)
        Me.TxtAccumPer.Name = "TxtAccumPer"
        Me.TxtAccumPer.Size = New System.Drawing.Size(68, 20)
        Me.TxtAccumPer.TabIndex = 22
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(650, 216)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(51, 13)
        Me.Label36.TabIndex = 23
        Me.Label36.Text = "Accum %"
        '
        'CmdPrint
        '
        Me.CmdPrint.Location = New System.Drawing.Point(643, 58)
        Me.CmdPrint.Name = "CmdPrint"
        Me.CmdPrint.Size = New System.Drawing.Size(73, 25)
        Me.CmdPrint.TabIndex = 24
        Me.CmdPrint.Text = "Button1"
        Me.CmdPrint.UseVisualStyleBackColor = True
        '
        'ReproForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1076, 660)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.CmdPrint)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.TxtAccumPer)
        Me.Controls.Add(Me.Txt221)
        Me.Controls.Add(Me.Txt67)
        Me.Controls.Add(Me.Txt39)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Costs)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.DataPDays)
        Me.Controls.Add(Me.DataHdays)
        Me.Controls.Add(Me.DataRepDyn)
        Me.Controls.Add(Me.CmdShow)
        Me.Name = "ReproForm"
        Me.Text = "ReproForm"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.EstrCycleD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NIBI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumVWP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Costs.ResumeLayout(False)
        Me.Costs.PerformLayout()
        CType(Me.BloodCst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PalpCst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.ThPdiag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FsPdiag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecPdiag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRHBAFTAI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRSecSerTAI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HBAFTAI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataRepDyn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataHdays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GprHeatBred2.ResumeLayout(False)
        Me.GprHeatBred2.PerformLayout()
        CType(Me.NumInEst2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumCREst2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpr2ndProg.ResumeLayout(False)
        Me.Gpr2ndProg.PerformLayout()
        CType(Me.DIM1stTAI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.hcGCst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CIDRCst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AICst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PGFCst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GnRHCst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataPDays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GprHeatBred1.ResumeLayout(False)
        Me.GprHeatBred1.PerformLayout()
        CType(Me.NumInEst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumCREst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpr1stProg.ResumeLayout(False)
        Me.Gpr1stProg.PerformLayout()
        CType(Me.CRFSerTAI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NDIM1stInj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HBBFTAI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRHBBFTAI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CRHBAFTAI As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CRSecSerTAI As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents HBAFTAI As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents NIBI As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NumVWP As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Costs As System.Windows.Forms.GroupBox
    Friend WithEvents BloodCst As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents UltraCst As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents PalpCst As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ThPdiag As System.Windows.Forms.NumericUpDown
    Friend WithEvents FsPdiag As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents SecPdiag As System.Windows.Forms.NumericUpDown
    Friend WithEvents CmdShow As System.Windows.Forms.Button
    Friend WithEvents DataRepDyn As System.Windows.Forms.DataGridView
    Friend WithEvents CmbSecSer As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents DataHdays As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents hcGCst As System.Windows.Forms.NumericUpDown
    Friend WithEvents CIDRCst As System.Windows.Forms.NumericUpDown
    Friend WithEvents AICst As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents PGFCst As System.Windows.Forms.NumericUpDown
    Friend WithEvents GnRHCst As System.Windows.Forms.NumericUpDown
    Friend WithEvents DataPDays As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CmbFiSer As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents EstrCycleD As System.Windows.Forms.NumericUpDown
    Friend WithEvents DIM1stTAI As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Txt39 As System.Windows.Forms.TextBox
    Friend WithEvents Txt67 As System.Windows.Forms.TextBox
    Friend WithEvents Txt221 As System.Windows.Forms.TextBox
    Friend WithEvents ChkGestCost As System.Windows.Forms.CheckBox
    Friend WithEvents Gpr2ndProg As System.Windows.Forms.GroupBox
    Friend WithEvents GprHeatBred2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents NumInEst2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumCREst2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Gpr1stProg As System.Windows.Forms.GroupBox
    Friend WithEvents GprHeatBred1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents NumInEst As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents NumCREst As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents CmbWeekday As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CRFSerTAI As System.Windows.Forms.NumericUpDown
    Friend WithEvents NDIM1stInj As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents HBBFTAI As System.Windows.Forms.NumericUpDown
    Friend WithEvents CRHBBFTAI As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtAccumPer As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CmdPrint As System.Windows.Forms.Button
End Class
