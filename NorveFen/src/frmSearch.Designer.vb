<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSearch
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.optDown = New System.Windows.Forms.RadioButton
        Me.optAcross = New System.Windows.Forms.RadioButton
        Me.lbLength = New System.Windows.Forms.ListBox
        Me.cmdOK = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.optPhrases = New System.Windows.Forms.RadioButton
        Me.optWords = New System.Windows.Forms.RadioButton
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.optDown)
        Me.GroupBox1.Controls.Add(Me.optAcross)
        Me.GroupBox1.Location = New System.Drawing.Point(36, 38)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(139, 100)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Direction"
        '
        'optDown
        '
        Me.optDown.AutoSize = True
        Me.optDown.Location = New System.Drawing.Point(17, 55)
        Me.optDown.Name = "optDown"
        Me.optDown.Size = New System.Drawing.Size(60, 20)
        Me.optDown.TabIndex = 1
        Me.optDown.TabStop = True
        Me.optDown.Text = "Down"
        Me.optDown.UseVisualStyleBackColor = True
        '
        'optAcross
        '
        Me.optAcross.AutoSize = True
        Me.optAcross.Location = New System.Drawing.Point(17, 21)
        Me.optAcross.Name = "optAcross"
        Me.optAcross.Size = New System.Drawing.Size(68, 20)
        Me.optAcross.TabIndex = 0
        Me.optAcross.TabStop = True
        Me.optAcross.Text = "Across"
        Me.optAcross.UseVisualStyleBackColor = True
        '
        'lbLength
        '
        Me.lbLength.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbLength.FormattingEnabled = True
        Me.lbLength.ItemHeight = 16
        Me.lbLength.Location = New System.Drawing.Point(363, 38)
        Me.lbLength.Name = "lbLength"
        Me.lbLength.Size = New System.Drawing.Size(77, 196)
        Me.lbLength.TabIndex = 1
        '
        'cmdOK
        '
        Me.cmdOK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.cmdOK.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.Image = My.Resources.Resources.Check_Mark_01
        Me.cmdOK.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdOK.Location = New System.Drawing.Point(36, 169)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(114, 65)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "O.K."
        Me.cmdOK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.optPhrases)
        Me.GroupBox2.Controls.Add(Me.optWords)
        Me.GroupBox2.Location = New System.Drawing.Point(200, 38)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(139, 100)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Type of Search"
        '
        'optPhrases
        '
        Me.optPhrases.AutoSize = True
        Me.optPhrases.Location = New System.Drawing.Point(17, 55)
        Me.optPhrases.Name = "optPhrases"
        Me.optPhrases.Size = New System.Drawing.Size(76, 20)
        Me.optPhrases.TabIndex = 1
        Me.optPhrases.TabStop = True
        Me.optPhrases.Text = "Phrases"
        Me.optPhrases.UseVisualStyleBackColor = True
        '
        'optWords
        '
        Me.optWords.AutoSize = True
        Me.optWords.Checked = True
        Me.optWords.Location = New System.Drawing.Point(17, 21)
        Me.optWords.Name = "optWords"
        Me.optWords.Size = New System.Drawing.Size(66, 20)
        Me.optWords.TabIndex = 0
        Me.optWords.TabStop = True
        Me.optWords.Text = "Words"
        Me.optWords.UseVisualStyleBackColor = True
        '
        'frmSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.ss049
        Me.ClientSize = New System.Drawing.Size(498, 350)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.lbLength)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmSearch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Crossword - Set Search Sizes"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents optAcross As System.Windows.Forms.RadioButton
    Friend WithEvents optDown As System.Windows.Forms.RadioButton
    Friend WithEvents lbLength As System.Windows.Forms.ListBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents optPhrases As System.Windows.Forms.RadioButton
    Friend WithEvents optWords As System.Windows.Forms.RadioButton
End Class
