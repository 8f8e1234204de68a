Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeReproPrograms()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Label51.Location = New System.Drawing.Point(1, 29)
        Label51.Name = "Label51"
        Label51.Size = New System.Drawing.Size(97, 16)
        Label51.TabIndex = 27
        Label51.Text = "GnRH ($/dose)"
        hcGCst2.DecimalPlaces = 1
        hcGCst2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        hcGCst2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        hcGCst2.Location = New System.Drawing.Point(217, 111)
        hcGCst2.Name = "hcGCst2"
        hcGCst2.Size = New System.Drawing.Size(52, 22)
        hcGCst2.TabIndex = 7
        hcGCst2.Value = New Decimal(New Integer() {35, 0, 0, 65536})
        hcGCst.DecimalPlaces = 1
        hcGCst.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        hcGCst.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        hcGCst.Location = New System.Drawing.Point(125, 111)
        hcGCst.Name = "hcGCst"
        hcGCst.Size = New System.Drawing.Size(52, 22)
        hcGCst.TabIndex = 6
        hcGCst.Value = New Decimal(New Integer() {35, 0, 0, 65536})
        CIDRCst2.Cursor = System.Windows.Forms.Cursors.Default
        CIDRCst2.DecimalPlaces = 1
        CIDRCst2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CIDRCst2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        CIDRCst2.Location = New System.Drawing.Point(217, 82)
        CIDRCst2.Name = "CIDRCst2"
        CIDRCst2.Size = New System.Drawing.Size(52, 22)
        CIDRCst2.TabIndex = 5
        CIDRCst2.Value = New Decimal(New Integer() {10, 0, 0, 0})
        CIDRCst.Cursor = System.Windows.Forms.Cursors.Default
        CIDRCst.DecimalPlaces = 1
        CIDRCst.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CIDRCst.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        CIDRCst.Location = New System.Drawing.Point(125, 82)
        CIDRCst.Name = "CIDRCst"
        CIDRCst.Size = New System.Drawing.Size(52, 22)
        CIDRCst.TabIndex = 4
        CIDRCst.Value = New Decimal(New Integer() {10, 0, 0, 0})
        Label54.AutoSize = True
        Label54.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label54.Location = New System.Drawing.Point(1, 57)
        Label54.Name = "Label54"
        Label54.Size = New System.Drawing.Size(88, 16)
        Label54.TabIndex = 20
        Label54.Text = "PGF ($/dose)"
        PGFCst2.DecimalPlaces = 1
        PGFCst2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PGFCst2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        PGFCst2.Location = New System.Drawing.Point(217, 54)
        PGFCst2.Name = "PGFCst2"
        PGFCst2.Size = New System.Drawing.Size(52, 22)
        PGFCst2.TabIndex = 3
        PGFCst2.ThousandsSeparator = True
        PGFCst2.Value = New Decimal(New Integer() {228, 0, 0, 131072})
        PGFCst.DecimalPlaces = 1
        PGFCst.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PGFCst.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        PGFCst.Location = New System.Drawing.Point(125, 54)
        PGFCst.Name = "PGFCst"
        PGFCst.Size = New System.Drawing.Size(52, 22)
        PGFCst.TabIndex = 2
        PGFCst.ThousandsSeparator = True
        PGFCst.Value = New Decimal(New Integer() {228, 0, 0, 131072})
        GnRHCst2.DecimalPlaces = 1
        GnRHCst2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GnRHCst2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        GnRHCst2.Location = New System.Drawing.Point(217, 26)
        GnRHCst2.Name = "GnRHCst2"
        GnRHCst2.Size = New System.Drawing.Size(52, 22)
        GnRHCst2.TabIndex = 1
        GnRHCst2.Value = New Decimal(New Integer() {259, 0, 0, 131072})
        GnRHCst.DecimalPlaces = 1
        GnRHCst.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GnRHCst.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        GnRHCst.Location = New System.Drawing.Point(125, 26)
        GnRHCst.Name = "GnRHCst"
        GnRHCst.Size = New System.Drawing.Size(52, 22)
        GnRHCst.TabIndex = 0
        GnRHCst.Value = New Decimal(New Integer() {259, 0, 0, 131072})
        Label70.AutoSize = True
        Label70.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label70.Location = New System.Drawing.Point(1, 24)
        Label70.Name = "Label70"
        Label70.Size = New System.Drawing.Size(125, 16)
        Label70.TabIndex = 14
        Label70.Text = "Labor for injection"
        labInj2.DecimalPlaces = 1
        labInj2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        labInj2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        labInj2.Location = New System.Drawing.Point(221, 21)
        labInj2.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        labInj2.Name = "labInj2"
        labInj2.Size = New System.Drawing.Size(52, 22)
        labInj2.TabIndex = 9
        ToolTip1.SetToolTip(labInj2, "Labor injection ($/hr)")
        labInj2.Value = New Decimal(New Integer() {15, 0, 0, 0})
        labInj.DecimalPlaces = 1
        labInj.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        labInj.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        labInj.Location = New System.Drawing.Point(129, 21)
        labInj.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        labInj.Name = "labInj"
        labInj.Size = New System.Drawing.Size(52, 22)
        labInj.TabIndex = 9
        ToolTip1.SetToolTip(labInj, "Labor injection (#/hr)")
        labInj.Value = New Decimal(New Integer() {15, 0, 0, 0})
        GrpAI.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        GrpAI.Controls.Add(Me.NumLabAI2)
        GrpAI.Controls.Add(Me.NumLabAI)
        GrpAI.Controls.Add(Me.Label40)
        GrpAI.Controls.Add(Me.NumSemen2)
        GrpAI.Controls.Add(Me.NumSemen)
        GrpAI.Controls.Add(Me.Label41)
        GrpAI.Controls.Add(Me.Label63)
        GrpAI.Controls.Add(Me.Label64)
        GrpAI.Font = New System.Drawing.Font("Arial", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GrpAI.ForeColor = System.Drawing.Color.Blue
        GrpAI.Location = New System.Drawing.Point(5, 46)
        GrpAI.Name = "GrpAI"
        GrpAI.Size = New System.Drawing.Size(308, 115)
        GrpAI.TabIndex = 1
        GrpAI.TabStop = False
        GrpAI.Text = "Insemination Cost"
        NumLabAI2.DecimalPlaces = 1
        NumLabAI2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        NumLabAI2.Location = New System.Drawing.Point(238, 69)
        NumLabAI2.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        NumLabAI2.Name = "NumLabAI2"
        NumLabAI2.Size = New System.Drawing.Size(45, 22)
        NumLabAI2.TabIndex = 3
        NumLabAI2.Value = New Decimal(New Integer() {5, 0, 0, 0})
        NumLabAI.DecimalPlaces = 1
        NumLabAI.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        NumLabAI.Location = New System.Drawing.Point(151, 69)
        NumLabAI.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        NumLabAI.Name = "NumLabAI"
        NumLabAI.Size = New System.Drawing.Size(45, 22)
        NumLabAI.TabIndex = 2
        NumLabAI.Value = New Decimal(New Integer() {5, 0, 0, 0})
        Label40.AutoSize = True
        Label40.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label40.Location = New System.Drawing.Point(1, 72)
        Label40.Name = "Label40"
        Label40.Size = New System.Drawing.Size(94, 16)
        Label40.TabIndex = 22
        Label40.Text = "Labor ($/cow)"
        NumSemen2.DecimalPlaces = 1
        NumSemen2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        NumSemen2.Location = New System.Drawing.Point(238, 41)
        NumSemen2.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        NumSemen2.Name = "NumSemen2"
        NumSemen2.Size = New System.Drawing.Size(45, 22)
        NumSemen2.TabIndex = 1
        NumSemen2.Value = New Decimal(New Integer() {5, 0, 0, 0})
        NumSemen.DecimalPlaces = 1
        NumSemen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        NumSemen.Location = New System.Drawing.Point(151, 41)
        NumSemen.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        NumSemen.Name = "NumSemen"
        NumSemen.Size = New System.Drawing.Size(45, 22)
        NumSemen.TabIndex = 0
        NumSemen.Value = New Decimal(New Integer() {5, 0, 0, 0})
        Label41.AutoSize = True
        Label41.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label41.Location = New System.Drawing.Point(1, 44)
        Label41.Name = "Label41"
        Label41.Size = New System.Drawing.Size(102, 16)
        Label41.TabIndex = 20
        Label41.Text = "Semen ($/cow)"
        Label63.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label63.AutoSize = True
        Label63.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(77, Byte), Integer))
        Label63.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label63.ForeColor = System.Drawing.Color.White
        Label63.Location = New System.Drawing.Point(149, 19)
        Label63.Name = "Label63"
        Label63.Size = New System.Drawing.Size(55, 16)
        Label63.TabIndex = 21
        Label63.Text = "Current"
        Label64.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label64.AutoSize = True
        Label64.BackColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(145, Byte), Integer))
        Label64.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label64.ForeColor = System.Drawing.Color.White
        Label64.Location = New System.Drawing.Point(224, 19)
        Label64.Name = "Label64"
        Label64.Size = New System.Drawing.Size(77, 16)
        Label64.TabIndex = 21
        Label64.Text = "Alternative"
        CmdReproShow.ForeColor = System.Drawing.Color.Blue
        CmdReproShow.Location = New System.Drawing.Point(496, 788)
        CmdReproShow.Margin = New System.Windows.Forms.Padding(1)
        CmdReproShow.Name = "CmdReproShow"
        CmdReproShow.Size = New System.Drawing.Size(102, 34)
        CmdReproShow.TabIndex = 7
        CmdReproShow.Text = "ReproShow"
        CmdReproShow.UseVisualStyleBackColor = True
        CmdReproShow.Visible = False
        GroupBox11.Controls.Add(Me.ChkCherryPick)
        GroupBox11.Controls.Add(Me.Label62)
        GroupBox11.Controls.Add(Me.Label61)
        GroupBox11.Controls.Add(Me.ChkGestCost2)
        GroupBox11.Controls.Add(Me.ChkGestCost)
        GroupBox11.Controls.Add(Me.CmbSecSer2)
        GroupBox11.Controls.Add(Me.CmbFiSer2)
        GroupBox11.Controls.Add(Me.GroupBox7)
        GroupBox11.Controls.Add(Me.Label32)
        GroupBox11.Controls.Add(Me.CmbSecSer)
        GroupBox11.Controls.Add(Me.CmbFiSer)
        GroupBox11.Controls.Add(Me.Lbl2)
        GroupBox11.Controls.Add(Me.Lbl1)
        GroupBox11.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox11.ForeColor = System.Drawing.Color.Blue
        GroupBox11.Location = New System.Drawing.Point(3, 6)
        GroupBox11.Name = "GroupBox11"
        GroupBox11.Size = New System.Drawing.Size(611, 683)
        GroupBox11.TabIndex = 0
        GroupBox11.TabStop = False
        GroupBox11.Text = "Reproductive Programs"
        ChkCherryPick.AutoSize = True
        ChkCherryPick.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        ChkCherryPick.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChkCherryPick.Location = New System.Drawing.Point(9, 131)
        ChkCherryPick.Name = "ChkCherryPick"
        ChkCherryPick.Size = New System.Drawing.Size(287, 20)
        ChkCherryPick.TabIndex = 43
        ChkCherryPick.Text = "Set the heat paramters for cherry picking"
        ToolTip1.SetToolTip(ChkCherryPick, "Heat bred and conception rate " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for Presynch-Ovsynch+cherry pick")
        ChkCherryPick.UseVisualStyleBackColor = False
        ChkCherryPick.Visible = False
        Label62.AutoSize = True
        Label62.BackColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(145, Byte), Integer))
        Label62.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label62.ForeColor = System.Drawing.Color.White
        Label62.Location = New System.Drawing.Point(464, 22)
        Label62.Name = "Label62"
        Label62.Size = New System.Drawing.Size(90, 19)
        Label62.TabIndex = 21
        Label62.Text = "Alternative"
        Label61.AutoSize = True
        Label61.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(77, Byte), Integer))
        Label61.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label61.ForeColor = System.Drawing.Color.White
        Label61.Location = New System.Drawing.Point(244, 22)
        Label61.Name = "Label61"
        Label61.Size = New System.Drawing.Size(67, 19)
        Label61.TabIndex = 21
        Label61.Text = "Current"
        ChkGestCost2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChkGestCost2.FormattingEnabled = True
        ChkGestCost2.Items.AddRange(New Object() {"YES", "NO"})
        ChkGestCost2.Location = New System.Drawing.Point(542, 108)
        ChkGestCost2.Name = "ChkGestCost2"
        ChkGestCost2.Size = New System.Drawing.Size(53, 23)
        ChkGestCost2.TabIndex = 5
        ToolTip1.SetToolTip(ChkGestCost2, resources.GetString("ChkGestCost2.ToolTip"))
        ChkGestCost.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChkGestCost.FormattingEnabled = True
        ChkGestCost.Items.AddRange(New Object() {"YES", "NO"})
        ChkGestCost.Location = New System.Drawing.Point(325, 108)
        ChkGestCost.Name = "ChkGestCost"
        ChkGestCost.Size = New System.Drawing.Size(53, 23)
        ChkGestCost.TabIndex = 4
        ToolTip1.SetToolTip(ChkGestCost, resources.GetString("ChkGestCost.ToolTip"))
        CmbSecSer2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CmbSecSer2.FormattingEnabled = True
        CmbSecSer2.Location = New System.Drawing.Point(394, 79)
        CmbSecSer2.Name = "CmbSecSer2"
        CmbSecSer2.Size = New System.Drawing.Size(201, 23)
        CmbSecSer2.TabIndex = 3
        ToolTip1.SetToolTip(CmbSecSer2, "Select in drop-down menu" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the synchronization program" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "used for second a" & _
                "nd subsequent" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "AI services")
        CmbFiSer2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CmbFiSer2.FormattingEnabled = True
        CmbFiSer2.Location = New System.Drawing.Point(394, 46)
        CmbFiSer2.Name = "CmbFiSer2"
        CmbFiSer2.Size = New System.Drawing.Size(201, 23)
        CmbFiSer2.TabIndex = 1
        ToolTip1.SetToolTip(CmbFiSer2, "Select in drop-down menu" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the synchronization program" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "used for firs" & _
                "t service postpartum")
        GroupBox7.Controls.Add(Me.PanReps)
        GroupBox7.Controls.Add(Me.GroupBox16)
        GroupBox7.Controls.Add(Me.NumMilk2)
        GroupBox7.Controls.Add(Me.DIMCut2)
        GroupBox7.Controls.Add(Me.NumMilk)
        GroupBox7.Controls.Add(Me.DIMCut)
        GroupBox7.Controls.Add(Me.EstrCycleD2)
        GroupBox7.Controls.Add(Me.EstrCycleD)
        GroupBox7.Controls.Add(Me.Lbl5)
        GroupBox7.Controls.Add(Me.Lbl4)
        GroupBox7.Controls.Add(Me.Label27)
        GroupBox7.Controls.Add(Me.NumVWP2)
        GroupBox7.Controls.Add(Me.NumVWP)
        GroupBox7.Controls.Add(Me.Lbl3)
        GroupBox7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        GroupBox7.Font = New System.Drawing.Font("Arial", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox7.ForeColor = System.Drawing.Color.Blue
        GroupBox7.Location = New System.Drawing.Point(3, 154)
        GroupBox7.Name = "GroupBox7"
        GroupBox7.Size = New System.Drawing.Size(607, 527)
        GroupBox7.TabIndex = 0
        GroupBox7.TabStop = False
        GroupBox7.Text = "Programs Description"
        PanReps.Controls.Add(Me.NumAbort2)
        PanReps.Controls.Add(Me.NumAbort)
        PanReps.Controls.Add(Me.Label22)
        PanReps.Controls.Add(Me.PanRep2)
        PanReps.Controls.Add(Me.PanRep)
        PanReps.Controls.Add(Me.Lbl13)
        PanReps.Controls.Add(Me.Lbl12)
        PanReps.Controls.Add(Me.Lbl11)
        PanReps.Controls.Add(Me.Lbl10)
        PanReps.Controls.Add(Me.Lbl8)
        PanReps.Controls.Add(Me.Lbl9)
        PanReps.Controls.Add(Me.Label52)
        PanReps.Controls.Add(Me.Lbl6)
        PanReps.Controls.Add(Me.Lbl7)
        PanReps.Location = New System.Drawing.Point(6, 137)
        PanReps.Name = "PanReps"
        PanReps.Size = New System.Drawing.Size(595, 284)
        PanReps.TabIndex = 38
        NumAbort2.DecimalPlaces = 1
        NumAbort2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        NumAbort2.Location = New System.Drawing.Point(533, 259)
        NumAbort2.Name = "NumAbort2"
        NumAbort2.Size = New System.Drawing.Size(53, 22)
        NumAbort2.TabIndex = 42
        ToolTip1.SetToolTip(NumAbort2, "Percentages of pregnancy losses from day 30 to term")
        NumAbort2.Value = New Decimal(New Integer() {244, 0, 0, 65536})
        NumAbort.DecimalPlaces = 1
        NumAbort.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        NumAbort.Location = New System.Drawing.Point(317, 259)
        NumAbort.Name = "NumAbort"
        NumAbort.Size = New System.Drawing.Size(53, 22)
        NumAbort.TabIndex = 40
        ToolTip1.SetToolTip(NumAbort, "Percentages of pregnancy losses from day 30 to term")
        NumAbort.Value = New Decimal(New Integer() {244, 0, 0, 65536})
        Label22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label22.Location = New System.Drawing.Point(0, 259)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(132, 21)
        Label22.TabIndex = 41
        Label22.Text = "Pregnancy Loss (%)"
        PanRep2.Controls.Add(Me.PanHsec2)
        PanRep2.Controls.Add(Me.CmbWeekday2)
        PanRep2.Controls.Add(Me.CRFSerTAI2)
        PanRep2.Controls.Add(Me.HBBFTAI2)
        PanRep2.Controls.Add(Me.CRHBBFTAI2)
        PanRep2.Controls.Add(Me.NDIM1stInj2)
        PanRep2.Controls.Add(Me.NIBI2)
        PanRep2.Location = New System.Drawing.Point(504, 2)
        PanRep2.Name = "PanRep2"
        PanRep2.Size = New System.Drawing.Size(90, 255)
        PanRep2.TabIndex = 39
        PanHsec2.Controls.Add(Me.CRSecSerTAI2)
        PanHsec2.Controls.Add(Me.CRHBAFTAI2)
        PanHsec2.Controls.Add(Me.HBAFTAI2)
        PanHsec2.Location = New System.Drawing.Point(7, 165)
        PanHsec2.Name = "PanHsec2"
        PanHsec2.Size = New System.Drawing.Size(85, 90)
        PanHsec2.TabIndex = 38
        CRSecSerTAI2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CRSecSerTAI2.Location = New System.Drawing.Point(22, 60)
        CRSecSerTAI2.Name = "CRSecSerTAI2"
        CRSecSerTAI2.Size = New System.Drawing.Size(53, 22)
        CRSecSerTAI2.TabIndex = 2
        ToolTip1.SetToolTip(CRSecSerTAI2, "Conception rate for cows bred on timed " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "artificial insemination for second and " & _
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "subsequent services post-partum.")
        CRSecSerTAI2.Value = New Decimal(New Integer() {28, 0, 0, 0})
        CRHBAFTAI2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CRHBAFTAI2.Location = New System.Drawing.Point(22, 32)
        CRHBAFTAI2.Name = "CRHBAFTAI2"
        CRHBAFTAI2.Size = New System.Drawing.Size(53, 22)
        CRHBAFTAI2.TabIndex = 1
        ToolTip1.SetToolTip(CRHBAFTAI2, resources.GetString("CRHBAFTAI2.ToolTip"))
        CRHBAFTAI2.Value = New Decimal(New Integer() {25, 0, 0, 0})
        HBAFTAI2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        HBAFTAI2.Location = New System.Drawing.Point(22, 3)
        HBAFTAI2.Name = "HBAFTAI2"
        HBAFTAI2.Size = New System.Drawing.Size(53, 22)
        HBAFTAI2.TabIndex = 0
        ToolTip1.SetToolTip(HBAFTAI2, resources.GetString("HBAFTAI2.ToolTip"))
        HBAFTAI2.Value = New Decimal(New Integer() {60, 0, 0, 0})
        CmbWeekday2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CmbWeekday2.FormattingEnabled = True
        CmbWeekday2.Location = New System.Drawing.Point(4, 29)
        CmbWeekday2.Name = "CmbWeekday2"
        CmbWeekday2.Size = New System.Drawing.Size(78, 22)
        CmbWeekday2.TabIndex = 1
        ToolTip1.SetToolTip(CmbWeekday2, "Weekday of the first injection")
        CRFSerTAI2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CRFSerTAI2.Location = New System.Drawing.Point(29, 141)
        CRFSerTAI2.Name = "CRFSerTAI2"
        CRFSerTAI2.Size = New System.Drawing.Size(53, 22)
        CRFSerTAI2.TabIndex = 5
        ToolTip1.SetToolTip(CRFSerTAI2, "Conception rate for cows bred on timed " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "artificial insemination for first service " & _
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "post-partum.")
        CRFSerTAI2.Value = New Decimal(New Integer() {30, 0, 0, 0})
        HBBFTAI2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        HBBFTAI2.Location = New System.Drawing.Point(29, 85)
        HBBFTAI2.Name = "HBBFTAI2"
        HBBFTAI2.Size = New System.Drawing.Size(53, 22)
        HBBFTAI2.TabIndex = 3
        ToolTip1.SetToolTip(HBBFTAI2, resources.GetString("HBBFTAI2.ToolTip"))
        HBBFTAI2.Value = New Decimal(New Integer() {60, 0, 0, 0})
        CRHBBFTAI2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CRHBBFTAI2.Location = New System.Drawing.Point(29, 113)
        CRHBBFTAI2.Name = "CRHBBFTAI2"
        CRHBBFTAI2.Size = New System.Drawing.Size(53, 22)
        CRHBBFTAI2.TabIndex = 4
        ToolTip1.SetToolTip(CRHBBFTAI2, resources.GetString("CRHBBFTAI2.ToolTip"))
        CRHBBFTAI2.Value = New Decimal(New Integer() {25, 0, 0, 0})
        NDIM1stInj2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        NDIM1stInj2.Location = New System.Drawing.Point(29, 0)
        NDIM1stInj2.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        NDIM1stInj2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        NDIM1stInj2.Name = "NDIM1stInj2"
        NDIM1stInj2.Size = New System.Drawing.Size(53, 22)
        NDIM1stInj2.TabIndex = 0
        ToolTip1.SetToolTip(NDIM1stInj2, "Average DIM to first timed " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "artificial insemination if " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "performing synchroniz" & _
                "ation " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of ovulation for first service " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "post partum. Should be equal" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "or" & _
                " greater than the VWP.")
        NDIM1stInj2.Value = New Decimal(New Integer() {36, 0, 0, 0})
        NIBI2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        NIBI2.Location = New System.Drawing.Point(29, 57)
        NIBI2.Maximum = New Decimal(New Integer() {80, 0, 0, 0})
        NIBI2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        NIBI2.Name = "NIBI2"
        NIBI2.Size = New System.Drawing.Size(53, 22)
        NIBI2.TabIndex = 2
        ToolTip1.SetToolTip(NIBI2, resources.GetString("NIBI2.ToolTip"))
        NIBI2.Value = New Decimal(New Integer() {42, 0, 0, 0})
        PanRep.Controls.Add(Me.PanHsec)
        PanRep.Controls.Add(Me.CmbWeekday)
        PanRep.Controls.Add(Me.CRFSerTAI)
        PanRep.Controls.Add(Me.HBBFTAI)
        PanRep.Controls.Add(Me.CRHBBFTAI)
        PanRep.Controls.Add(Me.NDIM1stInj)
        PanRep.Controls.Add(Me.NIBI)
        PanRep.Location = New System.Drawing.Point(289, 1)
        PanRep.Name = "PanRep"
        PanRep.Size = New System.Drawing.Size(100, 256)
        PanRep.TabIndex = 38
        PanHsec.Controls.Add(Me.CRSecSerTAI)
        PanHsec.Controls.Add(Me.CRHBAFTAI)
        PanHsec.Controls.Add(Me.HBAFTAI)
        PanHsec.Location = New System.Drawing.Point(3, 166)
        PanHsec.Name = "PanHsec"
        PanHsec.Size = New System.Drawing.Size(92, 89)
        PanHsec.TabIndex = 38
        CRSecSerTAI.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CRSecSerTAI.Location = New System.Drawing.Point(25, 60)
        CRSecSerTAI.Name = "CRSecSerTAI"
        CRSecSerTAI.Size = New System.Drawing.Size(53, 22)
        CRSecSerTAI.TabIndex = 2
        ToolTip1.SetToolTip(CRSecSerTAI, "Conception rate for cows bred on timed " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "artificial insemination for second and " & _
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "subsequent services post-partum.")
        CRSecSerTAI.Value = New Decimal(New Integer() {28, 0, 0, 0})
        CRHBAFTAI.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CRHBAFTAI.Location = New System.Drawing.Point(25, 32)
        CRHBAFTAI.Name = "CRHBAFTAI"
        CRHBAFTAI.Size = New System.Drawing.Size(53, 22)
        CRHBAFTAI.TabIndex = 1
        ToolTip1.SetToolTip(CRHBAFTAI, resources.GetString("CRHBAFTAI.ToolTip"))
        CRHBAFTAI.Value = New Decimal(New Integer() {25, 0, 0, 0})
        HBAFTAI.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        HBAFTAI.Location = New System.Drawing.Point(25, 3)
        HBAFTAI.Name = "HBAFTAI"
        HBAFTAI.Size = New System.Drawing.Size(53, 22)
        HBAFTAI.TabIndex = 0
        ToolTip1.SetToolTip(HBAFTAI, resources.GetString("HBAFTAI.ToolTip"))
        HBAFTAI.Value = New Decimal(New Integer() {60, 0, 0, 0})
        CmbWeekday.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CmbWeekday.FormattingEnabled = True
        CmbWeekday.Location = New System.Drawing.Point(3, 29)
        CmbWeekday.Name = "CmbWeekday"
        CmbWeekday.Size = New System.Drawing.Size(78, 22)
        CmbWeekday.TabIndex = 1
        ToolTip1.SetToolTip(CmbWeekday, "Weekday of the first injection")
        CRFSerTAI.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CRFSerTAI.Location = New System.Drawing.Point(28, 141)
        CRFSerTAI.Name = "CRFSerTAI"
        CRFSerTAI.Size = New System.Drawing.Size(53, 22)
        CRFSerTAI.TabIndex = 5
        ToolTip1.SetToolTip(CRFSerTAI, "Conception rate for cows bred on timed " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "artificial insemination for first service " & _
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "post-partum.")
        CRFSerTAI.Value = New Decimal(New Integer() {30, 0, 0, 0})
        HBBFTAI.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        HBBFTAI.Location = New System.Drawing.Point(28, 85)
        HBBFTAI.Name = "HBBFTAI"
        HBBFTAI.Size = New System.Drawing.Size(53, 22)
        HBBFTAI.TabIndex = 3
        ToolTip1.SetToolTip(HBBFTAI, resources.GetString("HBBFTAI.ToolTip"))
        HBBFTAI.Value = New Decimal(New Integer() {60, 0, 0, 0})
        CRHBBFTAI.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CRHBBFTAI.Location = New System.Drawing.Point(28, 113)
        CRHBBFTAI.Name = "CRHBBFTAI"
        CRHBBFTAI.Size = New System.Drawing.Size(53, 22)
        CRHBBFTAI.TabIndex = 4
        ToolTip1.SetToolTip(CRHBBFTAI, resources.GetString("CRHBBFTAI.ToolTip"))
        CRHBBFTAI.Value = New Decimal(New Integer() {25, 0, 0, 0})
        NDIM1stInj.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        NDIM1stInj.Location = New System.Drawing.Point(27, 1)
        NDIM1stInj.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        NDIM1stInj.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        NDIM1stInj.Name = "NDIM1stInj"
        NDIM1stInj.Size = New System.Drawing.Size(53, 22)
        NDIM1stInj.TabIndex = 0
        ToolTip1.SetToolTip(NDIM1stInj, "Average DIM to first timed " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "artificial insemination if " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "performing synchroniz" & _
                "ation " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of ovulation for first service " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "post partum. Should be equal" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "or" & _
                " greater than the VWP.")
        NDIM1stInj.Value = New Decimal(New Integer() {36, 0, 0, 0})
        NIBI.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        NIBI.Location = New System.Drawing.Point(28, 57)
        NIBI.Maximum = New Decimal(New Integer() {80, 0, 0, 0})
        NIBI.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        NIBI.Name = "NIBI"
        NIBI.Size = New System.Drawing.Size(53, 22)
        NIBI.TabIndex = 2
        ToolTip1.SetToolTip(NIBI, resources.GetString("NIBI.ToolTip"))
        NIBI.Value = New Decimal(New Integer() {42, 0, 0, 0})
        Lbl13.AutoSize = True
        Lbl13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Lbl13.Location = New System.Drawing.Point(0, 229)
        Lbl13.Name = "Lbl13"
        Lbl13.Size = New System.Drawing.Size(280, 16)
        Lbl13.TabIndex = 34
        Lbl13.Text = "CR second and subsequent TAI services (%)"
        Lbl12.AutoSize = True
        Lbl12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Lbl12.Location = New System.Drawing.Point(0, 201)
        Lbl12.Name = "Lbl12"
        Lbl12.Size = New System.Drawing.Size(246, 16)
        Lbl12.TabIndex = 36
        Lbl12.Text = "CR heat bred after first TAI service (%)"
        Lbl11.AutoSize = True
        Lbl11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Lbl11.Location = New System.Drawing.Point(0, 173)
        Lbl11.Name = "Lbl11"
        Lbl11.Size = New System.Drawing.Size(225, 16)
        Lbl11.TabIndex = 32
        Lbl11.Text = "Heat bred after first TAI service (%)"
        Lbl10.AutoSize = True
        Lbl10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Lbl10.Location = New System.Drawing.Point(0, 144)
        Lbl10.Name = "Lbl10"
        Lbl10.Size = New System.Drawing.Size(148, 16)
        Lbl10.TabIndex = 30
        Lbl10.Text = "CR first TAI service (%)"
        Lbl8.AutoSize = True
        Lbl8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Lbl8.Location = New System.Drawing.Point(0, 88)
        Lbl8.Name = "Lbl8"
        Lbl8.Size = New System.Drawing.Size(237, 16)
        Lbl8.TabIndex = 26
        Lbl8.Text = "Heat bred before first TAI service (%)"
        Lbl9.AutoSize = True
        Lbl9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Lbl9.Location = New System.Drawing.Point(0, 116)
        Lbl9.Name = "Lbl9"
        Lbl9.Size = New System.Drawing.Size(258, 16)
        Lbl9.TabIndex = 28
        Lbl9.Text = "CR heat bred before first TAI service (%)"
        Label52.AutoSize = True
        Label52.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label52.Location = New System.Drawing.Point(0, 32)
        Label52.Name = "Label52"
        Label52.Size = New System.Drawing.Size(153, 16)
        Label52.TabIndex = 20
        Label52.Text = "Weekday first injection"
        Lbl6.AutoSize = True
        Lbl6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Lbl6.Location = New System.Drawing.Point(0, 4)
        Lbl6.Name = "Lbl6"
        Lbl6.Size = New System.Drawing.Size(293, 16)
        Lbl6.TabIndex = 20
        Lbl6.Text = "DIM first injection for first AI sync program (d)"
        Lbl7.AutoSize = True
        Lbl7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Lbl7.Location = New System.Drawing.Point(0, 60)
        Lbl7.Name = "Lbl7"
        Lbl7.Size = New System.Drawing.Size(266, 16)
        Lbl7.TabIndex = 17
        Lbl7.Text = "Interbreeding interval for TAI services (d)"
        GroupBox16.Controls.Add(Me.Label55)
        GroupBox16.Controls.Add(Me.ThPdiag2)
        GroupBox16.Controls.Add(Me.ThPdiag)
        GroupBox16.Controls.Add(Me.FsPdiag2)
        GroupBox16.Controls.Add(Me.FsPdiag)
        GroupBox16.Controls.Add(Me.Label56)
        GroupBox16.Controls.Add(Me.SecPdiag2)
        GroupBox16.Controls.Add(Me.Label57)
        GroupBox16.Controls.Add(Me.SecPdiag)
        GroupBox16.Font = New System.Drawing.Font("Arial", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox16.ForeColor = System.Drawing.Color.Blue
        GroupBox16.Location = New System.Drawing.Point(0, 421)
        GroupBox16.Name = "GroupBox16"
        GroupBox16.Size = New System.Drawing.Size(606, 106)
        GroupBox16.TabIndex = 26
        GroupBox16.TabStop = False
        GroupBox16.Text = "Pregnancy Diagnosis"
        Label55.AutoSize = True
        Label55.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label55.Location = New System.Drawing.Point(6, 24)
        Label55.Name = "Label55"
        Label55.Size = New System.Drawing.Size(231, 16)
        Label55.TabIndex = 13
        Label55.Text = "Day in gestation first preg check (d)"
        ThPdiag2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ThPdiag2.Location = New System.Drawing.Point(539, 77)
    End Sub
End Class
