Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeChartsAndRunTab()
        Dim ChartArea44 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea8 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea45 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend4 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea46 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend5 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea47 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend6 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea42 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend7 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea43 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.TxtAvgDIM2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.TxtAvgDIM2.Location = New System.Drawing.Point(387, 275)
        Me.TxtAvgDIM2.Name = "TxtAvgDIM2"
        Me.TxtAvgDIM2.Size = New System.Drawing.Size(40, 18)
        Me.TxtAvgDIM2.TabIndex = 39
        Me.TxtAvgDIM2.Text = "DIM "
        Me.TxtAvgDIM2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChLact2
        '
        Me.ChLact2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChLact2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChLact2.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        Me.ChLact2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ChLact2.BackImageWrapMode = System.Windows.Forms.DataVisualization.Charting.ChartImageWrapMode.Scaled
        Me.ChLact2.BorderlineColor = System.Drawing.SystemColors.ActiveCaption
        Me.ChLact2.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        Me.ChLact2.BorderSkin.BackColor = System.Drawing.Color.Transparent
        Me.ChLact2.BorderSkin.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        Me.ChLact2.BorderSkin.BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.DarkDownwardDiagonal
        Me.ChLact2.BorderSkin.PageColor = System.Drawing.Color.Transparent
        Me.ChLact2.BorderSkin.SkinStyle = System.Windows.Forms.DataVisualization.Charting.BorderSkinStyle.Emboss
        ChartArea44.Name = "ChartArea1"
        Me.ChLact2.ChartAreas.Add(ChartArea44)
        Me.ChLact2.Cursor = System.Windows.Forms.Cursors.Default
        Legend2.Name = "Legend1"
        Me.ChLact2.Legends.Add(Legend2)
        Me.ChLact2.Location = New System.Drawing.Point(285, 22)
        Me.ChLact2.Name = "ChLact2"
        Me.ChLact2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series2.Legend = "Legend1"
        Series2.Name = "Series1"
        Me.ChLact2.Series.Add(Series2)
        Me.ChLact2.Size = New System.Drawing.Size(290, 280)
        Me.ChLact2.TabIndex = 37
        Me.ChLact2.Text = "Milk Yeild"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Chparity2)
        Me.GroupBox19.Controls.Add(Me.ChParity1)
        Me.GroupBox19.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox19.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox19.Location = New System.Drawing.Point(574, 26)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(632, 314)
        Me.GroupBox19.TabIndex = 38
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Distribution of cows by parity"
        '
        'Chparity2
        '
        Me.Chparity2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chparity2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chparity2.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        Me.Chparity2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Chparity2.BackImageWrapMode = System.Windows.Forms.DataVisualization.Charting.ChartImageWrapMode.Scaled
        Me.Chparity2.BorderlineColor = System.Drawing.SystemColors.ActiveCaption
        Me.Chparity2.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        Me.Chparity2.BorderSkin.BackColor = System.Drawing.Color.Transparent
        Me.Chparity2.BorderSkin.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        Me.Chparity2.BorderSkin.BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.DarkDownwardDiagonal
        Me.Chparity2.BorderSkin.PageColor = System.Drawing.Color.Transparent
        Me.Chparity2.BorderSkin.SkinStyle = System.Windows.Forms.DataVisualization.Charting.BorderSkinStyle.Emboss
        ChartArea8.Name = "ChartArea1"
        Me.Chparity2.ChartAreas.Add(ChartArea8)
        Me.Chparity2.Cursor = System.Windows.Forms.Cursors.Default
        Legend3.Name = "Legend1"
        Me.Chparity2.Legends.Add(Legend3)
        Me.Chparity2.Location = New System.Drawing.Point(315, 22)
        Me.Chparity2.Name = "Chparity2"
        Me.Chparity2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series3.Legend = "Legend1"
        Series3.Name = "Series1"
        Me.Chparity2.Series.Add(Series3)
        Me.Chparity2.Size = New System.Drawing.Size(322, 280)
        Me.Chparity2.TabIndex = 37
        Me.Chparity2.Text = "Milk Yeild"
        '
        'ChParity1
        '
        Me.ChParity1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChParity1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChParity1.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        Me.ChParity1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ChParity1.BackImageWrapMode = System.Windows.Forms.DataVisualization.Charting.ChartImageWrapMode.Scaled
        Me.ChParity1.BorderlineColor = System.Drawing.SystemColors.ActiveCaption
        Me.ChParity1.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        Me.ChParity1.BorderSkin.BackColor = System.Drawing.Color.Transparent
        Me.ChParity1.BorderSkin.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        Me.ChParity1.BorderSkin.BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.DarkDownwardDiagonal
        Me.ChParity1.BorderSkin.BorderWidth = 0
        Me.ChParity1.BorderSkin.PageColor = System.Drawing.Color.Transparent
        Me.ChParity1.BorderSkin.SkinStyle = System.Windows.Forms.DataVisualization.Charting.BorderSkinStyle.Emboss
        ChartArea45.BorderWidth = 0
        ChartArea45.Name = "ChartArea1"
        Me.ChParity1.ChartAreas.Add(ChartArea45)
        Me.ChParity1.Cursor = System.Windows.Forms.Cursors.Default
        Legend4.Name = "Legend1"
        Me.ChParity1.Legends.Add(Legend4)
        Me.ChParity1.Location = New System.Drawing.Point(0, 22)
        Me.ChParity1.Name = "ChParity1"
        Me.ChParity1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series4.Legend = "Legend1"
        Series4.Name = "Series1"
        Me.ChParity1.Series.Add(Series4)
        Me.ChParity1.Size = New System.Drawing.Size(322, 280)
        Me.ChParity1.TabIndex = 37
        Me.ChParity1.Text = "Milk Yeild"
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.GroupBox18)
        Me.GroupBox23.Controls.Add(Me.ChSurvival)
        Me.GroupBox23.Controls.Add(Me.ChRepro)
        Me.GroupBox23.Font = New System.Drawing.Font("Arial", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox23.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox23.Location = New System.Drawing.Point(4, 8)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(1209, 318)
        Me.GroupBox23.TabIndex = 43
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "Reproductive Performance"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.ChPregDist1)
        Me.GroupBox18.Controls.Add(Me.ChPregDist2)
        Me.GroupBox18.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox18.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox18.Location = New System.Drawing.Point(629, 19)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(577, 293)
        Me.GroupBox18.TabIndex = 38
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Distribution of cows based on Pregnancy Status"
        '
        'ChPregDist1
        '
        Me.ChPregDist1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChPregDist1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChPregDist1.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        Me.ChPregDist1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ChPregDist1.BackImageWrapMode = System.Windows.Forms.DataVisualization.Charting.ChartImageWrapMode.Scaled
        Me.ChPregDist1.BorderlineColor = System.Drawing.SystemColors.ActiveCaption
        Me.ChPregDist1.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        Me.ChPregDist1.BorderSkin.BackColor = System.Drawing.Color.Transparent
        Me.ChPregDist1.BorderSkin.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        Me.ChPregDist1.BorderSkin.BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.DarkDownwardDiagonal
        Me.ChPregDist1.BorderSkin.PageColor = System.Drawing.Color.Transparent
        Me.ChPregDist1.BorderSkin.SkinStyle = System.Windows.Forms.DataVisualization.Charting.BorderSkinStyle.Emboss
        ChartArea46.Name = "ChartArea1"
        Me.ChPregDist1.ChartAreas.Add(ChartArea46)
        Me.ChPregDist1.Cursor = System.Windows.Forms.Cursors.Default
        Legend5.Name = "Legend1"
        Me.ChPregDist1.Legends.Add(Legend5)
        Me.ChPregDist1.Location = New System.Drawing.Point(3, 21)
        Me.ChPregDist1.Name = "ChPregDist1"
        Me.ChPregDist1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series5.Legend = "Legend1"
        Series5.Name = "Series1"
        Me.ChPregDist1.Series.Add(Series5)
        Me.ChPregDist1.Size = New System.Drawing.Size(290, 270)
        Me.ChPregDist1.TabIndex = 37
        Me.ChPregDist1.Text = "Milk Yeild"
        '
        'ChPregDist2
        '
        Me.ChPregDist2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChPregDist2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChPregDist2.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        Me.ChPregDist2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ChPregDist2.BackImageWrapMode = System.Windows.Forms.DataVisualization.Charting.ChartImageWrapMode.Scaled
        Me.ChPregDist2.BorderlineColor = System.Drawing.SystemColors.ActiveCaption
        Me.ChPregDist2.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        Me.ChPregDist2.BorderSkin.BackColor = System.Drawing.Color.Transparent
        Me.ChPregDist2.BorderSkin.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        Me.ChPregDist2.BorderSkin.BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.DarkDownwardDiagonal
        Me.ChPregDist2.BorderSkin.PageColor = System.Drawing.Color.Transparent
        Me.ChPregDist2.BorderSkin.SkinStyle = System.Windows.Forms.DataVisualization.Charting.BorderSkinStyle.Emboss
        ChartArea47.Name = "ChartArea1"
        Me.ChPregDist2.ChartAreas.Add(ChartArea47)
        Me.ChPregDist2.Cursor = System.Windows.Forms.Cursors.Default
        Legend6.Name = "Legend1"
        Me.ChPregDist2.Legends.Add(Legend6)
        Me.ChPregDist2.Location = New System.Drawing.Point(291, 22)
        Me.ChPregDist2.Name = "ChPregDist2"
        Me.ChPregDist2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Series6.ChartArea = "ChartArea1"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series6.Legend = "Legend1"
        Series6.Name = "Series1"
        Me.ChPregDist2.Series.Add(Series6)
        Me.ChPregDist2.Size = New System.Drawing.Size(290, 270)
        Me.ChPregDist2.TabIndex = 37
        Me.ChPregDist2.Text = "Milk Yeild"
        '
        'ChSurvival
        '
        Me.ChSurvival.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChSurvival.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChSurvival.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        Me.ChSurvival.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ChSurvival.BackImageWrapMode = System.Windows.Forms.DataVisualization.Charting.ChartImageWrapMode.Scaled
        Me.ChSurvival.BorderlineColor = System.Drawing.SystemColors.ActiveCaption
        Me.ChSurvival.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        Me.ChSurvival.BorderSkin.BackColor = System.Drawing.Color.Transparent
        Me.ChSurvival.BorderSkin.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        Me.ChSurvival.BorderSkin.BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.DarkDownwardDiagonal
        Me.ChSurvival.BorderSkin.PageColor = System.Drawing.Color.Transparent
        Me.ChSurvival.BorderSkin.SkinStyle = System.Windows.Forms.DataVisualization.Charting.BorderSkinStyle.Emboss
        ChartArea42.Name = "ChartArea1"
        Me.ChSurvival.ChartAreas.Add(ChartArea42)
        Me.ChSurvival.Cursor = System.Windows.Forms.Cursors.Default
        Legend7.Name = "Legend1"
        Me.ChSurvival.Legends.Add(Legend7)
        Me.ChSurvival.Location = New System.Drawing.Point(306, 26)
        Me.ChSurvival.Name = "ChSurvival"
        Me.ChSurvival.RightToLeft = System.Windows.Forms.RightToLeft.No
        Series7.ChartArea = "ChartArea1"
        Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series7.Legend = "Legend1"
        Series7.Name = "Series1"
        Me.ChSurvival.Series.Add(Series7)
        Me.ChSurvival.Size = New System.Drawing.Size(328, 286)
        Me.ChSurvival.TabIndex = 37
        Me.ChSurvival.Text = "Milk Yeild"
        '
        'ChRepro
        '
        Me.ChRepro.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChRepro.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChRepro.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        Me.ChRepro.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ChRepro.BackImageWrapMode = System.Windows.Forms.DataVisualization.Charting.ChartImageWrapMode.Scaled
        Me.ChRepro.BorderlineColor = System.Drawing.SystemColors.ActiveCaption
        Me.ChRepro.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        Me.ChRepro.BorderSkin.BackColor = System.Drawing.Color.Transparent
        Me.ChRepro.BorderSkin.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        Me.ChRepro.BorderSkin.BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.DarkDownwardDiagonal
        Me.ChRepro.BorderSkin.PageColor = System.Drawing.Color.Transparent
        Me.ChRepro.BorderSkin.SkinStyle = System.Windows.Forms.DataVisualization.Charting.BorderSkinStyle.Emboss
        ChartArea43.Name = "ChartArea1"
        Me.ChRepro.ChartAreas.Add(ChartArea43)
        Me.ChRepro.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChRepro.Location = New System.Drawing.Point(0, 25)
        Me.ChRepro.Name = "ChRepro"
        Me.ChRepro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Series8.ChartArea = "ChartArea1"
        Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series8.Name = "Series1"
        Me.ChRepro.Series.Add(Series8)
        Me.ChRepro.Size = New System.Drawing.Size(314, 290)
        Me.ChRepro.TabIndex = 37
        Me.ChRepro.Text = "Milk Yeild"
        '
        'TabRun
        '
        Me.TabRun.BackColor = System.Drawing.SystemColors.Control
        Me.TabRun.Controls.Add(Me.GroupBox4)
        Me.TabRun.Controls.Add(Me.GroupBox10)
        Me.TabRun.Controls.Add(Me.GroupBox6)
        Me.TabRun.Controls.Add(Me.GroupBox5)
        Me.TabRun.Controls.Add(Me.GroupBox3)
        Me.TabRun.Controls.Add(Me.GroupBox2)
        Me.TabRun.Controls.Add(Me.GroupBox1)
        Me.TabRun.Controls.Add(Me.CmdMarkov)
        Me.TabRun.Controls.Add(Me.CmdInit)
        Me.TabRun.Location = New System.Drawing.Point(4, 25)
        Me.TabRun.Name = "TabRun"
        Me.TabRun.Padding = New System.Windows.Forms.Padding(3)
        Me.TabRun.Size = New System.Drawing.Size(1244, 610)
        Me.TabRun.TabIndex = 1
        Me.TabRun.Text = "Run"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CmdLoad)
        Me.GroupBox4.Controls.Add(Me.TxtProgram)
        Me.GroupBox4.Controls.Add(Me.TxtResLoad)
        Me.GroupBox4.Controls.Add(Me.Label80)
        Me.GroupBox4.Location = New System.Drawing.Point(480, 10)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(228, 108)
        Me.GroupBox4.TabIndex = 36
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Economic Calc"
        '
        'CmdLoad
        '
        Me.CmdLoad.Location = New System.Drawing.Point(18, 33)
        Me.CmdLoad.Name = "CmdLoad"
        Me.CmdLoad.Size = New System.Drawing.Size(75, 23)
        Me.CmdLoad.TabIndex = 5
        Me.CmdLoad.Text = "load res"
        Me.CmdLoad.UseVisualStyleBackColor = True
        '
        'TxtProgram
        '
        Me.TxtProgram.Location = New System.Drawing.Point(110, 62)
        Me.TxtProgram.Name = "TxtProgram"
        Me.TxtProgram.Size = New System.Drawing.Size(100, 22)
        Me.TxtProgram.TabIndex = 14
        Me.TxtProgram.Text = "1"
        '
        'TxtResLoad
        '
        Me.TxtResLoad.Location = New System.Drawing.Point(110, 36)
        Me.TxtResLoad.Name = "TxtResLoad"
        Me.TxtResLoad.Size = New System.Drawing.Size(100, 22)
        Me.TxtResLoad.TabIndex = 14
        Me.TxtResLoad.Text = "statepro6500"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(19, 65)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(74, 16)
        Me.Label80.TabIndex = 15
        Me.Label80.Text = "Program #"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.OptSeq)
        Me.GroupBox10.Controls.Add(Me.OptPar)
        Me.GroupBox10.Location = New System.Drawing.Point(781, 70)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(177, 86)
        Me.GroupBox10.TabIndex = 35
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Choose of program Run"
        '
        'OptSeq
        '
        Me.OptSeq.AutoSize = True
        Me.OptSeq.Location = New System.Drawing.Point(6, 49)
        Me.OptSeq.Name = "OptSeq"
        Me.OptSeq.Size = New System.Drawing.Size(124, 20)
        Me.OptSeq.TabIndex = 35
        Me.OptSeq.TabStop = True
        Me.OptSeq.Text = "Sequential Run"
        Me.OptSeq.UseVisualStyleBackColor = True
        '
        'OptPar
        '
        Me.OptPar.AutoSize = True
        Me.OptPar.Location = New System.Drawing.Point(7, 26)
        Me.OptPar.Name = "OptPar"
        Me.OptPar.Size = New System.Drawing.Size(97, 20)
        Me.OptPar.TabIndex = 34
        Me.OptPar.TabStop = True
        Me.OptPar.Text = "Prallel Run"
        Me.OptPar.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.OptEmpi)
        Me.GroupBox6.Controls.Add(Me.OptGal)
        Me.GroupBox6.Controls.Add(Me.OptNrc)
        Me.GroupBox6.Location = New System.Drawing.Point(8, 176)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(183, 129)
        Me.GroupBox6.TabIndex = 35
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "DMI Equation Options"
        '
        'OptEmpi
        '
        Me.OptEmpi.AutoSize = True
        Me.OptEmpi.Location = New System.Drawing.Point(6, 72)
        Me.OptEmpi.Name = "OptEmpi"
        Me.OptEmpi.Size = New System.Drawing.Size(115, 20)
        Me.OptEmpi.TabIndex = 36
        Me.OptEmpi.Text = "Emprirical Eq."
        Me.OptEmpi.UseVisualStyleBackColor = True
        '
        'OptGal
        '
        Me.OptGal.AutoSize = True
        Me.OptGal.Location = New System.Drawing.Point(6, 49)
        Me.OptGal.Name = "OptGal"
        Me.OptGal.Size = New System.Drawing.Size(100, 20)
        Me.OptGal.TabIndex = 35
        Me.OptGal.Text = "Galigan Eq."
        Me.OptGal.UseVisualStyleBackColor = True
        '
        'OptNrc
        '
        Me.OptNrc.AutoSize = True
        Me.OptNrc.Checked = True
        Me.OptNrc.Location = New System.Drawing.Point(7, 26)
        Me.OptNrc.Name = "OptNrc"
        Me.OptNrc.Size = New System.Drawing.Size(77, 20)
        Me.OptNrc.TabIndex = 34
        Me.OptNrc.TabStop = True
        Me.OptNrc.Text = "NRC Eq."
        Me.OptNrc.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.CmdHifers)
        Me.GroupBox5.Controls.Add(Me.TxtHeifers)
        Me.GroupBox5.Location = New System.Drawing.Point(197, 202)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(228, 73)
        Me.GroupBox5.TabIndex = 34
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Heifers calc"
        '
        'CmdHifers
        '
        Me.CmdHifers.Location = New System.Drawing.Point(18, 33)
        Me.CmdHifers.Name = "CmdHifers"
        Me.CmdHifers.Size = New System.Drawing.Size(75, 23)
        Me.CmdHifers.TabIndex = 5
        Me.CmdHifers.Text = "load res"
        Me.CmdHifers.UseVisualStyleBackColor = True
        '
        'TxtHeifers
        '
        Me.TxtHeifers.Location = New System.Drawing.Point(110, 36)
        Me.TxtHeifers.Name = "TxtHeifers"
        Me.TxtHeifers.Size = New System.Drawing.Size(100, 22)
        Me.TxtHeifers.TabIndex = 14
        Me.TxtHeifers.Text = "statepro6500"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.ChkPointBeg)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.TxtPrecise)
        Me.GroupBox3.Controls.Add(Me.Txtlastlac)
        Me.GroupBox3.Location = New System.Drawing.Point(179, 30)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(270, 151)
        Me.GroupBox3.TabIndex = 33
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Last Lactation"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(15, 108)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(115, 16)
        Me.Label17.TabIndex = 33
        Me.Label17.Text = "Run After Steady"
        '
        'ChkPointBeg
        '
        Me.ChkPointBeg.AutoSize = True
        Me.ChkPointBeg.Location = New System.Drawing.Point(18, 62)
        Me.ChkPointBeg.Name = "ChkPointBeg"
        Me.ChkPointBeg.Size = New System.Drawing.Size(221, 20)
        Me.ChkPointBeg.TabIndex = 16
        Me.ChkPointBeg.Text = "Using last lactation as an input"
        Me.ChkPointBeg.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(15, 37)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(93, 16)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "Last lactation" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'TxtPrecise
        '
        Me.TxtPrecise.Location = New System.Drawing.Point(139, 105)
        Me.TxtPrecise.Name = "TxtPrecise"
        Me.TxtPrecise.Size = New System.Drawing.Size(100, 22)
        Me.TxtPrecise.TabIndex = 32
        Me.TxtPrecise.Text = "100"
        '
        'Txtlastlac
        '
        Me.Txtlastlac.Location = New System.Drawing.Point(139, 36)
        Me.Txtlastlac.Name = "Txtlastlac"
        Me.Txtlastlac.Size = New System.Drawing.Size(100, 22)
        Me.Txtlastlac.TabIndex = 14
        Me.Txtlastlac.Text = "9"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TxtLastPreg)
        Me.GroupBox2.Controls.Add(Me.TxtLastPossibleDIM)
        Me.GroupBox2.Controls.Add(Me.Label79)
        Me.GroupBox2.Controls.Add(Me.Label76)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 324)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(279, 87)
        Me.GroupBox2.TabIndex = 31
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Economic Calc"
        '
        'TxtLastPreg
        '
        Me.TxtLastPreg.Location = New System.Drawing.Point(137, 50)
        Me.TxtLastPreg.Name = "TxtLastPreg"
        Me.TxtLastPreg.Size = New System.Drawing.Size(100, 22)
        Me.TxtLastPreg.TabIndex = 14
        Me.TxtLastPreg.Text = "282"
        '
        'TxtLastPossibleDIM
        '
        Me.TxtLastPossibleDIM.Location = New System.Drawing.Point(137, 24)
        Me.TxtLastPossibleDIM.Name = "TxtLastPossibleDIM"
        Me.TxtLastPossibleDIM.Size = New System.Drawing.Size(100, 22)
        Me.TxtLastPossibleDIM.TabIndex = 14
        Me.TxtLastPossibleDIM.Text = "750"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(11, 53)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(105, 16)
        Me.Label79.TabIndex = 15
        Me.Label79.Text = "Last Preg Point"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(11, 27)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(119, 16)
        Me.Label76.TabIndex = 15
        Me.Label76.Text = "Last Possible DIM"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.TxtMilkY2)
        Me.GroupBox1.Controls.Add(Me.ChkResHere)
        Me.GroupBox1.Controls.Add(Me.ChkHerd)
        Me.GroupBox1.Controls.Add(Me.ChkMilkBot)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.TxtRepCull)
        Me.GroupBox1.Controls.Add(Me.TxtData)
        Me.GroupBox1.Controls.Add(Me.TxtMilkY1)
        Me.GroupBox1.Location = New System.Drawing.Point(464, 124)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(256, 229)
        Me.GroupBox1.TabIndex = 30
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Options"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(6, 200)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(128, 16)
        Me.Label21.TabIndex = 32
        Me.Label21.Text = "Milk Yield 2nd lact "
        '
        'TxtMilkY2
        '
        Me.TxtMilkY2.Location = New System.Drawing.Point(150, 197)
        Me.TxtMilkY2.Name = "TxtMilkY2"
        Me.TxtMilkY2.Size = New System.Drawing.Size(100, 22)
        Me.TxtMilkY2.TabIndex = 31
        Me.TxtMilkY2.Text = "50"
        '
        'ChkResHere
        '
        Me.ChkResHere.AutoSize = True
        Me.ChkResHere.Location = New System.Drawing.Point(14, 101)
        Me.ChkResHere.Name = "ChkResHere"
        Me.ChkResHere.Size = New System.Drawing.Size(133, 20)
        Me.ChkResHere.TabIndex = 30
        Me.ChkResHere.Text = "Getting Res here"
        Me.ChkResHere.UseVisualStyleBackColor = True
        '
        'ChkHerd
        '
        Me.ChkHerd.AutoSize = True
        Me.ChkHerd.Location = New System.Drawing.Point(14, 55)
        Me.ChkHerd.Name = "ChkHerd"
        Me.ChkHerd.Size = New System.Drawing.Size(178, 20)
        Me.ChkHerd.TabIndex = 29
        Me.ChkHerd.Text = "Loading data from Herd"
        Me.ChkHerd.UseVisualStyleBackColor = True
        '
        'ChkMilkBot
        '
        Me.ChkMilkBot.AutoSize = True
        Me.ChkMilkBot.Checked = True
        Me.ChkMilkBot.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkMilkBot.Location = New System.Drawing.Point(14, 78)
        Me.ChkMilkBot.Name = "ChkMilkBot"
        Me.ChkMilkBot.Size = New System.Drawing.Size(114, 20)
        Me.ChkMilkBot.TabIndex = 7
        Me.ChkMilkBot.Text = "MikBot model"
        Me.ChkMilkBot.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 168)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(122, 16)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Milk Yield 1st Lact"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(13, 23)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 16)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Data File"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 134)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 16)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Repro Cull"
        '
        'TxtRepCull
        '
        Me.TxtRepCull.Location = New System.Drawing.Point(150, 127)
        Me.TxtRepCull.Name = "TxtRepCull"
        Me.TxtRepCull.Size = New System.Drawing.Size(100, 22)
        Me.TxtRepCull.TabIndex = 9
        Me.TxtRepCull.Text = "300"
        '
        'TxtData
        '
        Me.TxtData.Location = New System.Drawing.Point(110, 20)
        Me.TxtData.Name = "TxtData"
        Me.TxtData.Size = New System.Drawing.Size(100, 22)
        Me.TxtData.TabIndex = 12
        Me.TxtData.Text = "Data"
        '
        'TxtMilkY1
        '
        Me.TxtMilkY1.Location = New System.Drawing.Point(150, 161)
        Me.TxtMilkY1.Name = "TxtMilkY1"
        Me.TxtMilkY1.Size = New System.Drawing.Size(100, 22)
        Me.TxtMilkY1.TabIndex = 8
        Me.TxtMilkY1.Text = "50"
        '
        'CmdMarkov
        '
        Me.CmdMarkov.Location = New System.Drawing.Point(33, 133)
        Me.CmdMarkov.Name = "CmdMarkov"
        Me.CmdMarkov.Size = New System.Drawing.Size(75, 23)
        Me.CmdMarkov.TabIndex = 2
        Me.CmdMarkov.Text = "Markov"
        Me.CmdMarkov.UseVisualStyleBackColor = True
        '
        'CmdInit
        '
        Me.CmdInit.Location = New System.Drawing.Point(33, 80)
        Me.CmdInit.Name = "CmdInit"
        Me.CmdInit.Size = New System.Drawing.Size(75, 23)
        Me.CmdInit.TabIndex = 0
        Me.CmdInit.Text = "Initialization"
        Me.CmdInit.UseVisualStyleBackColor = True
        '
        'TabRepro
        '
        Me.TabRepro.AutoScroll = True
        Me.TabRepro.BackColor = System.Drawing.SystemColors.Control
        Me.TabRepro.Controls.Add(Me.GrpCherry)
        Me.TabRepro.Controls.Add(Me.ChkOwndata)
        Me.TabRepro.Controls.Add(Me.Button2)
        Me.TabRepro.Controls.Add(Me.GroupBox17)
        Me.TabRepro.Controls.Add(Me.CmdReproShow)
        Me.TabRepro.Controls.Add(Me.GroupBox11)
        Me.TabRepro.Controls.Add(Me.panHeat)
        Me.TabRepro.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.TabRepro.Location = New System.Drawing.Point(4, 25)
        Me.TabRepro.Name = "TabRepro"
        Me.TabRepro.Padding = New System.Windows.Forms.Padding(3)
        Me.TabRepro.Size = New System.Drawing.Size(1244, 610)
        Me.TabRepro.TabIndex = 3
        Me.TabRepro.Text = "Reproduction"
        '
        'GrpCherry
        '
        Me.GrpCherry.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.GrpCherry.Controls.Add(Me.PanChB2)
        Me.GrpCherry.Controls.Add(Me.PanChB1)
        Me.GrpCherry.Controls.Add(Me.PanCherry2)
        Me.GrpCherry.Controls.Add(Me.PanCherry1)
        Me.GrpCherry.Controls.Add(Me.Label31)
        Me.GrpCherry.Controls.Add(Me.Label33)
        Me.GrpCherry.Controls.Add(Me.Label28)
        Me.GrpCherry.Controls.Add(Me.Label29)
        Me.GrpCherry.Controls.Add(Me.Label26)
        Me.GrpCherry.Controls.Add(Me.Label30)
        Me.GrpCherry.Font = New System.Drawing.Font("Arial", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpCherry.ForeColor = System.Drawing.Color.Blue
        Me.GrpCherry.Location = New System.Drawing.Point(2, 489)
        Me.GrpCherry.Name = "GrpCherry"
        Me.GrpCherry.Size = New System.Drawing.Size(605, 186)
        Me.GrpCherry.TabIndex = 32
        Me.GrpCherry.TabStop = False
        Me.GrpCherry.Text = "Cherry picking parameters"
        Me.GrpCherry.Visible = False
        '
        'PanChB2
        '
        Me.PanChB2.Controls.Add(Me.HBBFP2)
        Me.PanChB2.Controls.Add(Me.CRHBBFP2)
        Me.PanChB2.Enabled = False
        Me.PanChB2.Location = New System.Drawing.Point(536, 17)
        Me.PanChB2.Name = "PanChB2"
        Me.PanChB2.Size = New System.Drawing.Size(64, 54)
        Me.PanChB2.TabIndex = 38
        '
        'HBBFP2
        '
        Me.HBBFP2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HBBFP2.Location = New System.Drawing.Point(4, 2)
        Me.HBBFP2.Name = "HBBFP2"
        Me.HBBFP2.Size = New System.Drawing.Size(53, 22)
        Me.HBBFP2.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.HBBFP2, "Proportion of cow bred after heat" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "detection between the end of the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "VWP and the first PG injectio" & _
                "n " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "if DIM1st injection > VWP ")
        Me.HBBFP2.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'CRHBBFP2
        '
        Me.CRHBBFP2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRHBBFP2.Location = New System.Drawing.Point(4, 27)
        Me.CRHBBFP2.Name = "CRHBBFP2"
        Me.CRHBBFP2.Size = New System.Drawing.Size(53, 22)
        Me.CRHBBFP2.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.CRHBBFP2, "Conception rate for cows bred after" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "heat detection between the end of " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the VWP and the first PG injec" & _
                "tion " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "if DIM1st injection > VWP ")
        Me.CRHBBFP2.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'PanChB1
        '
        Me.PanChB1.Controls.Add(Me.HBBFP1)
        Me.PanChB1.Controls.Add(Me.CRHBBFP1)
        Me.PanChB1.Enabled = False
        Me.PanChB1.Location = New System.Drawing.Point(322, 14)
        Me.PanChB1.Name = "PanChB1"
        Me.PanChB1.Size = New System.Drawing.Size(67, 57)
        Me.PanChB1.TabIndex = 37
        '
        'HBBFP1
        '
        Me.HBBFP1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HBBFP1.Location = New System.Drawing.Point(2, 5)
        Me.HBBFP1.Name = "HBBFP1"
        Me.HBBFP1.Size = New System.Drawing.Size(53, 22)
        Me.HBBFP1.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.HBBFP1, "Proportion of cow bred after heat" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "detection between the end of the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "VWP and the first PG injectio" & _
                "n " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "if DIM1st injection > VWP ")
        Me.HBBFP1.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'CRHBBFP1
        '
        Me.CRHBBFP1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRHBBFP1.Location = New System.Drawing.Point(2, 30)
        Me.CRHBBFP1.Name = "CRHBBFP1"
        Me.CRHBBFP1.Size = New System.Drawing.Size(53, 22)
        Me.CRHBBFP1.TabIndex = 24
        Me.ToolTip1.SetToolTip(Me.CRHBBFP1, "Conception rate for cows bred after" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "heat detection between the end of " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the VWP and the first PG injec" & _
                "tion " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "if DIM1st injection > VWP ")
        Me.CRHBBFP1.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'PanCherry2
        '
        Me.PanCherry2.Controls.Add(Me.CRHBASP2)
        Me.PanCherry2.Controls.Add(Me.HBASP2)
        Me.PanCherry2.Controls.Add(Me.HBAFP2)
        Me.PanCherry2.Controls.Add(Me.CRHBAFP2)
        Me.PanCherry2.Location = New System.Drawing.Point(536, 71)
        Me.PanCherry2.Name = "PanCherry2"
        Me.PanCherry2.Size = New System.Drawing.Size(65, 112)
        Me.PanCherry2.TabIndex = 39
        '
        'CRHBASP2
        '
        Me.CRHBASP2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRHBASP2.Location = New System.Drawing.Point(4, 80)
        Me.CRHBASP2.Name = "CRHBASP2"
        Me.CRHBASP2.Size = New System.Drawing.Size(53, 22)
        Me.CRHBASP2.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.CRHBASP2, "Conception rate for cows bred after" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "heat detection after the second PGF")
        Me.CRHBASP2.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'HBASP2
        '
        Me.HBASP2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HBASP2.Location = New System.Drawing.Point(4, 53)
        Me.HBASP2.Name = "HBASP2"
        Me.HBASP2.Size = New System.Drawing.Size(53, 22)
        Me.HBASP2.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.HBASP2, "Proportion of cow bred after heat" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "detection after the second PGF")
        Me.HBASP2.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'HBAFP2
        '
        Me.HBAFP2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HBAFP2.Location = New System.Drawing.Point(4, 0)
        Me.HBAFP2.Name = "HBAFP2"
        Me.HBAFP2.Size = New System.Drawing.Size(53, 22)
        Me.HBAFP2.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.HBAFP2, "Proportion of cow bred after heat" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "detection between the first PGF and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the second PGF")
        Me.HBAFP2.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'CRHBAFP2
        '
        Me.CRHBAFP2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRHBAFP2.Location = New System.Drawing.Point(3, 26)
        Me.CRHBAFP2.Name = "CRHBAFP2"
        Me.CRHBAFP2.Size = New System.Drawing.Size(53, 22)
        Me.CRHBAFP2.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.CRHBAFP2, "Conception rate for cows bred after" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "heat detection between the first PGF and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the second PGF")
        Me.CRHBAFP2.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'PanCherry1
        '
        Me.PanCherry1.Controls.Add(Me.HBASP1)
        Me.PanCherry1.Controls.Add(Me.CRHBASP1)
        Me.PanCherry1.Controls.Add(Me.HBAFP1)
        Me.PanCherry1.Controls.Add(Me.CRHBAFP1)
        Me.PanCherry1.Location = New System.Drawing.Point(321, 66)
        Me.PanCherry1.Name = "PanCherry1"
        Me.PanCherry1.Size = New System.Drawing.Size(69, 114)
        Me.PanCherry1.TabIndex = 38
        '
        'HBASP1
        '
        Me.HBASP1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HBASP1.Location = New System.Drawing.Point(3, 58)
        Me.HBASP1.Name = "HBASP1"
        Me.HBASP1.Size = New System.Drawing.Size(53, 22)
        Me.HBASP1.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.HBASP1, "Proportion of cow bred after heat" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "detection after the second PGF")
        Me.HBASP1.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'CRHBASP1
        '
        Me.CRHBASP1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRHBASP1.Location = New System.Drawing.Point(3, 85)
        Me.CRHBASP1.Name = "CRHBASP1"
        Me.CRHBASP1.Size = New System.Drawing.Size(53, 22)
        Me.CRHBASP1.TabIndex = 36
        Me.ToolTip1.SetToolTip(Me.CRHBASP1, "Conception rate for cows bred after" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "heat detection after the second PGF")
        Me.CRHBASP1.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'HBAFP1
        '
        Me.HBAFP1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HBAFP1.Location = New System.Drawing.Point(3, 5)
        Me.HBAFP1.Name = "HBAFP1"
        Me.HBAFP1.Size = New System.Drawing.Size(53, 22)
        Me.HBAFP1.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.HBAFP1, "Proportion of cow bred after heat" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "detection between the first PGF and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the second PGF")
        Me.HBAFP1.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'CRHBAFP1
        '
        Me.CRHBAFP1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRHBAFP1.Location = New System.Drawing.Point(3, 31)
        Me.CRHBAFP1.Name = "CRHBAFP1"
        Me.CRHBAFP1.Size = New System.Drawing.Size(53, 22)
        Me.CRHBAFP1.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.CRHBAFP1, "Conception rate for cows bred after" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "heat detection between the first PGF and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the second PGF")
        Me.CRHBAFP1.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Blue
        Me.Label31.Location = New System.Drawing.Point(5, 130)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(205, 16)
        Me.Label31.TabIndex = 32
        Me.Label31.Text = "Heat bred after second PGF (%)"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Blue
        Me.Label33.Location = New System.Drawing.Point(5, 157)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(226, 16)
        Me.Label33.TabIndex = 33
        Me.Label33.Text = "CR heat bred after second PGF (%)"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Blue
        Me.Label28.Location = New System.Drawing.Point(5, 71)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(183, 16)
        Me.Label28.TabIndex = 26
        Me.Label28.Text = "Heat bred after first PGF (%)"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Blue
        Me.Label29.Location = New System.Drawing.Point(5, 99)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(204, 16)
        Me.Label29.TabIndex = 27
        Me.Label29.Text = "CR heat bred after first PGF (%)"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Blue
        Me.Label26.Location = New System.Drawing.Point(7, 21)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(195, 16)
        Me.Label26.TabIndex = 13
        Me.Label26.Text = "Heat bred before first PGF (%)"
        Me.ToolTip1.SetToolTip(Me.Label26, "These value will be enabled only if" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " DIM first Injection > VWP")
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Blue
        Me.Label30.Location = New System.Drawing.Point(5, 46)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(216, 16)
    End Sub

End Class
