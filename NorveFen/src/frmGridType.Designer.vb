<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGridType
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.optBars = New System.Windows.Forms.RadioButton()
        Me.optBlocks = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.optSymmOff = New System.Windows.Forms.RadioButton()
        Me.optSymmOn = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.optClueAlpha = New System.Windows.Forms.RadioButton()
        Me.optClueNormal = New System.Windows.Forms.RadioButton()
        Me.sbAcross = New System.Windows.Forms.HScrollBar()
        Me.sbDown = New System.Windows.Forms.HScrollBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lbSqAcross = New System.Windows.Forms.Label()
        Me.lbSqDown = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackgroundImage = My.Resources.Resources.ss049
        Me.GroupBox1.Controls.Add(Me.optBars)
        Me.GroupBox1.Controls.Add(Me.optBlocks)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 137)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 100)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Grid Type"
        '
        'optBars
        '
        Me.optBars.AutoSize = True
        Me.optBars.BackColor = System.Drawing.Color.Transparent
        Me.optBars.Location = New System.Drawing.Point(30, 57)
        Me.optBars.Name = "optBars"
        Me.optBars.Size = New System.Drawing.Size(59, 20)
        Me.optBars.TabIndex = 1
        Me.optBars.Text = "Bars"
        Me.optBars.UseVisualStyleBackColor = False
        '
        'optBlocks
        '
        Me.optBlocks.AutoSize = True
        Me.optBlocks.BackColor = System.Drawing.Color.Transparent
        Me.optBlocks.Checked = True
        Me.optBlocks.Location = New System.Drawing.Point(30, 22)
        Me.optBlocks.Name = "optBlocks"
        Me.optBlocks.Size = New System.Drawing.Size(73, 20)
        Me.optBlocks.TabIndex = 0
        Me.optBlocks.TabStop = True
        Me.optBlocks.Text = "Blocks"
        Me.optBlocks.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackgroundImage = My.Resources.Resources.ss049
        Me.GroupBox2.Controls.Add(Me.optSymmOff)
        Me.GroupBox2.Controls.Add(Me.optSymmOn)
        Me.GroupBox2.Location = New System.Drawing.Point(235, 137)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(200, 100)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Symmetry"
        '
        'optSymmOff
        '
        Me.optSymmOff.AutoSize = True
        Me.optSymmOff.BackColor = System.Drawing.Color.Transparent
        Me.optSymmOff.Location = New System.Drawing.Point(64, 58)
        Me.optSymmOff.Name = "optSymmOff"
        Me.optSymmOff.Size = New System.Drawing.Size(45, 20)
        Me.optSymmOff.TabIndex = 3
        Me.optSymmOff.Text = "No"
        Me.optSymmOff.UseVisualStyleBackColor = False
        '
        'optSymmOn
        '
        Me.optSymmOn.AutoSize = True
        Me.optSymmOn.BackColor = System.Drawing.Color.Transparent
        Me.optSymmOn.Checked = True
        Me.optSymmOn.Location = New System.Drawing.Point(64, 23)
        Me.optSymmOn.Name = "optSymmOn"
        Me.optSymmOn.Size = New System.Drawing.Size(53, 20)
        Me.optSymmOn.TabIndex = 2
        Me.optSymmOn.TabStop = True
        Me.optSymmOn.Text = "Yes"
        Me.optSymmOn.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackgroundImage = My.Resources.Resources.ss049
        Me.GroupBox3.Controls.Add(Me.optClueAlpha)
        Me.GroupBox3.Controls.Add(Me.optClueNormal)
        Me.GroupBox3.Location = New System.Drawing.Point(456, 137)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(200, 100)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Clue Type"
        '
        'optClueAlpha
        '
        Me.optClueAlpha.AutoSize = True
        Me.optClueAlpha.BackColor = System.Drawing.Color.Transparent
        Me.optClueAlpha.Location = New System.Drawing.Point(64, 58)
        Me.optClueAlpha.Name = "optClueAlpha"
        Me.optClueAlpha.Size = New System.Drawing.Size(103, 20)
        Me.optClueAlpha.TabIndex = 3
        Me.optClueAlpha.Text = "Alphabetic"
        Me.optClueAlpha.UseVisualStyleBackColor = False
        '
        'optClueNormal
        '
        Me.optClueNormal.AutoSize = True
        Me.optClueNormal.BackColor = System.Drawing.Color.Transparent
        Me.optClueNormal.Checked = True
        Me.optClueNormal.Location = New System.Drawing.Point(64, 23)
        Me.optClueNormal.Name = "optClueNormal"
        Me.optClueNormal.Size = New System.Drawing.Size(78, 20)
        Me.optClueNormal.TabIndex = 2
        Me.optClueNormal.TabStop = True
        Me.optClueNormal.Text = "Normal"
        Me.optClueNormal.UseVisualStyleBackColor = False
        '
        'sbAcross
        '
        Me.sbAcross.LargeChange = 3
        Me.sbAcross.Location = New System.Drawing.Point(12, 303)
        Me.sbAcross.Maximum = 29
        Me.sbAcross.Minimum = 9
        Me.sbAcross.Name = "sbAcross"
        Me.sbAcross.Size = New System.Drawing.Size(200, 19)
        Me.sbAcross.TabIndex = 4
        Me.sbAcross.Value = 15
        '
        'sbDown
        '
        Me.sbDown.LargeChange = 2
        Me.sbDown.Location = New System.Drawing.Point(235, 303)
        Me.sbDown.Maximum = 28
        Me.sbDown.Minimum = 9
        Me.sbDown.Name = "sbDown"
        Me.sbDown.Size = New System.Drawing.Size(200, 19)
        Me.sbDown.TabIndex = 5
        Me.sbDown.Value = 15
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(12, 267)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Squares Across"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(232, 267)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(111, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Squares Down"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 2
        Me.Button1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = My.Resources.Resources.Check_Mark_01
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.Location = New System.Drawing.Point(456, 303)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(142, 77)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "O.K."
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.UseVisualStyleBackColor = False
        '
        'lbSqAcross
        '
        Me.lbSqAcross.AutoSize = True
        Me.lbSqAcross.BackColor = System.Drawing.Color.Transparent
        Me.lbSqAcross.Location = New System.Drawing.Point(138, 267)
        Me.lbSqAcross.Name = "lbSqAcross"
        Me.lbSqAcross.Size = New System.Drawing.Size(26, 16)
        Me.lbSqAcross.TabIndex = 8
        Me.lbSqAcross.Text = "15"
        '
        'lbSqDown
        '
        Me.lbSqDown.AutoSize = True
        Me.lbSqDown.BackColor = System.Drawing.Color.Transparent
        Me.lbSqDown.Location = New System.Drawing.Point(349, 267)
        Me.lbSqDown.Name = "lbSqDown"
        Me.lbSqDown.Size = New System.Drawing.Size(26, 16)
        Me.lbSqDown.TabIndex = 9
        Me.lbSqDown.Text = "15"
        '
        'frmGridType
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.ss049
        Me.ClientSize = New System.Drawing.Size(671, 480)
        Me.Controls.Add(Me.lbSqDown)
        Me.Controls.Add(Me.lbSqAcross)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.sbDown)
        Me.Controls.Add(Me.sbAcross)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmGridType"
        Me.Text = "Crossword - Select Style"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents optBars As System.Windows.Forms.RadioButton
    Friend WithEvents optBlocks As System.Windows.Forms.RadioButton
    Friend WithEvents optSymmOff As System.Windows.Forms.RadioButton
    Friend WithEvents optSymmOn As System.Windows.Forms.RadioButton
    Friend WithEvents optClueAlpha As System.Windows.Forms.RadioButton
    Friend WithEvents optClueNormal As System.Windows.Forms.RadioButton
    Friend WithEvents sbAcross As System.Windows.Forms.HScrollBar
    Friend WithEvents sbDown As System.Windows.Forms.HScrollBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lbSqAcross As System.Windows.Forms.Label
    Friend WithEvents lbSqDown As System.Windows.Forms.Label
End Class
