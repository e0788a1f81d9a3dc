<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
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
        Me.components = New System.ComponentModel.Container
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.pbLine = New System.Windows.Forms.PictureBox
        Me.cmdLine = New System.Windows.Forms.Button
        Me.pbHighLight = New System.Windows.Forms.PictureBox
        Me.pbText = New System.Windows.Forms.PictureBox
        Me.pbBlock = New System.Windows.Forms.PictureBox
        Me.pbBackground = New System.Windows.Forms.PictureBox
        Me.cmdText = New System.Windows.Forms.Button
        Me.cmdHighLight = New System.Windows.Forms.Button
        Me.cmdBlock = New System.Windows.Forms.Button
        Me.cmdBackGround = New System.Windows.Forms.Button
        Me.cd = New System.Windows.Forms.ColorDialog
        Me.fd = New System.Windows.Forms.FontDialog
        Me.cmdExit = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdFont = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.ControlTableAdapter1 = New NorveFen.dsMELVOFENTableAdapters.ControlTableAdapter
        Me.bsControl = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsMELVOFEN = New NorveFen.dsMELVOFEN
        Me.GroupBox1.SuspendLayout()
        CType(Me.pbLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbHighLight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbBlock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbBackground, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsMELVOFEN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.pbLine)
        Me.GroupBox1.Controls.Add(Me.cmdLine)
        Me.GroupBox1.Controls.Add(Me.pbHighLight)
        Me.GroupBox1.Controls.Add(Me.pbText)
        Me.GroupBox1.Controls.Add(Me.pbBlock)
        Me.GroupBox1.Controls.Add(Me.pbBackground)
        Me.GroupBox1.Controls.Add(Me.cmdText)
        Me.GroupBox1.Controls.Add(Me.cmdHighLight)
        Me.GroupBox1.Controls.Add(Me.cmdBlock)
        Me.GroupBox1.Controls.Add(Me.cmdBackGround)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 35)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(217, 248)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Colours"
        '
        'pbLine
        '
        Me.pbLine.Location = New System.Drawing.Point(152, 106)
        Me.pbLine.Name = "pbLine"
        Me.pbLine.Size = New System.Drawing.Size(35, 36)
        Me.pbLine.TabIndex = 9
        Me.pbLine.TabStop = False
        '
        'cmdLine
        '
        Me.cmdLine.Location = New System.Drawing.Point(20, 106)
        Me.cmdLine.Name = "cmdLine"
        Me.cmdLine.Size = New System.Drawing.Size(102, 36)
        Me.cmdLine.TabIndex = 8
        Me.cmdLine.Text = "Line"
        Me.cmdLine.UseVisualStyleBackColor = True
        '
        'pbHighLight
        '
        Me.pbHighLight.Location = New System.Drawing.Point(152, 190)
        Me.pbHighLight.Name = "pbHighLight"
        Me.pbHighLight.Size = New System.Drawing.Size(35, 36)
        Me.pbHighLight.TabIndex = 7
        Me.pbHighLight.TabStop = False
        '
        'pbText
        '
        Me.pbText.Location = New System.Drawing.Point(152, 148)
        Me.pbText.Name = "pbText"
        Me.pbText.Size = New System.Drawing.Size(35, 36)
        Me.pbText.TabIndex = 6
        Me.pbText.TabStop = False
        '
        'pbBlock
        '
        Me.pbBlock.Location = New System.Drawing.Point(152, 64)
        Me.pbBlock.Name = "pbBlock"
        Me.pbBlock.Size = New System.Drawing.Size(35, 36)
        Me.pbBlock.TabIndex = 5
        Me.pbBlock.TabStop = False
        '
        'pbBackground
        '
        Me.pbBackground.Location = New System.Drawing.Point(152, 22)
        Me.pbBackground.Name = "pbBackground"
        Me.pbBackground.Size = New System.Drawing.Size(35, 36)
        Me.pbBackground.TabIndex = 4
        Me.pbBackground.TabStop = False
        '
        'cmdText
        '
        Me.cmdText.Location = New System.Drawing.Point(20, 148)
        Me.cmdText.Name = "cmdText"
        Me.cmdText.Size = New System.Drawing.Size(102, 36)
        Me.cmdText.TabIndex = 3
        Me.cmdText.Text = "Text"
        Me.cmdText.UseVisualStyleBackColor = True
        '
        'cmdHighLight
        '
        Me.cmdHighLight.Location = New System.Drawing.Point(20, 190)
        Me.cmdHighLight.Name = "cmdHighLight"
        Me.cmdHighLight.Size = New System.Drawing.Size(102, 36)
        Me.cmdHighLight.TabIndex = 2
        Me.cmdHighLight.Text = "Highlight"
        Me.cmdHighLight.UseVisualStyleBackColor = True
        '
        'cmdBlock
        '
        Me.cmdBlock.Location = New System.Drawing.Point(20, 64)
        Me.cmdBlock.Name = "cmdBlock"
        Me.cmdBlock.Size = New System.Drawing.Size(102, 36)
        Me.cmdBlock.TabIndex = 1
        Me.cmdBlock.Text = "Block"
        Me.cmdBlock.UseVisualStyleBackColor = True
        '
        'cmdBackGround
        '
        Me.cmdBackGround.Location = New System.Drawing.Point(20, 22)
        Me.cmdBackGround.Name = "cmdBackGround"
        Me.cmdBackGround.Size = New System.Drawing.Size(102, 36)
        Me.cmdBackGround.TabIndex = 0
        Me.cmdBackGround.Text = "Background"
        Me.cmdBackGround.UseVisualStyleBackColor = True
        '
        'cd
        '
        Me.cd.AnyColor = True
        Me.cd.FullOpen = True
        Me.cd.SolidColorOnly = True
        '
        'fd
        '
        Me.fd.AllowVectorFonts = False
        Me.fd.FontMustExist = True
        '
        'cmdExit
        '
        Me.cmdExit.Location = New System.Drawing.Point(32, 347)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(102, 36)
        Me.cmdExit.TabIndex = 4
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(32, 389)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(102, 36)
        Me.cmdCancel.TabIndex = 5
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdFont
        '
        Me.cmdFont.Location = New System.Drawing.Point(32, 305)
        Me.cmdFont.Name = "cmdFont"
        Me.cmdFont.Size = New System.Drawing.Size(102, 36)
        Me.cmdFont.TabIndex = 6
        Me.cmdFont.Text = "Font"
        Me.cmdFont.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(140, 315)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 16)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "CROSSWORD"
        '
        'ControlTableAdapter1
        '
        Me.ControlTableAdapter1.ClearBeforeFill = True
        '
        'bsControl
        '
        Me.bsControl.DataMember = "Control"
        Me.bsControl.DataSource = Me.DsMELVOFEN
        '
        'DsMELVOFEN
        '
        Me.DsMELVOFEN.DataSetName = "dsMELVOFEN"
        Me.DsMELVOFEN.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'frmOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.NorveFen.My.Resources.Resources.ss049
        Me.ClientSize = New System.Drawing.Size(286, 437)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdFont)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmOptions"
        Me.Text = "Crossword Options"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.pbLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbHighLight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbBlock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbBackground, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsMELVOFEN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdText As System.Windows.Forms.Button
    Friend WithEvents cmdHighLight As System.Windows.Forms.Button
    Friend WithEvents cmdBlock As System.Windows.Forms.Button
    Friend WithEvents cmdBackGround As System.Windows.Forms.Button
    Friend WithEvents pbHighLight As System.Windows.Forms.PictureBox
    Friend WithEvents pbText As System.Windows.Forms.PictureBox
    Friend WithEvents pbBlock As System.Windows.Forms.PictureBox
    Friend WithEvents pbBackground As System.Windows.Forms.PictureBox
    Friend WithEvents cd As System.Windows.Forms.ColorDialog
    Friend WithEvents fd As System.Windows.Forms.FontDialog
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents ControlTableAdapter1 As NorveFen.dsMELVOFENTableAdapters.ControlTableAdapter
    Friend WithEvents bsControl As System.Windows.Forms.BindingSource
    Friend WithEvents DsMELVOFEN As NorveFen.dsMELVOFEN
    Friend WithEvents pbLine As System.Windows.Forms.PictureBox
    Friend WithEvents cmdLine As System.Windows.Forms.Button
    Friend WithEvents cmdFont As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
