<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReproDynamic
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
        Me.DataRepDynC = New System.Windows.Forms.DataGridView()
        Me.DataRepDynA = New System.Windows.Forms.DataGridView()
        Me.txtPregChkCost11 = New System.Windows.Forms.TextBox()
        Me.lblPregChk11 = New System.Windows.Forms.Label()
        Me.txtPregChkCost12 = New System.Windows.Forms.TextBox()
        Me.lblPregChk12 = New System.Windows.Forms.Label()
        Me.txtPregChkCost13 = New System.Windows.Forms.TextBox()
        Me.lblPregChk13 = New System.Windows.Forms.Label()
        Me.txtPregChkCost21 = New System.Windows.Forms.TextBox()
        Me.txtPregChkCost22 = New System.Windows.Forms.TextBox()
        Me.txtPregChkCost23 = New System.Windows.Forms.TextBox()
        Me.lblPregChk21 = New System.Windows.Forms.Label()
        Me.lblPregChk22 = New System.Windows.Forms.Label()
        Me.lblPregChk23 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        CType(Me.DataRepDynC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataRepDynA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataRepDynC
        '
        Me.DataRepDynC.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataRepDynC.Location = New System.Drawing.Point(4, 41)
        Me.DataRepDynC.Name = "DataRepDynC"
        Me.DataRepDynC.Size = New System.Drawing.Size(552, 432)
        Me.DataRepDynC.TabIndex = 3
        '
        'DataRepDynA
        '
        Me.DataRepDynA.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataRepDynA.Location = New System.Drawing.Point(562, 41)
        Me.DataRepDynA.Name = "DataRepDynA"
        Me.DataRepDynA.Size = New System.Drawing.Size(552, 432)
        Me.DataRepDynA.TabIndex = 3
        '
        'txtPregChkCost11
        '
        Me.txtPregChkCost11.Location = New System.Drawing.Point(7, 19)
        Me.txtPregChkCost11.Name = "txtPregChkCost11"
        Me.txtPregChkCost11.Size = New System.Drawing.Size(68, 20)
        Me.txtPregChkCost11.TabIndex = 4
        '
        'lblPregChk11
        '
        Me.lblPregChk11.AutoSize = True
        Me.lblPregChk11.Location = New System.Drawing.Point(4, 3)
        Me.lblPregChk11.Name = "lblPregChk11"
        Me.lblPregChk11.Size = New System.Drawing.Size(78, 13)
        Me.lblPregChk11.TabIndex = 5
        Me.lblPregChk11.Text = "Preg Check 39"
        '
        'txtPregChkCost12
        '
        Me.txtPregChkCost12.Location = New System.Drawing.Point(127, 19)
        Me.txtPregChkCost12.Name = "txtPregChkCost12"
        Me.txtPregChkCost12.Size = New System.Drawing.Size(68, 20)
        Me.txtPregChkCost12.TabIndex = 4
        '
        'lblPregChk12
        '
        Me.lblPregChk12.AutoSize = True
        Me.lblPregChk12.Location = New System.Drawing.Point(117, 3)
        Me.lblPregChk12.Name = "lblPregChk12"
        Me.lblPregChk12.Size = New System.Drawing.Size(78, 13)
        Me.lblPregChk12.TabIndex = 5
        Me.lblPregChk12.Text = "Preg Check 67"
        '
        'txtPregChkCost13
        '
        Me.txtPregChkCost13.Location = New System.Drawing.Point(225, 18)
        Me.txtPregChkCost13.Name = "txtPregChkCost13"
        Me.txtPregChkCost13.Size = New System.Drawing.Size(68, 20)
        Me.txtPregChkCost13.TabIndex = 4
        '
        'lblPregChk13
        '
        Me.lblPregChk13.AutoSize = True
        Me.lblPregChk13.Location = New System.Drawing.Point(222, 3)
        Me.lblPregChk13.Name = "lblPregChk13"
        Me.lblPregChk13.Size = New System.Drawing.Size(84, 13)
        Me.lblPregChk13.TabIndex = 5
        Me.lblPregChk13.Text = "Preg Check 221"
        '
        'txtPregChkCost21
        '
        Me.txtPregChkCost21.Location = New System.Drawing.Point(573, 19)
        Me.txtPregChkCost21.Name = "txtPregChkCost21"
        Me.txtPregChkCost21.Size = New System.Drawing.Size(68, 20)
        Me.txtPregChkCost21.TabIndex = 4
        '
        'txtPregChkCost22
        '
        Me.txtPregChkCost22.Location = New System.Drawing.Point(691, 19)
        Me.txtPregChkCost22.Name = "txtPregChkCost22"
        Me.txtPregChkCost22.Size = New System.Drawing.Size(68, 20)
        Me.txtPregChkCost22.TabIndex = 4
        '
        'txtPregChkCost23
        '
        Me.txtPregChkCost23.Location = New System.Drawing.Point(807, 18)
        Me.txtPregChkCost23.Name = "txtPregChkCost23"
        Me.txtPregChkCost23.Size = New System.Drawing.Size(68, 20)
        Me.txtPregChkCost23.TabIndex = 4
        '
        'lblPregChk21
        '
        Me.lblPregChk21.AutoSize = True
        Me.lblPregChk21.Location = New System.Drawing.Point(570, 3)
        Me.lblPregChk21.Name = "lblPregChk21"
        Me.lblPregChk21.Size = New System.Drawing.Size(78, 13)
        Me.lblPregChk21.TabIndex = 5
        Me.lblPregChk21.Text = "Preg Check 39"
        '
        'lblPregChk22
        '
        Me.lblPregChk22.AutoSize = True
        Me.lblPregChk22.Location = New System.Drawing.Point(688, 3)
        Me.lblPregChk22.Name = "lblPregChk22"
        Me.lblPregChk22.Size = New System.Drawing.Size(78, 13)
        Me.lblPregChk22.TabIndex = 5
        Me.lblPregChk22.Text = "Preg Check 67"
        '
        'lblPregChk23
        '
        Me.lblPregChk23.AutoSize = True
        Me.lblPregChk23.Location = New System.Drawing.Point(804, 2)
        Me.lblPregChk23.Name = "lblPregChk23"
        Me.lblPregChk23.Size = New System.Drawing.Size(84, 13)
        Me.lblPregChk23.TabIndex = 5
        Me.lblPregChk23.Text = "Preg Check 221"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(372, 19)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 16)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Current Program"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(940, 18)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(136, 16)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Alternative Program"
        '
        'ReproDynamic
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1115, 563)
        Me.Controls.Add(Me.lblPregChk23)
        Me.Controls.Add(Me.lblPregChk13)
        Me.Controls.Add(Me.lblPregChk22)
        Me.Controls.Add(Me.lblPregChk12)
        Me.Controls.Add(Me.lblPregChk21)
        Me.Controls.Add(Me.txtPregChkCost23)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lblPregChk11)
        Me.Controls.Add(Me.txtPregChkCost22)
        Me.Controls.Add(Me.txtPregChkCost13)
        Me.Controls.Add(Me.txtPregChkCost21)
        Me.Controls.Add(Me.txtPregChkCost12)
        Me.Controls.Add(Me.txtPregChkCost11)
        Me.Controls.Add(Me.DataRepDynA)
        Me.Controls.Add(Me.DataRepDynC)
        Me.Name = "ReproDynamic"
        Me.Text = "ReproDynamic"
        CType(Me.DataRepDynC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataRepDynA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataRepDynC As System.Windows.Forms.DataGridView
    Friend WithEvents DataRepDynA As System.Windows.Forms.DataGridView
    Friend WithEvents txtPregChkCost11 As System.Windows.Forms.TextBox
    Friend WithEvents lblPregChk11 As System.Windows.Forms.Label
    Friend WithEvents txtPregChkCost12 As System.Windows.Forms.TextBox
    Friend WithEvents lblPregChk12 As System.Windows.Forms.Label
    Friend WithEvents txtPregChkCost13 As System.Windows.Forms.TextBox
    Friend WithEvents lblPregChk13 As System.Windows.Forms.Label
    Friend WithEvents txtPregChkCost21 As System.Windows.Forms.TextBox
    Friend WithEvents txtPregChkCost22 As System.Windows.Forms.TextBox
    Friend WithEvents txtPregChkCost23 As System.Windows.Forms.TextBox
    Friend WithEvents lblPregChk21 As System.Windows.Forms.Label
    Friend WithEvents lblPregChk22 As System.Windows.Forms.Label
    Friend WithEvents lblPregChk23 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
