Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeAbout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.TabPar.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TabPar.TabIndex = 1
        '
        'TabAbout
        '
        Me.TabAbout.Controls.Add(Me.Panel6)
        Me.TabAbout.Location = New System.Drawing.Point(4, 25)
        Me.TabAbout.Name = "TabAbout"
        Me.TabAbout.Padding = New System.Windows.Forms.Padding(3)
        Me.TabAbout.Size = New System.Drawing.Size(1244, 610)
        Me.TabAbout.TabIndex = 4
        Me.TabAbout.Text = "About & Help"
        Me.TabAbout.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.AutoScroll = True
        Me.Panel6.Controls.Add(Me.cmdUpdateCheck)
        Me.Panel6.Controls.Add(Me.PictureBox4)
        Me.Panel6.Controls.Add(Me.LnkPdf)
        Me.Panel6.Controls.Add(Me.RichTextBox1)
        Me.Panel6.Controls.Add(Me.Panel5)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(3, 3)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1238, 604)
        Me.Panel6.TabIndex = 2
        '
        'cmdUpdateCheck
        '
        Me.cmdUpdateCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdUpdateCheck.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdUpdateCheck.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.cmdUpdateCheck.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Blue
        Me.cmdUpdateCheck.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdUpdateCheck.ForeColor = System.Drawing.Color.Navy
        Me.cmdUpdateCheck.Location = New System.Drawing.Point(954, 414)
        Me.cmdUpdateCheck.Name = "cmdUpdateCheck"
        Me.cmdUpdateCheck.Size = New System.Drawing.Size(187, 53)
        Me.cmdUpdateCheck.TabIndex = 12
        Me.cmdUpdateCheck.Text = "Check for Updates"
        Me.cmdUpdateCheck.UseVisualStyleBackColor = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(418, 451)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(120, 59)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 11
        Me.PictureBox4.TabStop = False
        '
        'LnkPdf
        '
        Me.LnkPdf.AutoSize = True
        Me.LnkPdf.Location = New System.Drawing.Point(592, 451)
        Me.LnkPdf.Name = "LnkPdf"
        Me.LnkPdf.Size = New System.Drawing.Size(230, 16)
        Me.LnkPdf.TabIndex = 3
        Me.LnkPdf.TabStop = True
        Me.LnkPdf.Text = "GALNENIA-DairyRepro$-Instructions.pdf"
        Me.ToolTip1.SetToolTip(Me.LnkPdf, "Click to open the instructions file")
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.RichTextBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(546, 3)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(613, 474)
        Me.RichTextBox1.TabIndex = 2
        Me.RichTextBox1.Text = resources.GetString("RichTextBox1.Text")
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Maroon
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.PictureBox8)
        Me.Panel5.Controls.Add(Me.Label20)
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Controls.Add(Me.PictureBox6)
        Me.Panel5.Controls.Add(Me.PictureBox5)
        Me.Panel5.Controls.Add(Me.TextBoxDescription)
        Me.Panel5.Controls.Add(Me.PictureBox3)
        Me.Panel5.Controls.Add(Me.LabelVersion)
        Me.Panel5.Controls.Add(Me.PictureBox2)
        Me.Panel5.Controls.Add(Me.LabelCopyright)
        Me.Panel5.Controls.Add(Me.LabelCompanyName)
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.lblName)
        Me.Panel5.Location = New System.Drawing.Point(3, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(537, 556)
        Me.Panel5.TabIndex = 1
        '
        'PictureBox8
        '
        Me.PictureBox8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox8.BackColor = System.Drawing.Color.White
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(412, 493)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(122, 61)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox8.TabIndex = 11
        Me.PictureBox8.TabStop = False
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(-2, 504)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(416, 48)
        Me.Label20.TabIndex = 10
        Me.Label20.Text = "This research was also supported by Hatch project to J.M.R. WIS01577. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(-1, 446)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(415, 59)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "This project was supported by Agriculture and Food Research Initiative Competitiv" & _
            "e Grant no. 2010-85122-20612 from the USDA National Institute of Food and Agricu" & _
            "lture. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(27, 132)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(478, 87)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox6.TabIndex = 8
        Me.PictureBox6.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(211, -2)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(126, 128)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox5.TabIndex = 6
        Me.PictureBox5.TabStop = False
        '
        'TextBoxDescription
        '
        Me.TextBoxDescription.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDescription.Location = New System.Drawing.Point(-1, 424)
        Me.TextBoxDescription.Margin = New System.Windows.Forms.Padding(6, 3, 3, 3)
        Me.TextBoxDescription.Name = "TextBoxDescription"
        Me.TextBoxDescription.ReadOnly = True
        Me.TextBoxDescription.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBoxDescription.Size = New System.Drawing.Size(535, 22)
        Me.TextBoxDescription.TabIndex = 5
        Me.TextBoxDescription.TabStop = False
        Me.TextBoxDescription.Text = "Acknowledgment:"
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(353, -2)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(182, 69)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 0
        Me.PictureBox3.TabStop = False
        '
        'LabelVersion
        '
        Me.LabelVersion.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LabelVersion.AutoSize = True
        Me.LabelVersion.BackColor = System.Drawing.Color.Transparent
        Me.LabelVersion.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVersion.ForeColor = System.Drawing.Color.White
        Me.LabelVersion.Location = New System.Drawing.Point(226, 271)
        Me.LabelVersion.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.LabelVersion.MaximumSize = New System.Drawing.Size(0, 17)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(67, 17)
        Me.LabelVersion.TabIndex = 4
        Me.LabelVersion.Text = "Version"
        Me.LabelVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(-2, -2)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(194, 69)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        '
        'LabelCopyright
        '
        Me.LabelCopyright.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LabelCopyright.AutoSize = True
        Me.LabelCopyright.BackColor = System.Drawing.Color.Transparent
        Me.LabelCopyright.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelCopyright.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCopyright.ForeColor = System.Drawing.Color.White
        Me.LabelCopyright.Location = New System.Drawing.Point(1, 361)
        Me.LabelCopyright.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.LabelCopyright.MaximumSize = New System.Drawing.Size(0, 17)
        Me.LabelCopyright.Name = "LabelCopyright"
        Me.LabelCopyright.Size = New System.Drawing.Size(85, 17)
        Me.LabelCopyright.TabIndex = 1
        Me.LabelCopyright.Text = "Copyright"
        Me.LabelCopyright.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelCompanyName
        '
        Me.LabelCompanyName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LabelCompanyName.AutoSize = True
        Me.LabelCompanyName.BackColor = System.Drawing.Color.Transparent
        Me.LabelCompanyName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCompanyName.ForeColor = System.Drawing.Color.White
        Me.LabelCompanyName.Location = New System.Drawing.Point(1, 330)
        Me.LabelCompanyName.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.LabelCompanyName.MaximumSize = New System.Drawing.Size(0, 17)
        Me.LabelCompanyName.Name = "LabelCompanyName"
        Me.LabelCompanyName.Size = New System.Drawing.Size(131, 17)
        Me.LabelCompanyName.TabIndex = 2
        Me.LabelCompanyName.Text = "Company Name"
        Me.LabelCompanyName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(-25, 291)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(185, 36)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Developed By:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblName
        '
        Me.lblName.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.Color.White
        Me.lblName.Location = New System.Drawing.Point(128, 222)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(305, 49)
        Me.lblName.TabIndex = 7
        Me.lblName.Text = "Privolix-Elrelor Dairy Repro$ (GALNENIARepro$)"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 60000
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1252, 639)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.TabPar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabResult.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.PanelUp.ResumeLayout(False)
        Me.GroupBox26.ResumeLayout(False)
        CType(Me.DataHeifer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox15.ResumeLayout(False)
        CType(Me.DataRepSummary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox22.ResumeLayout(False)
        CType(Me.Data21dPR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartEco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox21.ResumeLayout(False)
        CType(Me.DataEconomic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox25.ResumeLayout(False)
        CType(Me.DataCulling, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDown.ResumeLayout(False)
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        CType(Me.ChLact1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChLact2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox19.ResumeLayout(False)
        CType(Me.Chparity2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChParity1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        CType(Me.ChPregDist1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChPregDist2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChSurvival, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChRepro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabRun.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabRepro.ResumeLayout(False)
        Me.TabRepro.PerformLayout()
        Me.GrpCherry.ResumeLayout(False)
        Me.GrpCherry.PerformLayout()
        Me.PanChB2.ResumeLayout(False)
        CType(Me.HBBFP2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRHBBFP2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanChB1.ResumeLayout(False)
        CType(Me.HBBFP1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRHBBFP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanCherry2.ResumeLayout(False)
        CType(Me.CRHBASP2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HBASP2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HBAFP2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRHBAFP2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanCherry1.ResumeLayout(False)
        CType(Me.HBASP1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRHBASP1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HBAFP1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRHBAFP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GrpDCost.ResumeLayout(False)
        Me.GrpDCost.PerformLayout()
        CType(Me.DcostHeatB2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DcostHeatB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DcostFstTAI2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DcostSecTAI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DcostFstTAI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DcostSecTAI2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpEst.ResumeLayout(False)
        Me.GrpVis.ResumeLayout(False)
        Me.GrpVis.PerformLayout()
        CType(Me.HeatDetCst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.labHo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeatDetCst2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.labHo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EstDetLab, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EstDetLab2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpAct.ResumeLayout(False)
        Me.GrpAct.PerformLayout()
        CType(Me.ActSalvage2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActSalvage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActLifeExp2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActLifeExp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActMaint2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActMaint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActMnCst2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActMnCst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActSysCst2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActSysCst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActMonit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActMonit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DataHDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicCurrent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.DataHdays2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicAlt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpPreg.ResumeLayout(False)
        Me.GrpPreg.PerformLayout()
        CType(Me.BloodCst2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BloodCst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCst2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PalpCst2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PalpCst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSynch.ResumeLayout(False)
        Me.GrpSynch.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.hcGCst2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hcGCst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CIDRCst2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CIDRCst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PGFCst2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PGFCst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GnRHCst2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GnRHCst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.labInj2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.labInj, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpAI.ResumeLayout(False)
        Me.GrpAI.PerformLayout()
        CType(Me.NumLabAI2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumLabAI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumSemen2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumSemen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.PanReps.ResumeLayout(False)
        Me.PanReps.PerformLayout()
        CType(Me.NumAbort2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumAbort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanRep2.ResumeLayout(False)
        Me.PanHsec2.ResumeLayout(False)
        CType(Me.CRSecSerTAI2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRHBAFTAI2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HBAFTAI2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRFSerTAI2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HBBFTAI2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRHBBFTAI2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NDIM1stInj2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NIBI2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanRep.ResumeLayout(False)
        Me.PanHsec.ResumeLayout(False)
        CType(Me.CRSecSerTAI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRHBAFTAI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HBAFTAI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRFSerTAI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HBBFTAI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRHBBFTAI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NDIM1stInj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NIBI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        CType(Me.ThPdiag2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThPdiag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FsPdiag2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FsPdiag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecPdiag2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecPdiag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMilk2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DIMCut2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMilk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DIMCut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EstrCycleD2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EstrCycleD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumVWP2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumVWP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panHeat.ResumeLayout(False)
        Me.panHeat.PerformLayout()
        Me.PanHeat2.ResumeLayout(False)
        CType(Me.NumInEst2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumCREst2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanHeat1.ResumeLayout(False)
        CType(Me.NumInEst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumCREst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabBasePar.ResumeLayout(False)
        Me.PanelPar.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        CType(Me.ChLact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLact, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox13.ResumeLayout(False)
        CType(Me.TxtSV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtHeifer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMaleC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFemaleC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDryPer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMilk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        CType(Me.TxtStillBirth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMortality, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtVolCull, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtBW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtHerdNum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPar.ResumeLayout(False)
        Me.TabAbout.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
