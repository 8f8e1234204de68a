Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeReproCosts()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        '
        'Label30
        '
        Me.Label30.TabIndex = 15
        Me.Label30.Text = "CR heat bred before first PGF (%)"
        '
        'ChkOwndata
        '
        Me.ChkOwndata.AutoSize = True
        Me.ChkOwndata.BackColor = System.Drawing.Color.White
        Me.ChkOwndata.ForeColor = System.Drawing.Color.Blue
        Me.ChkOwndata.Location = New System.Drawing.Point(15, 783)
        Me.ChkOwndata.Name = "ChkOwndata"
        Me.ChkOwndata.Size = New System.Drawing.Size(250, 20)
        Me.ChkOwndata.TabIndex = 15
        Me.ChkOwndata.Text = "Run on my own data (HerdPars.xls)"
        Me.ChkOwndata.UseVisualStyleBackColor = False
        Me.ChkOwndata.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(306, 788)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 14
        Me.Button2.Text = "results"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.GrpDCost)
        Me.GroupBox17.Controls.Add(Me.CmdRes)
        Me.GroupBox17.Controls.Add(Me.GrpEst)
        Me.GroupBox17.Controls.Add(Me.CmdCancel)
        Me.GroupBox17.Controls.Add(Me.ChkDCost)
        Me.GroupBox17.Controls.Add(Me.GroupBox9)
        Me.GroupBox17.Controls.Add(Me.CmdRun2)
        Me.GroupBox17.Controls.Add(Me.GrpPreg)
        Me.GroupBox17.Controls.Add(Me.Label50)
        Me.GroupBox17.Controls.Add(Me.GrpSynch)
        Me.GroupBox17.Controls.Add(Me.GrpAI)
        Me.GroupBox17.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox17.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox17.Location = New System.Drawing.Point(619, 6)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(635, 882)
        Me.GroupBox17.TabIndex = 12
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Cost of Reproductive Programs"
        '
        'GrpDCost
        '
        Me.GrpDCost.Controls.Add(Me.Label75)
        Me.GrpDCost.Controls.Add(Me.DcostHeatB2)
        Me.GrpDCost.Controls.Add(Me.Label72)
        Me.GrpDCost.Controls.Add(Me.DcostHeatB)
        Me.GrpDCost.Controls.Add(Me.Label71)
        Me.GrpDCost.Controls.Add(Me.DcostFstTAI2)
        Me.GrpDCost.Controls.Add(Me.DcostSecTAI)
        Me.GrpDCost.Controls.Add(Me.DcostFstTAI)
        Me.GrpDCost.Controls.Add(Me.Label73)
        Me.GrpDCost.Controls.Add(Me.Label74)
        Me.GrpDCost.Controls.Add(Me.DcostSecTAI2)
        Me.GrpDCost.Font = New System.Drawing.Font("Arial", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpDCost.ForeColor = System.Drawing.Color.Blue
        Me.GrpDCost.Location = New System.Drawing.Point(9, 167)
        Me.GrpDCost.Name = "GrpDCost"
        Me.GrpDCost.Size = New System.Drawing.Size(597, 131)
        Me.GrpDCost.TabIndex = 31
        Me.GrpDCost.TabStop = False
        Me.GrpDCost.Text = "Reproductive Program Costs"
        Me.GrpDCost.Visible = False
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.Blue
        Me.Label75.Location = New System.Drawing.Point(3, 46)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(170, 16)
        Me.Label75.TabIndex = 13
        Me.Label75.Text = "Cost of first service TAI ($)"
        '
        'DcostHeatB2
        '
        Me.DcostHeatB2.DecimalPlaces = 1
        Me.DcostHeatB2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DcostHeatB2.Location = New System.Drawing.Point(422, 99)
        Me.DcostHeatB2.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.DcostHeatB2.Name = "DcostHeatB2"
        Me.DcostHeatB2.Size = New System.Drawing.Size(52, 22)
        Me.DcostHeatB2.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.DcostHeatB2, "Total cost of breeding a cow detected " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in heat for any service number including " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "AI cost and first" & _
                " pregnancy diagnosis" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "after AI.")
        '
        'Label72
        '
        Me.Label72.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(145, Byte), Integer))
        Me.Label72.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.White
        Me.Label72.Location = New System.Drawing.Point(403, 21)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(90, 19)
        Me.Label72.TabIndex = 21
        Me.Label72.Text = "Alternative"
        '
        'DcostHeatB
        '
        Me.DcostHeatB.DecimalPlaces = 1
        Me.DcostHeatB.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DcostHeatB.Location = New System.Drawing.Point(277, 99)
        Me.DcostHeatB.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.DcostHeatB.Name = "DcostHeatB"
        Me.DcostHeatB.Size = New System.Drawing.Size(52, 22)
        Me.DcostHeatB.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.DcostHeatB, "Total cost of breeding a cow detected " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in heat for any service number including " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "AI cost and first" & _
                " pregnancy diagnosis" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "after AI.")
        '
        'Label71
        '
        Me.Label71.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.Label71.AutoSize = True
        Me.Label71.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.Label71.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.White
        Me.Label71.Location = New System.Drawing.Point(270, 21)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(67, 19)
        Me.Label71.TabIndex = 21
        Me.Label71.Text = "Current"
        '
        'DcostFstTAI2
        '
        Me.DcostFstTAI2.DecimalPlaces = 1
        Me.DcostFstTAI2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DcostFstTAI2.Location = New System.Drawing.Point(422, 43)
        Me.DcostFstTAI2.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.DcostFstTAI2.Name = "DcostFstTAI2"
        Me.DcostFstTAI2.Size = New System.Drawing.Size(52, 22)
        Me.DcostFstTAI2.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.DcostFstTAI2, "Total cost of breeding a cow " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for first service post-partum" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "including hormones for  inject" & _
                "ions," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "labor to administer hormone injections," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "AI, and first pregnancy diag" & _
                "nosis after AI.")
        '
        'DcostSecTAI
        '
        Me.DcostSecTAI.DecimalPlaces = 1
        Me.DcostSecTAI.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DcostSecTAI.Location = New System.Drawing.Point(277, 71)
        Me.DcostSecTAI.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.DcostSecTAI.Name = "DcostSecTAI"
        Me.DcostSecTAI.Size = New System.Drawing.Size(52, 22)
        Me.DcostSecTAI.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.DcostSecTAI, "Total cost of breeding a cow " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for second and subsequent" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "services including hormones fo" & _
                "r  injections," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "labor to administer hormone injections," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "AI, and first pregnancy dia" & _
                "gnosis after AI.")
        '
        'DcostFstTAI
        '
        Me.DcostFstTAI.DecimalPlaces = 1
        Me.DcostFstTAI.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DcostFstTAI.Location = New System.Drawing.Point(277, 43)
        Me.DcostFstTAI.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.DcostFstTAI.Name = "DcostFstTAI"
        Me.DcostFstTAI.Size = New System.Drawing.Size(52, 22)
        Me.DcostFstTAI.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.DcostFstTAI, "Total cost of breeding a cow " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for first service post-partum" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "including hormones for  inject" & _
                "ions," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "labor to administer hormone injections," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "AI, and first pregnancy diag" & _
                "nosis after AI.")
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Blue
        Me.Label73.Location = New System.Drawing.Point(3, 74)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(256, 16)
        Me.Label73.TabIndex = 15
        Me.Label73.Text = "Cost of second and sub. services TAI ($)"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Blue
        Me.Label74.Location = New System.Drawing.Point(3, 102)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(163, 16)
        Me.Label74.TabIndex = 17
        Me.Label74.Text = "Cost of heat breeding ($)"
        '
        'DcostSecTAI2
        '
        Me.DcostSecTAI2.DecimalPlaces = 1
        Me.DcostSecTAI2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DcostSecTAI2.Location = New System.Drawing.Point(422, 71)
        Me.DcostSecTAI2.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.DcostSecTAI2.Name = "DcostSecTAI2"
        Me.DcostSecTAI2.Size = New System.Drawing.Size(52, 22)
        Me.DcostSecTAI2.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.DcostSecTAI2, "Total cost of breeding a cow " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for second and subsequent" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "services including hormones fo" & _
                "r  injections," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "labor to administer hormone injections," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "AI, and first pregnancy dia" & _
                "gnosis after AI.")
        '
        'CmdRes
        '
        Me.CmdRes.Enabled = False
        Me.CmdRes.Font = New System.Drawing.Font("Century Schoolbook", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdRes.ForeColor = System.Drawing.Color.Blue
        Me.CmdRes.Location = New System.Drawing.Point(465, 829)
        Me.CmdRes.Name = "CmdRes"
        Me.CmdRes.Size = New System.Drawing.Size(89, 41)
        Me.CmdRes.TabIndex = 2
        Me.CmdRes.Text = "Results"
        Me.ToolTip1.SetToolTip(Me.CmdRes, "Click this button after each run" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to generate the newest result")
        Me.CmdRes.UseVisualStyleBackColor = True
        '
        'GrpEst
        '
        Me.GrpEst.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GrpEst.Controls.Add(Me.GrpVis)
        Me.GrpEst.Controls.Add(Me.GrpAct)
        Me.GrpEst.ForeColor = System.Drawing.Color.Blue
        Me.GrpEst.Location = New System.Drawing.Point(2, 162)
        Me.GrpEst.Name = "GrpEst"
        Me.GrpEst.Size = New System.Drawing.Size(311, 319)
        Me.GrpEst.TabIndex = 30
        Me.GrpEst.TabStop = False
        Me.GrpEst.Text = "Detection of Estrus"
        '
        'GrpVis
        '
        Me.GrpVis.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpVis.Controls.Add(Me.Label69)
        Me.GrpVis.Controls.Add(Me.HeatDetCst)
        Me.GrpVis.Controls.Add(Me.labHo)
        Me.GrpVis.Controls.Add(Me.Label67)
        Me.GrpVis.Controls.Add(Me.HeatDetCst2)
        Me.GrpVis.Controls.Add(Me.Label68)
        Me.GrpVis.Controls.Add(Me.labHo2)
        Me.GrpVis.Controls.Add(Me.EstDetLab)
        Me.GrpVis.Controls.Add(Me.EstDetLab2)
        Me.GrpVis.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpVis.ForeColor = System.Drawing.Color.Blue
        Me.GrpVis.Location = New System.Drawing.Point(4, 25)
        Me.GrpVis.Name = "GrpVis"
        Me.GrpVis.Size = New System.Drawing.Size(303, 101)
        Me.GrpVis.TabIndex = 0
        Me.GrpVis.TabStop = False
        Me.GrpVis.Text = "Visual Observation"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(1, 20)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(83, 16)
        Me.Label69.TabIndex = 13
        Me.Label69.Text = "Laborers (#)"
        '
        'HeatDetCst
        '
        Me.HeatDetCst.DecimalPlaces = 1
        Me.HeatDetCst.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeatDetCst.Location = New System.Drawing.Point(140, 73)
        Me.HeatDetCst.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.HeatDetCst.Name = "HeatDetCst"
        Me.HeatDetCst.Size = New System.Drawing.Size(67, 22)
        Me.HeatDetCst.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.HeatDetCst, "Approximate cost of labor per hour")
        '
        'labHo
        '
        Me.labHo.DecimalPlaces = 1
        Me.labHo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHo.Location = New System.Drawing.Point(140, 45)
        Me.labHo.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.labHo.Name = "labHo"
        Me.labHo.Size = New System.Drawing.Size(67, 22)
        Me.labHo.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.labHo, "Approximate number of hours" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "necessary to perfrom heat detection")
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(1, 76)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(76, 16)
        Me.Label67.TabIndex = 15
        Me.Label67.Text = "Labor ($/h)"
        '
        'HeatDetCst2
        '
        Me.HeatDetCst2.DecimalPlaces = 1
        Me.HeatDetCst2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeatDetCst2.Location = New System.Drawing.Point(227, 73)
        Me.HeatDetCst2.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.HeatDetCst2.Name = "HeatDetCst2"
        Me.HeatDetCst2.Size = New System.Drawing.Size(67, 22)
        Me.HeatDetCst2.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.HeatDetCst2, "Approximate cost of labor per hour")
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(1, 48)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(33, 16)
        Me.Label68.TabIndex = 15
        Me.Label68.Text = "hr/d"
        '
        'labHo2
        '
        Me.labHo2.DecimalPlaces = 1
        Me.labHo2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHo2.Location = New System.Drawing.Point(227, 45)
        Me.labHo2.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.labHo2.Name = "labHo2"
        Me.labHo2.Size = New System.Drawing.Size(67, 22)
        Me.labHo2.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.labHo2, "Approximate number of hours" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "necessary to perfrom heat detection")
        '
        'EstDetLab
        '
        Me.EstDetLab.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EstDetLab.Location = New System.Drawing.Point(140, 17)
        Me.EstDetLab.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.EstDetLab.Name = "EstDetLab"
        Me.EstDetLab.Size = New System.Drawing.Size(67, 22)
        Me.EstDetLab.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.EstDetLab, "Number of workers necessary" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to perform heat detection")
        '
        'EstDetLab2
        '
        Me.EstDetLab2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EstDetLab2.Location = New System.Drawing.Point(227, 17)
        Me.EstDetLab2.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.EstDetLab2.Name = "EstDetLab2"
        Me.EstDetLab2.Size = New System.Drawing.Size(67, 22)
        Me.EstDetLab2.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.EstDetLab2, "Number of workers necessary" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to perform heat detection")
        '
        'GrpAct
        '
        Me.GrpAct.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GrpAct.Controls.Add(Me.Label42)
        Me.GrpAct.Controls.Add(Me.ActSalvage2)
        Me.GrpAct.Controls.Add(Me.ActSalvage)
        Me.GrpAct.Controls.Add(Me.ActLifeExp2)
        Me.GrpAct.Controls.Add(Me.ActLifeExp)
        Me.GrpAct.Controls.Add(Me.ActMaint2)
        Me.GrpAct.Controls.Add(Me.ActMaint)
        Me.GrpAct.Controls.Add(Me.ActMnCst2)
        Me.GrpAct.Controls.Add(Me.ActMnCst)
        Me.GrpAct.Controls.Add(Me.ActSysCst2)
        Me.GrpAct.Controls.Add(Me.ActSysCst)
        Me.GrpAct.Controls.Add(Me.Label43)
        Me.GrpAct.Controls.Add(Me.Label44)
        Me.GrpAct.Controls.Add(Me.Label45)
        Me.GrpAct.Controls.Add(Me.Label46)
        Me.GrpAct.Controls.Add(Me.ActMonit2)
        Me.GrpAct.Controls.Add(Me.Label47)
        Me.GrpAct.Controls.Add(Me.ActMonit)
        Me.GrpAct.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpAct.ForeColor = System.Drawing.Color.Blue
        Me.GrpAct.Location = New System.Drawing.Point(3, 129)
        Me.GrpAct.Name = "GrpAct"
        Me.GrpAct.Size = New System.Drawing.Size(305, 184)
        Me.GrpAct.TabIndex = 25
        Me.GrpAct.TabStop = False
        Me.GrpAct.Text = "Activity monitors for Heat Detection"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(6, 22)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(102, 16)
        Me.Label42.TabIndex = 13
        Me.Label42.Text = "System cost ($)"
        '
        'ActSalvage2
        '
        Me.ActSalvage2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActSalvage2.Location = New System.Drawing.Point(227, 159)
        Me.ActSalvage2.Name = "ActSalvage2"
        Me.ActSalvage2.Size = New System.Drawing.Size(67, 22)
        Me.ActSalvage2.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.ActSalvage2, "Value of the system if " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "sold at the end of its" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "lifespan.")
        '
        'ActSalvage
        '
        Me.ActSalvage.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActSalvage.Location = New System.Drawing.Point(140, 159)
        Me.ActSalvage.Name = "ActSalvage"
        Me.ActSalvage.Size = New System.Drawing.Size(67, 22)
        Me.ActSalvage.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.ActSalvage, "Value of the system if " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "sold at the end of its" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "lifespan.")
        '
        'ActLifeExp2
        '
        Me.ActLifeExp2.DecimalPlaces = 1
        Me.ActLifeExp2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActLifeExp2.Location = New System.Drawing.Point(227, 131)
        Me.ActLifeExp2.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.ActLifeExp2.Name = "ActLifeExp2"
        Me.ActLifeExp2.Size = New System.Drawing.Size(67, 22)
        Me.ActLifeExp2.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.ActLifeExp2, "Number of years that system will " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "remain functional")
        '
        'ActLifeExp
        '
        Me.ActLifeExp.DecimalPlaces = 1
        Me.ActLifeExp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActLifeExp.Location = New System.Drawing.Point(140, 131)
        Me.ActLifeExp.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.ActLifeExp.Name = "ActLifeExp"
        Me.ActLifeExp.Size = New System.Drawing.Size(67, 22)
        Me.ActLifeExp.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.ActLifeExp, "Number of years that system will " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "remain functional")
        '
        'ActMaint2
        '
        Me.ActMaint2.DecimalPlaces = 1
        Me.ActMaint2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActMaint2.Location = New System.Drawing.Point(227, 103)
        Me.ActMaint2.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.ActMaint2.Name = "ActMaint2"
        Me.ActMaint2.Size = New System.Drawing.Size(67, 22)
        Me.ActMaint2.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.ActMaint2, "System maintenace per year")
        '
        'ActMaint
        '
        Me.ActMaint.DecimalPlaces = 1
        Me.ActMaint.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActMaint.Location = New System.Drawing.Point(140, 103)
        Me.ActMaint.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.ActMaint.Name = "ActMaint"
        Me.ActMaint.Size = New System.Drawing.Size(67, 22)
        Me.ActMaint.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.ActMaint, "System maintenace per year")
        '
        'ActMnCst2
        '
        Me.ActMnCst2.DecimalPlaces = 1
        Me.ActMnCst2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActMnCst2.Location = New System.Drawing.Point(227, 75)
        Me.ActMnCst2.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.ActMnCst2.Name = "ActMnCst2"
        Me.ActMnCst2.Size = New System.Drawing.Size(67, 22)
        Me.ActMnCst2.TabIndex = 5
        '
        'ActMnCst
        '
        Me.ActMnCst.DecimalPlaces = 1
        Me.ActMnCst.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActMnCst.Location = New System.Drawing.Point(140, 75)
        Me.ActMnCst.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.ActMnCst.Name = "ActMnCst"
        Me.ActMnCst.Size = New System.Drawing.Size(67, 22)
        Me.ActMnCst.TabIndex = 4
        '
        'ActSysCst2
        '
        Me.ActSysCst2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActSysCst2.Location = New System.Drawing.Point(227, 19)
        Me.ActSysCst2.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.ActSysCst2.Name = "ActSysCst2"
        Me.ActSysCst2.Size = New System.Drawing.Size(67, 22)
        Me.ActSysCst2.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.ActSysCst2, "Upfront cost of buying any" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "equipment (hadware) and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "software required for the " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "system to function (not " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "including monitors).")
        '
        'ActSysCst
        '
        Me.ActSysCst.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActSysCst.Location = New System.Drawing.Point(140, 19)
        Me.ActSysCst.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.ActSysCst.Name = "ActSysCst"
        Me.ActSysCst.Size = New System.Drawing.Size(67, 22)
        Me.ActSysCst.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.ActSysCst, "Upfront cost of buying any" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "equipment (hadware) and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "software required for the " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "system to function (not " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "including monitors).")
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(6, 162)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(121, 16)
        Me.Label43.TabIndex = 17
        Me.Label43.Text = "Salvage value (%)"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(6, 134)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(133, 16)
        Me.Label44.TabIndex = 17
        Me.Label44.Text = "Life expectancy (yr)"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(6, 106)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(125, 16)
        Me.Label45.TabIndex = 17
        Me.Label45.Text = "Maintenance ($/yr)"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(6, 78)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(132, 16)
        Me.Label46.TabIndex = 17
        Me.Label46.Text = "Cost per monitor ($)"
        '
        'ActMonit2
        '
        Me.ActMonit2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActMonit2.Location = New System.Drawing.Point(227, 47)
        Me.ActMonit2.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.ActMonit2.Name = "ActMonit2"
        Me.ActMonit2.Size = New System.Drawing.Size(67, 22)
        Me.ActMonit2.TabIndex = 3
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(6, 50)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(81, 16)
        Me.Label47.TabIndex = 15
        Me.Label47.Text = "Monitors (#)"
        '
        'ActMonit
        '
        Me.ActMonit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActMonit.Location = New System.Drawing.Point(140, 47)
        Me.ActMonit.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.ActMonit.Name = "ActMonit"
        Me.ActMonit.Size = New System.Drawing.Size(67, 22)
        Me.ActMonit.TabIndex = 2
        '
        'CmdCancel
        '
        Me.CmdCancel.Enabled = False
        Me.CmdCancel.Font = New System.Drawing.Font("Century Schoolbook", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCancel.ForeColor = System.Drawing.Color.Blue
        Me.CmdCancel.Location = New System.Drawing.Point(368, 829)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.Size = New System.Drawing.Size(89, 41)
        Me.CmdCancel.TabIndex = 1
        Me.CmdCancel.Text = "Cancel"
        Me.CmdCancel.UseVisualStyleBackColor = True
        '
        'ChkDCost
        '
        Me.ChkDCost.AutoSize = True
        Me.ChkDCost.Location = New System.Drawing.Point(585, 27)
        Me.ChkDCost.Name = "ChkDCost"
        Me.ChkDCost.Size = New System.Drawing.Size(15, 14)
        Me.ChkDCost.TabIndex = 29
        Me.ChkDCost.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Panel1)
        Me.GroupBox9.Controls.Add(Me.ChkRest)
        Me.GroupBox9.Controls.Add(Me.Panel2)
        Me.GroupBox9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox9.Location = New System.Drawing.Point(1, 481)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(593, 345)
        Me.GroupBox9.TabIndex = 11
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Labor Required for Injections and Pregnancy Diagnosis"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.DataHDays)
        Me.Panel1.Controls.Add(Me.PicCurrent)
        Me.Panel1.Location = New System.Drawing.Point(9, 43)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(542, 145)
        Me.Panel1.TabIndex = 13
        '
        'DataHDays
        '
        Me.DataHDays.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataHDays.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataHDays.Location = New System.Drawing.Point(87, 2)
        Me.DataHDays.Name = "DataHDays"
        Me.DataHDays.Size = New System.Drawing.Size(452, 137)
        Me.DataHDays.TabIndex = 11
        '
        'PicCurrent
        '
        Me.PicCurrent.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicCurrent.Image = CType(resources.GetObject("PicCurrent.Image"), System.Drawing.Image)
        Me.PicCurrent.Location = New System.Drawing.Point(0, 0)
        Me.PicCurrent.Name = "PicCurrent"
        Me.PicCurrent.Size = New System.Drawing.Size(89, 140)
        Me.PicCurrent.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicCurrent.TabIndex = 10
        Me.PicCurrent.TabStop = False
        '
        'ChkRest
        '
        Me.ChkRest.AutoSize = True
        Me.ChkRest.Location = New System.Drawing.Point(10, 21)
        Me.ChkRest.Name = "ChkRest"
        Me.ChkRest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkRest.Size = New System.Drawing.Size(203, 20)
        Me.ChkRest.TabIndex = 12
        Me.ChkRest.Text = "Reset default values to zero"
        Me.ChkRest.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkRest.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.DataHdays2)
        Me.Panel2.Controls.Add(Me.PicAlt)
        Me.Panel2.Location = New System.Drawing.Point(9, 194)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(542, 144)
        Me.Panel2.TabIndex = 14
        '
        'DataHdays2
        '
        Me.DataHdays2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataHdays2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataHdays2.Location = New System.Drawing.Point(86, 0)
        Me.DataHdays2.Name = "DataHdays2"
        Me.DataHdays2.Size = New System.Drawing.Size(452, 138)
        Me.DataHdays2.TabIndex = 11
        '
        'PicAlt
        '
        Me.PicAlt.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicAlt.Image = CType(resources.GetObject("PicAlt.Image"), System.Drawing.Image)
        Me.PicAlt.Location = New System.Drawing.Point(0, 0)
        Me.PicAlt.Name = "PicAlt"
        Me.PicAlt.Size = New System.Drawing.Size(88, 140)
        Me.PicAlt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicAlt.TabIndex = 10
        Me.PicAlt.TabStop = False
        '
        'CmdRun2
        '
        Me.CmdRun2.Font = New System.Drawing.Font("Century Schoolbook", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdRun2.ForeColor = System.Drawing.Color.Blue
        Me.CmdRun2.Location = New System.Drawing.Point(267, 829)
        Me.CmdRun2.Name = "CmdRun2"
        Me.CmdRun2.Size = New System.Drawing.Size(89, 41)
        Me.CmdRun2.TabIndex = 0
        Me.CmdRun2.Text = "Run"
        Me.CmdRun2.UseVisualStyleBackColor = True
        '
        'GrpPreg
        '
        Me.GrpPreg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GrpPreg.Controls.Add(Me.BloodCst2)
        Me.GrpPreg.Controls.Add(Me.BloodCst)
        Me.GrpPreg.Controls.Add(Me.Label58)
        Me.GrpPreg.Controls.Add(Me.UltraCst2)
        Me.GrpPreg.Controls.Add(Me.UltraCst)
        Me.GrpPreg.Controls.Add(Me.Label66)
        Me.GrpPreg.Controls.Add(Me.Label59)
        Me.GrpPreg.Controls.Add(Me.PalpCst2)
        Me.GrpPreg.Controls.Add(Me.Label65)
        Me.GrpPreg.Controls.Add(Me.PalpCst)
        Me.GrpPreg.Controls.Add(Me.Label60)
        Me.GrpPreg.Font = New System.Drawing.Font("Arial", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpPreg.ForeColor = System.Drawing.Color.Blue
        Me.GrpPreg.Location = New System.Drawing.Point(319, 46)
        Me.GrpPreg.Name = "GrpPreg"
        Me.GrpPreg.Size = New System.Drawing.Size(281, 130)
        Me.GrpPreg.TabIndex = 27
        Me.GrpPreg.TabStop = False
        Me.GrpPreg.Text = "Preg check "
        '
        'BloodCst2
        '
        Me.BloodCst2.DecimalPlaces = 1
        Me.BloodCst2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BloodCst2.Location = New System.Drawing.Point(221, 97)
        Me.BloodCst2.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.BloodCst2.Name = "BloodCst2"
        Me.BloodCst2.Size = New System.Drawing.Size(52, 22)
        Me.BloodCst2.TabIndex = 2
        '
        'BloodCst
        '
        Me.BloodCst.DecimalPlaces = 1
        Me.BloodCst.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BloodCst.Location = New System.Drawing.Point(129, 97)
        Me.BloodCst.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.BloodCst.Name = "BloodCst"
        Me.BloodCst.Size = New System.Drawing.Size(52, 22)
        Me.BloodCst.TabIndex = 7
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(7, 100)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(123, 16)
        Me.Label58.TabIndex = 6
        Me.Label58.Text = "Blood Test ($/cow)"
        '
        'UltraCst2
        '
        Me.UltraCst2.DecimalPlaces = 1
        Me.UltraCst2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraCst2.Location = New System.Drawing.Point(221, 69)
        Me.UltraCst2.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.UltraCst2.Name = "UltraCst2"
        Me.UltraCst2.Size = New System.Drawing.Size(52, 22)
        Me.UltraCst2.TabIndex = 1
        '
        'UltraCst
        '
        Me.UltraCst.DecimalPlaces = 1
        Me.UltraCst.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraCst.Location = New System.Drawing.Point(129, 69)
        Me.UltraCst.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.UltraCst.Name = "UltraCst"
        Me.UltraCst.Size = New System.Drawing.Size(52, 22)
        Me.UltraCst.TabIndex = 5
        '
        'Label66
        '
        Me.Label66.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.Label66.AutoSize = True
        Me.Label66.BackColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(145, Byte), Integer))
        Me.Label66.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.White
        Me.Label66.Location = New System.Drawing.Point(196, 19)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(77, 16)
        Me.Label66.TabIndex = 21
        Me.Label66.Text = "Alternative"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(7, 72)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(112, 16)
        Me.Label59.TabIndex = 4
        Me.Label59.Text = "Ultrasound ($/hr)"
        '
        'PalpCst2
        '
        Me.PalpCst2.DecimalPlaces = 1
        Me.PalpCst2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PalpCst2.Location = New System.Drawing.Point(221, 41)
        Me.PalpCst2.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.PalpCst2.Name = "PalpCst2"
        Me.PalpCst2.Size = New System.Drawing.Size(52, 22)
        Me.PalpCst2.TabIndex = 0
        Me.PalpCst2.Value = New Decimal(New Integer() {105, 0, 0, 0})
        '
        'Label65
        '
        Me.Label65.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.Label65.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.White
        Me.Label65.Location = New System.Drawing.Point(129, 19)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(55, 16)
        Me.Label65.TabIndex = 21
        Me.Label65.Text = "Current"
        '
        'PalpCst
        '
        Me.PalpCst.DecimalPlaces = 1
        Me.PalpCst.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PalpCst.Location = New System.Drawing.Point(129, 41)
        Me.PalpCst.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.PalpCst.Name = "PalpCst"
        Me.PalpCst.Size = New System.Drawing.Size(52, 22)
        Me.PalpCst.TabIndex = 3
        Me.PalpCst.Value = New Decimal(New Integer() {105, 0, 0, 0})
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(7, 44)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(105, 16)
        Me.Label60.TabIndex = 2
        Me.Label60.Text = "Palpation ($/hr)"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(3, 27)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(581, 16)
        Me.Label50.TabIndex = 16
        Me.Label50.Text = "Do you know total breeding costs(AI, hormones, and labor for injections? If YES C" & _
            "heck box"
        '
        'GrpSynch
        '
        Me.GrpSynch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GrpSynch.Controls.Add(Me.GroupBox8)
        Me.GrpSynch.Controls.Add(Me.Label70)
        Me.GrpSynch.Controls.Add(Me.labInj2)
        Me.GrpSynch.Controls.Add(Me.labInj)
        Me.GrpSynch.Font = New System.Drawing.Font("Arial", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpSynch.ForeColor = System.Drawing.Color.Blue
        Me.GrpSynch.Location = New System.Drawing.Point(316, 183)
        Me.GrpSynch.Name = "GrpSynch"
        Me.GrpSynch.Size = New System.Drawing.Size(281, 212)
        Me.GrpSynch.TabIndex = 28
        Me.GrpSynch.TabStop = False
        Me.GrpSynch.Text = "Synchronization"
        '
        'GroupBox8
        '
        Me.GroupBox8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox8.Controls.Add(Me.Label48)
        Me.GroupBox8.Controls.Add(Me.Label49)
        Me.GroupBox8.Controls.Add(Me.Label51)
        Me.GroupBox8.Controls.Add(Me.hcGCst2)
        Me.GroupBox8.Controls.Add(Me.hcGCst)
        Me.GroupBox8.Controls.Add(Me.CIDRCst2)
        Me.GroupBox8.Controls.Add(Me.CIDRCst)
        Me.GroupBox8.Controls.Add(Me.Label54)
        Me.GroupBox8.Controls.Add(Me.PGFCst2)
        Me.GroupBox8.Controls.Add(Me.PGFCst)
        Me.GroupBox8.Controls.Add(Me.GnRHCst2)
        Me.GroupBox8.Controls.Add(Me.GnRHCst)
        Me.GroupBox8.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox8.Location = New System.Drawing.Point(4, 49)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(274, 155)
        Me.GroupBox8.TabIndex = 15
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Hormones"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(1, 114)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(88, 16)
        Me.Label48.TabIndex = 28
        Me.Label48.Text = "hCG ($/dose)"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(1, 85)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(87, 16)
        Me.Label49.TabIndex = 29
        Me.Label49.Text = "CIDR ($/Unit)"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
