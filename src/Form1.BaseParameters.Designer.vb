Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTA: La procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeBaseParameters()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        '
        'ThPdiag2
        '
        Me.ThPdiag2.Maximum = New Decimal(New Integer() {PregLen, 0, 0, 0})
        Me.ThPdiag2.Name = "ThPdiag2"
        Me.ThPdiag2.Size = New System.Drawing.Size(53, 22)
        Me.ThPdiag2.TabIndex = 5
        Me.ThPdiag2.Value = New Decimal(New Integer() {221, 0, 0, 0})
        '
        'ThPdiag
        '
        Me.ThPdiag.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThPdiag.Location = New System.Drawing.Point(323, 77)
        Me.ThPdiag.Maximum = New Decimal(New Integer() {PregLen, 0, 0, 0})
        Me.ThPdiag.Name = "ThPdiag"
        Me.ThPdiag.Size = New System.Drawing.Size(53, 22)
        Me.ThPdiag.TabIndex = 4
        Me.ThPdiag.Value = New Decimal(New Integer() {221, 0, 0, 0})
        '
        'FsPdiag2
        '
        Me.FsPdiag2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FsPdiag2.Location = New System.Drawing.Point(539, 21)
        Me.FsPdiag2.Maximum = New Decimal(New Integer() {PregLen, 0, 0, 0})
        Me.FsPdiag2.Name = "FsPdiag2"
        Me.FsPdiag2.Size = New System.Drawing.Size(53, 22)
        Me.FsPdiag2.TabIndex = 1
        Me.FsPdiag2.Value = New Decimal(New Integer() {39, 0, 0, 0})
        '
        'FsPdiag
        '
        Me.FsPdiag.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FsPdiag.Location = New System.Drawing.Point(323, 21)
        Me.FsPdiag.Maximum = New Decimal(New Integer() {PregLen, 0, 0, 0})
        Me.FsPdiag.Name = "FsPdiag"
        Me.FsPdiag.Size = New System.Drawing.Size(53, 22)
        Me.FsPdiag.TabIndex = 0
        Me.FsPdiag.Value = New Decimal(New Integer() {39, 0, 0, 0})
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(6, 80)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(237, 16)
        Me.Label56.TabIndex = 17
        Me.Label56.Text = "Day in gestation third preg check (d)"
        '
        'SecPdiag2
        '
        Me.SecPdiag2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecPdiag2.Location = New System.Drawing.Point(539, 49)
        Me.SecPdiag2.Maximum = New Decimal(New Integer() {PregLen, 0, 0, 0})
        Me.SecPdiag2.Name = "SecPdiag2"
        Me.SecPdiag2.Size = New System.Drawing.Size(53, 22)
        Me.SecPdiag2.TabIndex = 3
        Me.SecPdiag2.Value = New Decimal(New Integer() {67, 0, 0, 0})
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(6, 52)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(253, 16)
        Me.Label57.TabIndex = 15
        Me.Label57.Text = "Day in gestation second preg check (d)"
        '
        'SecPdiag
        '
        Me.SecPdiag.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecPdiag.Location = New System.Drawing.Point(323, 49)
        Me.SecPdiag.Maximum = New Decimal(New Integer() {PregLen, 0, 0, 0})
        Me.SecPdiag.Name = "SecPdiag"
        Me.SecPdiag.Size = New System.Drawing.Size(53, 22)
        Me.SecPdiag.TabIndex = 2
        Me.SecPdiag.Value = New Decimal(New Integer() {67, 0, 0, 0})
        '
        'NumMilk2
        '
        Me.NumMilk2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumMilk2.Location = New System.Drawing.Point(539, 109)
        Me.NumMilk2.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumMilk2.Minimum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NumMilk2.Name = "NumMilk2"
        Me.NumMilk2.Size = New System.Drawing.Size(53, 22)
        Me.NumMilk2.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.NumMilk2, "Minimum milk threshold for culling")
        Me.NumMilk2.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'DIMCut2
        '
        Me.DIMCut2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DIMCut2.Location = New System.Drawing.Point(539, 81)
        Me.DIMCut2.Maximum = New Decimal(New Integer() {468, 0, 0, 0})
        Me.DIMCut2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.DIMCut2.Name = "DIMCut2"
        Me.DIMCut2.Size = New System.Drawing.Size(53, 22)
        Me.DIMCut2.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.DIMCut2, "Average max number of " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DIM until cows are bred " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "before being culled for " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "reproductive reasons")
        Me.DIMCut2.Value = New Decimal(New Integer() {300, 0, 0, 0})
        '
        'NumMilk
        '
        Me.NumMilk.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumMilk.Location = New System.Drawing.Point(322, 109)
        Me.NumMilk.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumMilk.Minimum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NumMilk.Name = "NumMilk"
        Me.NumMilk.Size = New System.Drawing.Size(53, 22)
        Me.NumMilk.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.NumMilk, "Minimum milk threshold for culling")
        Me.NumMilk.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'DIMCut
        '
        Me.DIMCut.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DIMCut.Location = New System.Drawing.Point(322, 81)
        Me.DIMCut.Maximum = New Decimal(New Integer() {468, 0, 0, 0})
        Me.DIMCut.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.DIMCut.Name = "DIMCut"
        Me.DIMCut.Size = New System.Drawing.Size(53, 22)
        Me.DIMCut.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.DIMCut, "Average max number of " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DIM until cows are bred " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "before being culled for " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "reproductive reasons")
        Me.DIMCut.Value = New Decimal(New Integer() {300, 0, 0, 0})
        '
        'EstrCycleD2
        '
        Me.EstrCycleD2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EstrCycleD2.Location = New System.Drawing.Point(539, 53)
        Me.EstrCycleD2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.EstrCycleD2.Name = "EstrCycleD2"
        Me.EstrCycleD2.Size = New System.Drawing.Size(53, 22)
        Me.EstrCycleD2.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.EstrCycleD2, "Average length of " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the estrous cycle")
        Me.EstrCycleD2.Value = New Decimal(New Integer() {22, 0, 0, 0})
        '
        'EstrCycleD
        '
        Me.EstrCycleD.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EstrCycleD.Location = New System.Drawing.Point(322, 53)
        Me.EstrCycleD.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.EstrCycleD.Name = "EstrCycleD"
        Me.EstrCycleD.Size = New System.Drawing.Size(53, 22)
        Me.EstrCycleD.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.EstrCycleD, "Average length of " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the estrous cycle")
        Me.EstrCycleD.Value = New Decimal(New Integer() {22, 0, 0, 0})
        '
        'Lbl5
        '
        Me.Lbl5.AutoSize = True
        Me.Lbl5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl5.Location = New System.Drawing.Point(6, 112)
        Me.Lbl5.Name = "Lbl5"
        Me.Lbl5.Size = New System.Drawing.Size(220, 16)
        Me.Lbl5.TabIndex = 16
        Me.Lbl5.Text = "Do-not-Breed Minimum Milk (lb/d)"
        '
        'Lbl4
        '
        Me.Lbl4.AutoSize = True
        Me.Lbl4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl4.Location = New System.Drawing.Point(6, 84)
        Me.Lbl4.Name = "Lbl4"
        Me.Lbl4.Size = New System.Drawing.Size(182, 16)
        Me.Lbl4.TabIndex = 16
        Me.Lbl4.Text = "Maximum DIM for Breeding"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(6, 56)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(170, 16)
        Me.Label27.TabIndex = 16
        Me.Label27.Text = "Estrous Cycle Duration (d)"
        '
        'NumVWP2
        '
        Me.NumVWP2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumVWP2.Location = New System.Drawing.Point(539, 25)
        Me.NumVWP2.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.NumVWP2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumVWP2.Name = "NumVWP2"
        Me.NumVWP2.Size = New System.Drawing.Size(53, 22)
        Me.NumVWP2.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.NumVWP2, "Voluntary waiting period")
        Me.NumVWP2.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'NumVWP
        '
        Me.NumVWP.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumVWP.Location = New System.Drawing.Point(322, 25)
        Me.NumVWP.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.NumVWP.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumVWP.Name = "NumVWP"
        Me.NumVWP.Size = New System.Drawing.Size(53, 22)
        Me.NumVWP.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.NumVWP, "Voluntary waiting period")
        Me.NumVWP.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Lbl3
        '
        Me.Lbl3.AutoSize = True
        Me.Lbl3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl3.Location = New System.Drawing.Point(6, 28)
        Me.Lbl3.Name = "Lbl3"
        Me.Lbl3.Size = New System.Drawing.Size(59, 16)
        Me.Lbl3.TabIndex = 14
        Me.Lbl3.Text = "VWP (d)"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Blue
        Me.Label32.Location = New System.Drawing.Point(6, 111)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(180, 16)
        Me.Label32.TabIndex = 16
        Me.Label32.Text = "Resynch before preg check"
        '
        'CmbSecSer
        '
        Me.CmbSecSer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbSecSer.FormattingEnabled = True
        Me.CmbSecSer.Location = New System.Drawing.Point(177, 79)
        Me.CmbSecSer.Name = "CmbSecSer"
        Me.CmbSecSer.Size = New System.Drawing.Size(201, 23)
        Me.CmbSecSer.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.CmbSecSer, "Select in drop-down menu" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the synchronization program" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "used for second and subsequent" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "AI services")
        '
        'CmbFiSer
        '
        Me.CmbFiSer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbFiSer.FormattingEnabled = True
        Me.CmbFiSer.Location = New System.Drawing.Point(177, 46)
        Me.CmbFiSer.Name = "CmbFiSer"
        Me.CmbFiSer.Size = New System.Drawing.Size(201, 23)
        Me.CmbFiSer.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.CmbFiSer, "Select in drop-down menu" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the synchronization program" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "used for first service postpartum")
        '
        'Lbl2
        '
        Me.Lbl2.AutoSize = True
        Me.Lbl2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl2.ForeColor = System.Drawing.Color.Blue
        Me.Lbl2.Location = New System.Drawing.Point(6, 82)
        Me.Lbl2.Name = "Lbl2"
        Me.Lbl2.Size = New System.Drawing.Size(131, 16)
        Me.Lbl2.TabIndex = 8
        Me.Lbl2.Text = "Second and sub. AI"
        '
        'Lbl1
        '
        Me.Lbl1.AutoSize = True
        Me.Lbl1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl1.ForeColor = System.Drawing.Color.Blue
        Me.Lbl1.Location = New System.Drawing.Point(6, 49)
        Me.Lbl1.Name = "Lbl1"
        Me.Lbl1.Size = New System.Drawing.Size(127, 16)
        Me.Lbl1.TabIndex = 6
        Me.Lbl1.Text = "First AI postpartum"
        '
        'panHeat
        '
        Me.panHeat.Controls.Add(Me.PanHeat2)
        Me.panHeat.Controls.Add(Me.PanHeat1)
        Me.panHeat.Controls.Add(Me.Label78)
        Me.panHeat.Controls.Add(Me.Label77)
        Me.panHeat.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panHeat.ForeColor = System.Drawing.Color.Blue
        Me.panHeat.Location = New System.Drawing.Point(6, 690)
        Me.panHeat.Name = "panHeat"
        Me.panHeat.Size = New System.Drawing.Size(601, 63)
        Me.panHeat.TabIndex = 13
        Me.panHeat.Visible = False
        '
        'PanHeat2
        '
        Me.PanHeat2.Controls.Add(Me.NumInEst2)
        Me.PanHeat2.Controls.Add(Me.NumCREst2)
        Me.PanHeat2.Location = New System.Drawing.Point(532, 7)
        Me.PanHeat2.Name = "PanHeat2"
        Me.PanHeat2.Size = New System.Drawing.Size(67, 54)
        Me.PanHeat2.TabIndex = 31
        '
        'NumInEst2
        '
        Me.NumInEst2.Location = New System.Drawing.Point(7, 2)
        Me.NumInEst2.Name = "NumInEst2"
        Me.NumInEst2.Size = New System.Drawing.Size(53, 22)
        Me.NumInEst2.TabIndex = 0
        Me.NumInEst2.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'NumCREst2
        '
        Me.NumCREst2.Location = New System.Drawing.Point(7, 30)
        Me.NumCREst2.Name = "NumCREst2"
        Me.NumCREst2.Size = New System.Drawing.Size(53, 22)
        Me.NumCREst2.TabIndex = 1
        Me.NumCREst2.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'PanHeat1
        '
        Me.PanHeat1.Controls.Add(Me.NumInEst)
        Me.PanHeat1.Controls.Add(Me.NumCREst)
        Me.PanHeat1.Location = New System.Drawing.Point(313, 5)
        Me.PanHeat1.Name = "PanHeat1"
        Me.PanHeat1.Size = New System.Drawing.Size(77, 57)
        Me.PanHeat1.TabIndex = 30
        '
        'NumInEst
        '
        Me.NumInEst.Location = New System.Drawing.Point(10, 2)
        Me.NumInEst.Name = "NumInEst"
        Me.NumInEst.Size = New System.Drawing.Size(53, 22)
        Me.NumInEst.TabIndex = 0
        Me.NumInEst.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'NumCREst
        '
        Me.NumCREst.Location = New System.Drawing.Point(10, 30)
        Me.NumCREst.Name = "NumCREst"
        Me.NumCREst.Size = New System.Drawing.Size(53, 22)
        Me.NumCREst.TabIndex = 1
        Me.NumCREst.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(6, 33)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(200, 16)
        Me.Label78.TabIndex = 28
        Me.Label78.Text = "CR cows detected in estrus (%)"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(6, 5)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(180, 16)
        Me.Label77.TabIndex = 26
        Me.Label77.Text = "Cows detected in estrus (%)"
        '
        'TabBasePar
        '
        Me.TabBasePar.AutoScroll = True
        Me.TabBasePar.AutoScrollMargin = New System.Drawing.Size(10, 10)
        Me.TabBasePar.BackColor = System.Drawing.SystemColors.Control
        Me.TabBasePar.Controls.Add(Me.PanelPar)
        Me.TabBasePar.Controls.Add(Me.Button1)
        Me.TabBasePar.ImageKey = "(none)"
        Me.TabBasePar.Location = New System.Drawing.Point(4, 25)
        Me.TabBasePar.Name = "TabBasePar"
        Me.TabBasePar.Padding = New System.Windows.Forms.Padding(3)
        Me.TabBasePar.Size = New System.Drawing.Size(1244, 610)
        Me.TabBasePar.TabIndex = 0
        Me.TabBasePar.Text = "Herd Description"
        '
        'PanelPar
        '
        Me.PanelPar.AutoScroll = True
        Me.PanelPar.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelPar.Controls.Add(Me.GroupBox14)
        Me.PanelPar.Controls.Add(Me.GroupBox13)
        Me.PanelPar.Controls.Add(Me.GroupBox12)
        Me.PanelPar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelPar.Location = New System.Drawing.Point(3, 3)
        Me.PanelPar.Name = "PanelPar"
        Me.PanelPar.Size = New System.Drawing.Size(1221, 654)
        Me.PanelPar.TabIndex = 5
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.ChLact)
        Me.GroupBox14.Controls.Add(Me.CmbLact)
        Me.GroupBox14.Controls.Add(Me.GridLact)
        Me.GroupBox14.Controls.Add(Me.CmdPrintPar)
        Me.GroupBox14.Controls.Add(Me.CmdNextRep)
        Me.GroupBox14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox14.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox14.Location = New System.Drawing.Point(317, 3)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(902, 491)
        Me.GroupBox14.TabIndex = 4
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Lactation Curves (lb/cow/test)"
        '
        'ChLact
        '
        Me.ChLact.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ChLact.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChLact.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        Me.ChLact.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ChLact.BackImageWrapMode = System.Windows.Forms.DataVisualization.Charting.ChartImageWrapMode.Scaled
        Me.ChLact.BorderlineColor = System.Drawing.SystemColors.ActiveCaption
        Me.ChLact.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        Me.ChLact.BorderSkin.BackColor = System.Drawing.Color.Transparent
        Me.ChLact.BorderSkin.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        Me.ChLact.BorderSkin.BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.DarkDownwardDiagonal
        Me.ChLact.BorderSkin.PageColor = System.Drawing.Color.Transparent
        Me.ChLact.BorderSkin.SkinStyle = System.Windows.Forms.DataVisualization.Charting.BorderSkinStyle.Emboss
        ChartArea1.Name = "ChartArea1"
        Me.ChLact.ChartAreas.Add(ChartArea1)
        Me.ChLact.Cursor = System.Windows.Forms.Cursors.Default
        Legend1.Name = "Legend1"
        Me.ChLact.Legends.Add(Legend1)
        Me.ChLact.Location = New System.Drawing.Point(382, 48)
        Me.ChLact.Name = "ChLact"
        Me.ChLact.RightToLeft = System.Windows.Forms.RightToLeft.No
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Me.ChLact.Series.Add(Series1)
        Me.ChLact.Size = New System.Drawing.Size(413, 280)
        Me.ChLact.TabIndex = 36
        Me.ChLact.Text = "Milk Yeild"
        '
        'CmbLact
        '
        Me.CmbLact.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbLact.FormattingEnabled = True
        Me.CmbLact.Location = New System.Drawing.Point(10, 19)
        Me.CmbLact.Name = "CmbLact"
        Me.CmbLact.Size = New System.Drawing.Size(307, 22)
        Me.CmbLact.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.CmbLact, "Choose a herd lactation curve " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "or input a herd average test")
        '
        'GridLact
        '
        Me.GridLact.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridLact.Location = New System.Drawing.Point(10, 48)
        Me.GridLact.Name = "GridLact"
        Me.GridLact.Size = New System.Drawing.Size(243, 297)
        Me.GridLact.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.GridLact, "Enter milk production" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in lbs for specific test")
        '
        'CmdPrintPar
        '
        Me.CmdPrintPar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdPrintPar.BackColor = System.Drawing.SystemColors.Control
        Me.CmdPrintPar.Font = New System.Drawing.Font("Century Schoolbook", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdPrintPar.Location = New System.Drawing.Point(687, 382)
        Me.CmdPrintPar.Name = "CmdPrintPar"
        Me.CmdPrintPar.Size = New System.Drawing.Size(107, 41)
        Me.CmdPrintPar.TabIndex = 14
        Me.CmdPrintPar.Text = "Print Form"
        Me.CmdPrintPar.UseVisualStyleBackColor = False
        Me.CmdPrintPar.Visible = False
        '
        'CmdNextRep
        '
        Me.CmdNextRep.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdNextRep.BackColor = System.Drawing.SystemColors.Control
        Me.CmdNextRep.Font = New System.Drawing.Font("Century Schoolbook", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdNextRep.Location = New System.Drawing.Point(687, 429)
        Me.CmdNextRep.Name = "CmdNextRep"
        Me.CmdNextRep.Size = New System.Drawing.Size(107, 41)
        Me.CmdNextRep.TabIndex = 13
        Me.CmdNextRep.Text = "Next"
        Me.CmdNextRep.UseVisualStyleBackColor = False
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Label23)
        Me.GroupBox13.Controls.Add(Me.Label16)
        Me.GroupBox13.Controls.Add(Me.Label24)
        Me.GroupBox13.Controls.Add(Me.TxtSV)
        Me.GroupBox13.Controls.Add(Me.TxtHeifer)
        Me.GroupBox13.Controls.Add(Me.TxtMaleC)
        Me.GroupBox13.Controls.Add(Me.TxtFemaleC)
        Me.GroupBox13.Controls.Add(Me.TxtDryPer)
        Me.GroupBox13.Controls.Add(Me.TxtFeed)
        Me.GroupBox13.Controls.Add(Me.TxtMilk)
        Me.GroupBox13.Controls.Add(Me.Label15)
        Me.GroupBox13.Controls.Add(Me.Label13)
        Me.GroupBox13.Controls.Add(Me.Label10)
        Me.GroupBox13.Controls.Add(Me.Label12)
        Me.GroupBox13.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox13.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox13.Location = New System.Drawing.Point(3, 210)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(308, 284)
        Me.GroupBox13.TabIndex = 4
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Economic Parameters"
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(7, 175)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(132, 21)
        Me.Label23.TabIndex = 32
        Me.Label23.Text = "Male Calf value ($)"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(7, 247)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(155, 21)
        Me.Label16.TabIndex = 18
        Me.Label16.Text = "Salvage Value ($/lb)"
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(7, 139)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(165, 21)
        Me.Label24.TabIndex = 34
        Me.Label24.Text = "Female Calf value($)"
        '
        'TxtSV
        '
        Me.TxtSV.DecimalPlaces = 3
        Me.TxtSV.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSV.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.TxtSV.Location = New System.Drawing.Point(224, 247)
        Me.TxtSV.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.TxtSV.Name = "TxtSV"
        Me.TxtSV.Size = New System.Drawing.Size(68, 22)
        Me.TxtSV.TabIndex = 11
        Me.TxtSV.ThousandsSeparator = True
        Me.ToolTip1.SetToolTip(Me.TxtSV, "Wages obtained selling" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "a cull cow")
        Me.TxtSV.Value = New Decimal(New Integer() {526, 0, 0, 196608})
        '
        'TxtHeifer
        '
        Me.TxtHeifer.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtHeifer.Location = New System.Drawing.Point(224, 211)
        Me.TxtHeifer.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.TxtHeifer.Name = "TxtHeifer"
        Me.TxtHeifer.Size = New System.Drawing.Size(68, 22)
        Me.TxtHeifer.TabIndex = 10
        Me.TxtHeifer.ThousandsSeparator = True
        Me.ToolTip1.SetToolTip(Me.TxtHeifer, "Cost of pregnant replacement heifer")
        Me.TxtHeifer.Value = New Decimal(New Integer() {1302, 0, 0, 0})
        '
        'TxtMaleC
        '
        Me.TxtMaleC.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMaleC.Location = New System.Drawing.Point(224, 175)
        Me.TxtMaleC.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.TxtMaleC.Name = "TxtMaleC"
        Me.TxtMaleC.Size = New System.Drawing.Size(68, 22)
        Me.TxtMaleC.TabIndex = 9
        Me.TxtMaleC.ThousandsSeparator = True
        Me.ToolTip1.SetToolTip(Me.TxtMaleC, "Value of a newborn" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " male calf if sold")
        Me.TxtMaleC.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'TxtFemaleC
        '
        Me.TxtFemaleC.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFemaleC.Location = New System.Drawing.Point(224, 139)
        Me.TxtFemaleC.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.TxtFemaleC.Name = "TxtFemaleC"
        Me.TxtFemaleC.Size = New System.Drawing.Size(68, 22)
        Me.TxtFemaleC.TabIndex = 8
        Me.TxtFemaleC.ThousandsSeparator = True
        Me.ToolTip1.SetToolTip(Me.TxtFemaleC, "Value of a newborn" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " female calf if sold")
        Me.TxtFemaleC.Value = New Decimal(New Integer() {136, 0, 0, 0})
        '
        'TxtDryPer
        '
        Me.TxtDryPer.DecimalPlaces = 2
        Me.TxtDryPer.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDryPer.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.TxtDryPer.Location = New System.Drawing.Point(224, 103)
        Me.TxtDryPer.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.TxtDryPer.Name = "TxtDryPer"
        Me.TxtDryPer.Size = New System.Drawing.Size(68, 22)
        Me.TxtDryPer.TabIndex = 7
        Me.TxtDryPer.ThousandsSeparator = True
        Me.ToolTip1.SetToolTip(Me.TxtDryPer, "Average cost for maintenance " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "during dry period")
        Me.TxtDryPer.Value = New Decimal(New Integer() {6, 0, 0, 131072})
        '
        'TxtFeed
        '
        Me.TxtFeed.DecimalPlaces = 2
        Me.TxtFeed.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFeed.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.TxtFeed.Location = New System.Drawing.Point(224, 67)
        Me.TxtFeed.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.TxtFeed.Name = "TxtFeed"
        Me.TxtFeed.Size = New System.Drawing.Size(68, 22)
        Me.TxtFeed.TabIndex = 6
        Me.TxtFeed.ThousandsSeparator = True
        Me.ToolTip1.SetToolTip(Me.TxtFeed, "Average cost in $/lb of dry matter " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for a lactating cow's diet")
        Me.TxtFeed.Value = New Decimal(New Integer() {8, 0, 0, 131072})
        '
        'TxtMilk
        '
        Me.TxtMilk.DecimalPlaces = 2
        Me.TxtMilk.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMilk.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.TxtMilk.Location = New System.Drawing.Point(224, 31)
        Me.TxtMilk.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.TxtMilk.Name = "TxtMilk"
        Me.TxtMilk.Size = New System.Drawing.Size(68, 22)
        Me.TxtMilk.TabIndex = 5
        Me.TxtMilk.ThousandsSeparator = True
        Me.ToolTip1.SetToolTip(Me.TxtMilk, "Price received for milk in " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "dollars per hundred weight")
        Me.TxtMilk.Value = New Decimal(New Integer() {16, 0, 0, 0})
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(6, 211)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(197, 21)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "Heifer Replacement Value($)"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(6, 103)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(212, 21)
        Me.Label13.TabIndex = 37
        Me.Label13.Text = "Dry Period Fixed Cost ($/lb DM)"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 31)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(132, 21)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Milk Price ($/cwt)"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(6, 67)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(197, 21)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "Cost Feed Lactating ($/lb DM)"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.TxtStillBirth)
        Me.GroupBox12.Controls.Add(Me.TxtMortality)
        Me.GroupBox12.Controls.Add(Me.TxtVolCull)
        Me.GroupBox12.Controls.Add(Me.TxtBW)
        Me.GroupBox12.Controls.Add(Me.TxtHerdNum)
        Me.GroupBox12.Controls.Add(Me.Label4)
        Me.GroupBox12.Controls.Add(Me.Label25)
        Me.GroupBox12.Controls.Add(Me.Label53)
        Me.GroupBox12.Controls.Add(Me.Label2)
        Me.GroupBox12.Controls.Add(Me.Label5)
        Me.GroupBox12.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox12.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox12.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(308, 201)
        Me.GroupBox12.TabIndex = 4
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Herd Parameters"
        '
        'TxtStillBirth
        '
        Me.TxtStillBirth.DecimalPlaces = 1
        Me.TxtStillBirth.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtStillBirth.Location = New System.Drawing.Point(224, 167)
        Me.TxtStillBirth.Name = "TxtStillBirth"
        Me.TxtStillBirth.Size = New System.Drawing.Size(68, 22)
        Me.TxtStillBirth.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.TxtStillBirth, "Calves born dead or dying " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "within 48 h of calving")
        Me.TxtStillBirth.Value = New Decimal(New Integer() {49, 0, 0, 65536})
        '
        'TxtMortality
        '
        Me.TxtMortality.DecimalPlaces = 1
        Me.TxtMortality.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMortality.Location = New System.Drawing.Point(224, 132)
        Me.TxtMortality.Name = "TxtMortality"
        Me.TxtMortality.Size = New System.Drawing.Size(68, 22)
        Me.TxtMortality.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.TxtMortality, "Average mortality rate per year")
        Me.TxtMortality.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'TxtVolCull
        '
        Me.TxtVolCull.DecimalPlaces = 1
        Me.TxtVolCull.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVolCull.Location = New System.Drawing.Point(224, 97)
        Me.TxtVolCull.Name = "TxtVolCull"
        Me.TxtVolCull.Size = New System.Drawing.Size(68, 22)
        Me.TxtVolCull.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.TxtVolCull, "Average culling rate per year" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "not including:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "reproductive and mortalities")
        Me.TxtVolCull.Value = New Decimal(New Integer() {28, 0, 0, 0})
        '
        'TxtBW
        '
        Me.TxtBW.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBW.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.TxtBW.Location = New System.Drawing.Point(224, 62)
        Me.TxtBW.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.TxtBW.Minimum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.TxtBW.Name = "TxtBW"
        Me.TxtBW.Size = New System.Drawing.Size(68, 22)
        Me.TxtBW.TabIndex = 1
        Me.TxtBW.ThousandsSeparator = True
        Me.ToolTip1.SetToolTip(Me.TxtBW, "Average body weight of a mature cow")
        Me.TxtBW.Value = New Decimal(New Integer() {1400, 0, 0, 0})
        '
        'TxtHerdNum
        '
        Me.TxtHerdNum.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtHerdNum.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.TxtHerdNum.Location = New System.Drawing.Point(224, 27)
        Me.TxtHerdNum.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.TxtHerdNum.Name = "TxtHerdNum"
        Me.TxtHerdNum.Size = New System.Drawing.Size(68, 22)
        Me.TxtHerdNum.TabIndex = 0
        Me.TxtHerdNum.ThousandsSeparator = True
        Me.ToolTip1.SetToolTip(Me.TxtHerdNum, "Total number of cows in herd " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(milking and dry)")
        Me.TxtHerdNum.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(132, 21)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "Herd Size (#)"
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(6, 167)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(132, 21)
        Me.Label25.TabIndex = 36
        Me.Label25.Text = "Stillbirth (%)"
        '
        'Label53
        '
        Me.Label53.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(6, 97)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(173, 21)
        Me.Label53.TabIndex = 23
        Me.Label53.Text = "Involuntary Culling (%/yr)"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(173, 21)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "Average Body Weight (lb)"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 132)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(187, 21)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "Mortality Rate (%/yr)"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(86, 627)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(50, 23)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Repro Show"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TabPar
        '
        Me.TabPar.Controls.Add(Me.TabBasePar)
        Me.TabPar.Controls.Add(Me.TabRepro)
        Me.TabPar.Controls.Add(Me.TabRun)
        Me.TabPar.Controls.Add(Me.TabResult)
        Me.TabPar.Controls.Add(Me.TabAbout)
        Me.TabPar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPar.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPar.Location = New System.Drawing.Point(0, 0)
        Me.TabPar.Name = "TabPar"
        Me.TabPar.SelectedIndex = 0
        Me.TabPar.Size = New System.Drawing.Size(1252, 639)
    End Sub

End Class
