<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAnagrams
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.optPhrase = New System.Windows.Forms.RadioButton
		Me.optWord = New System.Windows.Forms.RadioButton
		Me.Label1 = New System.Windows.Forms.Label
		Me.txtLetters = New System.Windows.Forms.TextBox
		Me.lbResults = New System.Windows.Forms.ListBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.cmdSearch = New System.Windows.Forms.Button
		Me.cmdAccept = New System.Windows.Forms.Button
		Me.cmdExit = New System.Windows.Forms.Button
		Me.DsXGrid1 = New WindowsControlLibrary1.dsXGrid
		Me.DsPhrases1 = New NorveFen.dsPhrases
		Me.DsWords1 = New NorveFen.dsWords
		Me.GroupBox1.SuspendLayout()
		CType(Me.DsXGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DsPhrases1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DsWords1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'GroupBox1
		'
		Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
		Me.GroupBox1.Controls.Add(Me.optPhrase)
		Me.GroupBox1.Controls.Add(Me.optWord)
		Me.GroupBox1.Location = New System.Drawing.Point(26, 105)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(200, 100)
		Me.GroupBox1.TabIndex = 0
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "Select"
		'
		'optPhrase
		'
		Me.optPhrase.AutoSize = True
		Me.optPhrase.Location = New System.Drawing.Point(6, 48)
		Me.optPhrase.Name = "optPhrase"
		Me.optPhrase.Size = New System.Drawing.Size(76, 20)
		Me.optPhrase.TabIndex = 1
		Me.optPhrase.Text = "Phrase"
		Me.optPhrase.UseVisualStyleBackColor = True
		'
		'optWord
		'
		Me.optWord.AutoSize = True
		Me.optWord.Checked = True
		Me.optWord.Location = New System.Drawing.Point(6, 22)
		Me.optWord.Name = "optWord"
		Me.optWord.Size = New System.Drawing.Size(112, 20)
		Me.optWord.TabIndex = 0
		Me.optWord.TabStop = True
		Me.optWord.Text = "Single Word"
		Me.optWord.UseVisualStyleBackColor = True
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Location = New System.Drawing.Point(29, 33)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(197, 16)
		Me.Label1.TabIndex = 2
		Me.Label1.Text = "Enter Letters for Anagram"
		'
		'txtLetters
		'
		Me.txtLetters.BackColor = System.Drawing.SystemColors.InactiveCaptionText
		Me.txtLetters.Location = New System.Drawing.Point(32, 67)
		Me.txtLetters.Name = "txtLetters"
		Me.txtLetters.Size = New System.Drawing.Size(512, 23)
		Me.txtLetters.TabIndex = 0
		'
		'lbResults
		'
		Me.lbResults.FormattingEnabled = True
		Me.lbResults.ItemHeight = 16
		Me.lbResults.Location = New System.Drawing.Point(313, 124)
		Me.lbResults.Name = "lbResults"
		Me.lbResults.Size = New System.Drawing.Size(231, 132)
		Me.lbResults.TabIndex = 4
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Location = New System.Drawing.Point(244, 105)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(107, 16)
		Me.Label2.TabIndex = 5
		Me.Label2.Text = "Select Output"
		'
		'cmdSearch
		'
		Me.cmdSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.cmdSearch.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.cmdSearch.Image = My.Resources.Resources.Search
		Me.cmdSearch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmdSearch.Location = New System.Drawing.Point(26, 272)
		Me.cmdSearch.Name = "cmdSearch"
		Me.cmdSearch.Size = New System.Drawing.Size(96, 71)
		Me.cmdSearch.TabIndex = 6
		Me.cmdSearch.Text = "Search"
		Me.cmdSearch.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmdSearch.UseVisualStyleBackColor = False
		'
		'cmdAccept
		'
		Me.cmdAccept.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.cmdAccept.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdAccept.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.cmdAccept.Image = My.Resources.Resources.tick
		Me.cmdAccept.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmdAccept.Location = New System.Drawing.Point(130, 272)
		Me.cmdAccept.Name = "cmdAccept"
		Me.cmdAccept.Size = New System.Drawing.Size(96, 71)
		Me.cmdAccept.TabIndex = 7
		Me.cmdAccept.Text = "Accept"
		Me.cmdAccept.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmdAccept.UseVisualStyleBackColor = False
		'
		'cmdExit
		'
		Me.cmdExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.cmdExit.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdExit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.cmdExit.Image = My.Resources.Resources.none
		Me.cmdExit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmdExit.Location = New System.Drawing.Point(232, 272)
		Me.cmdExit.Name = "cmdExit"
		Me.cmdExit.Size = New System.Drawing.Size(96, 71)
		Me.cmdExit.TabIndex = 8
		Me.cmdExit.Text = "Exit"
		Me.cmdExit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmdExit.UseVisualStyleBackColor = False
		'
		'DsXGrid1
		'
		Me.DsXGrid1.DataSetName = "dsXGrid"
		Me.DsXGrid1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
		'
		'DsPhrases1
		'
		Me.DsPhrases1.DataSetName = "dsPhrases"
		Me.DsPhrases1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
		'
		'DsWords1
		'
		Me.DsWords1.DataSetName = "dsWords"
		Me.DsWords1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
		'
		'frmAnagrams
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 16.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackgroundImage = My.Resources.Resources.ss049
		Me.ClientSize = New System.Drawing.Size(570, 383)
		Me.Controls.Add(Me.cmdExit)
		Me.Controls.Add(Me.cmdAccept)
		Me.Controls.Add(Me.cmdSearch)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.lbResults)
		Me.Controls.Add(Me.txtLetters)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.GroupBox1)
		Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Margin = New System.Windows.Forms.Padding(4)
		Me.Name = "frmAnagrams"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Crossword - Anagram Search"
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		CType(Me.DsXGrid1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DsPhrases1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DsWords1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents optPhrase As System.Windows.Forms.RadioButton
	Friend WithEvents optWord As System.Windows.Forms.RadioButton
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents txtLetters As System.Windows.Forms.TextBox
	Friend WithEvents lbResults As System.Windows.Forms.ListBox
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents cmdSearch As System.Windows.Forms.Button
	Friend WithEvents cmdAccept As System.Windows.Forms.Button
	Friend WithEvents cmdExit As System.Windows.Forms.Button
	Friend WithEvents DsXGrid1 As WindowsControlLibrary1.dsXGrid
	Friend WithEvents DsPhrases1 As NorveFen.dsPhrases
	Friend WithEvents DsWords1 As NorveFen.dsWords
#End Region
End Class
