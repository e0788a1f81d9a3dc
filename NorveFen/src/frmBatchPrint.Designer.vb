<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBatchPrint
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBatchPrint))
		Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Me.GridBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
		Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton
		Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton
		Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator
		Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox
		Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel
		Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator
		Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton
		Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton
		Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator
		Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton
		Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton
		Me.GridBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton
		Me.GridDataGridView = New System.Windows.Forms.DataGridView
		Me.GridBindingSource = New System.Windows.Forms.BindingSource(Me.components)
		Me.DsMELVOFEN1 = New NorveFen.dsMELVOFEN
		Me.GridTableAdapter1 = New NorveFen.dsMELVOFENTableAdapters.GridTableAdapter
		Me.gXword = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.gType = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.Type = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.Print = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn
		Me.DataGridViewCheckBoxColumn2 = New System.Windows.Forms.DataGridViewCheckBoxColumn
		Me.DataGridViewCheckBoxColumn3 = New System.Windows.Forms.DataGridViewCheckBoxColumn
		Me.DataGridViewCheckBoxColumn4 = New System.Windows.Forms.DataGridViewCheckBoxColumn
		Me.DataGridViewCheckBoxColumn5 = New System.Windows.Forms.DataGridViewCheckBoxColumn
		Me.cmdPrint = New System.Windows.Forms.Button
		Me.il1 = New System.Windows.Forms.ImageList(Me.components)
		CType(Me.GridBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GridBindingNavigator.SuspendLayout()
		CType(Me.GridDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GridBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DsMELVOFEN1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'GridBindingNavigator
		'
		Me.GridBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
		Me.GridBindingNavigator.BindingSource = Me.GridBindingSource
		Me.GridBindingNavigator.CountItem = Me.BindingNavigatorCountItem
		Me.GridBindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
		Me.GridBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.GridBindingNavigatorSaveItem})
		Me.GridBindingNavigator.Location = New System.Drawing.Point(0, 0)
		Me.GridBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
		Me.GridBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
		Me.GridBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
		Me.GridBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
		Me.GridBindingNavigator.Name = "GridBindingNavigator"
		Me.GridBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
		Me.GridBindingNavigator.Size = New System.Drawing.Size(856, 25)
		Me.GridBindingNavigator.TabIndex = 0
		Me.GridBindingNavigator.Text = "BindingNavigator1"
		'
		'BindingNavigatorMoveFirstItem
		'
		Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
		Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
		Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
		Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
		Me.BindingNavigatorMoveFirstItem.Text = "Move first"
		'
		'BindingNavigatorMovePreviousItem
		'
		Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
		Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
		Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
		Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
		Me.BindingNavigatorMovePreviousItem.Text = "Move previous"
		'
		'BindingNavigatorSeparator
		'
		Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
		Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
		'
		'BindingNavigatorPositionItem
		'
		Me.BindingNavigatorPositionItem.AccessibleName = "Position"
		Me.BindingNavigatorPositionItem.AutoSize = False
		Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
		Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 21)
		Me.BindingNavigatorPositionItem.Text = "0"
		Me.BindingNavigatorPositionItem.ToolTipText = "Current position"
		'
		'BindingNavigatorCountItem
		'
		Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
		Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(36, 22)
		Me.BindingNavigatorCountItem.Text = "of {0}"
		Me.BindingNavigatorCountItem.ToolTipText = "Total number of items"
		'
		'BindingNavigatorSeparator1
		'
		Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator"
		Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
		'
		'BindingNavigatorMoveNextItem
		'
		Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
		Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
		Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
		Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
		Me.BindingNavigatorMoveNextItem.Text = "Move next"
		'
		'BindingNavigatorMoveLastItem
		'
		Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
		Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
		Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
		Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
		Me.BindingNavigatorMoveLastItem.Text = "Move last"
		'
		'BindingNavigatorSeparator2
		'
		Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator"
		Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
		'
		'BindingNavigatorAddNewItem
		'
		Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
		Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
		Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
		Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
		Me.BindingNavigatorAddNewItem.Text = "Add new"
		'
		'BindingNavigatorDeleteItem
		'
		Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
		Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
		Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
		Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
		Me.BindingNavigatorDeleteItem.Text = "Delete"
		'
		'GridBindingNavigatorSaveItem
		'
		Me.GridBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.GridBindingNavigatorSaveItem.Image = CType(resources.GetObject("GridBindingNavigatorSaveItem.Image"), System.Drawing.Image)
		Me.GridBindingNavigatorSaveItem.Name = "GridBindingNavigatorSaveItem"
		Me.GridBindingNavigatorSaveItem.Size = New System.Drawing.Size(23, 22)
		Me.GridBindingNavigatorSaveItem.Text = "Save Data"
		'
		'GridDataGridView
		'
		Me.GridDataGridView.AutoGenerateColumns = False
		DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.GridDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
		Me.GridDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.gXword, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.gType, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.Type, Me.Print, Me.DataGridViewCheckBoxColumn1, Me.DataGridViewCheckBoxColumn2, Me.DataGridViewCheckBoxColumn3, Me.DataGridViewCheckBoxColumn4, Me.DataGridViewCheckBoxColumn5})
		Me.GridDataGridView.AllowUserToAddRows = False
		Me.GridDataGridView.DataSource = Me.GridBindingSource
		Me.GridDataGridView.Dock = System.Windows.Forms.DockStyle.Top
		Me.GridDataGridView.Location = New System.Drawing.Point(0, 25)
		Me.GridDataGridView.Name = "GridDataGridView"
		Me.GridDataGridView.Size = New System.Drawing.Size(856, 314)
		Me.GridDataGridView.TabIndex = 1
		'
		'GridBindingSource
		'
		Me.GridBindingSource.DataMember = "Grid"
		Me.GridBindingSource.DataSource = Me.DsMELVOFEN1
		'
		'DsMELVOFEN1
		'
		Me.DsMELVOFEN1.DataSetName = "dsMELVOFEN"
		Me.DsMELVOFEN1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
		'
		'GridTableAdapter1
		'
		Me.GridTableAdapter1.ClearBeforeFill = True
		'
		'gXword
		'
		Me.gXword.DataPropertyName = "gXword"
		Me.gXword.HeaderText = "Grid"
		Me.gXword.Name = "gXword"
		'
		'DataGridViewTextBoxColumn2
		'
		Me.DataGridViewTextBoxColumn2.DataPropertyName = "gX"
		Me.DataGridViewTextBoxColumn2.HeaderText = "Across"
		Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
		'
		'DataGridViewTextBoxColumn3
		'
		Me.DataGridViewTextBoxColumn3.DataPropertyName = "gY"
		Me.DataGridViewTextBoxColumn3.HeaderText = "Down"
		Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
		'
		'gType
		'
		Me.gType.DataPropertyName = "gType"
		Me.gType.HeaderText = "gType"
		Me.gType.Name = "gType"
		Me.gType.Visible = False
		'
		'DataGridViewTextBoxColumn5
		'
		Me.DataGridViewTextBoxColumn5.DataPropertyName = "gTitle"
		Me.DataGridViewTextBoxColumn5.HeaderText = "gTitle"
		Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
		Me.DataGridViewTextBoxColumn5.Visible = False
		'
		'DataGridViewTextBoxColumn6
		'
		Me.DataGridViewTextBoxColumn6.DataPropertyName = "gPreamble"
		Me.DataGridViewTextBoxColumn6.HeaderText = "gPreamble"
		Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
		Me.DataGridViewTextBoxColumn6.Visible = False
		'
		'DataGridViewTextBoxColumn7
		'
		Me.DataGridViewTextBoxColumn7.DataPropertyName = "gName"
		Me.DataGridViewTextBoxColumn7.HeaderText = "Name"
		Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
		'
		'Type
		'
		Me.Type.HeaderText = "Type"
		Me.Type.Name = "Type"
		'
		'Print
		'
		Me.Print.HeaderText = "Print"
		Me.Print.Name = "Print"
		'
		'DataGridViewCheckBoxColumn1
		'
		Me.DataGridViewCheckBoxColumn1.DataPropertyName = "gClues"
		Me.DataGridViewCheckBoxColumn1.HeaderText = "gClues"
		Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
		Me.DataGridViewCheckBoxColumn1.Visible = False
		'
		'DataGridViewCheckBoxColumn2
		'
		Me.DataGridViewCheckBoxColumn2.DataPropertyName = "gSymmetry"
		Me.DataGridViewCheckBoxColumn2.HeaderText = "gSymmetry"
		Me.DataGridViewCheckBoxColumn2.Name = "DataGridViewCheckBoxColumn2"
		Me.DataGridViewCheckBoxColumn2.Visible = False
		'
		'DataGridViewCheckBoxColumn3
		'
		Me.DataGridViewCheckBoxColumn3.DataPropertyName = "gScore"
		Me.DataGridViewCheckBoxColumn3.HeaderText = "gScore"
		Me.DataGridViewCheckBoxColumn3.Name = "DataGridViewCheckBoxColumn3"
		Me.DataGridViewCheckBoxColumn3.Visible = False
		'
		'DataGridViewCheckBoxColumn4
		'
		Me.DataGridViewCheckBoxColumn4.DataPropertyName = "gAlpha"
		Me.DataGridViewCheckBoxColumn4.HeaderText = "gAlpha"
		Me.DataGridViewCheckBoxColumn4.Name = "DataGridViewCheckBoxColumn4"
		Me.DataGridViewCheckBoxColumn4.Visible = False
		'
		'DataGridViewCheckBoxColumn5
		'
		Me.DataGridViewCheckBoxColumn5.DataPropertyName = "gIsFull"
		Me.DataGridViewCheckBoxColumn5.HeaderText = "gIsFull"
		Me.DataGridViewCheckBoxColumn5.Name = "DataGridViewCheckBoxColumn5"
		Me.DataGridViewCheckBoxColumn5.Visible = False
		'
		'cmdPrint
		'
		Me.cmdPrint.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPrint.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmdPrint.ImageIndex = 34
		Me.cmdPrint.ImageList = Me.il1
		Me.cmdPrint.Location = New System.Drawing.Point(36, 355)
		Me.cmdPrint.Name = "cmdPrint"
		Me.cmdPrint.Size = New System.Drawing.Size(120, 69)
		Me.cmdPrint.TabIndex = 2
		Me.cmdPrint.Text = "Print"
		Me.cmdPrint.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmdPrint.UseVisualStyleBackColor = True
		'
		'il1
		'
		Me.il1.ImageStream = CType(resources.GetObject("il1.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.il1.TransparentColor = System.Drawing.Color.Transparent
		Me.il1.Images.SetKeyName(0, "")
		Me.il1.Images.SetKeyName(1, "")
		Me.il1.Images.SetKeyName(2, "")
		Me.il1.Images.SetKeyName(3, "")
		Me.il1.Images.SetKeyName(4, "")
		Me.il1.Images.SetKeyName(5, "")
		Me.il1.Images.SetKeyName(6, "")
		Me.il1.Images.SetKeyName(7, "")
		Me.il1.Images.SetKeyName(8, "")
		Me.il1.Images.SetKeyName(9, "")
		Me.il1.Images.SetKeyName(10, "")
		Me.il1.Images.SetKeyName(11, "")
		Me.il1.Images.SetKeyName(12, "")
		Me.il1.Images.SetKeyName(13, "")
		Me.il1.Images.SetKeyName(14, "")
		Me.il1.Images.SetKeyName(15, "")
		Me.il1.Images.SetKeyName(16, "")
		Me.il1.Images.SetKeyName(17, "")
		Me.il1.Images.SetKeyName(18, "")
		Me.il1.Images.SetKeyName(19, "")
		Me.il1.Images.SetKeyName(20, "")
		Me.il1.Images.SetKeyName(21, "")
		Me.il1.Images.SetKeyName(22, "")
		Me.il1.Images.SetKeyName(23, "")
		Me.il1.Images.SetKeyName(24, "Book-Search.ico")
		Me.il1.Images.SetKeyName(25, "")
		Me.il1.Images.SetKeyName(26, "")
		Me.il1.Images.SetKeyName(27, "")
		Me.il1.Images.SetKeyName(28, "")
		Me.il1.Images.SetKeyName(29, "")
		Me.il1.Images.SetKeyName(30, "")
		Me.il1.Images.SetKeyName(31, "")
		Me.il1.Images.SetKeyName(32, "")
		Me.il1.Images.SetKeyName(33, "")
		Me.il1.Images.SetKeyName(34, "")
		Me.il1.Images.SetKeyName(35, "")
		Me.il1.Images.SetKeyName(36, "")
		Me.il1.Images.SetKeyName(37, "")
		Me.il1.Images.SetKeyName(38, "")
		Me.il1.Images.SetKeyName(39, "")
		Me.il1.Images.SetKeyName(40, "")
		Me.il1.Images.SetKeyName(41, "")
		Me.il1.Images.SetKeyName(42, "")
		Me.il1.Images.SetKeyName(43, "")
		Me.il1.Images.SetKeyName(44, "")
		Me.il1.Images.SetKeyName(45, "")
		Me.il1.Images.SetKeyName(46, "")
		Me.il1.Images.SetKeyName(47, "")
		Me.il1.Images.SetKeyName(48, "")
		Me.il1.Images.SetKeyName(49, "")
		Me.il1.Images.SetKeyName(50, "")
		Me.il1.Images.SetKeyName(51, "")
		Me.il1.Images.SetKeyName(52, "")
		Me.il1.Images.SetKeyName(53, "")
		Me.il1.Images.SetKeyName(54, "")
		Me.il1.Images.SetKeyName(55, "")
		Me.il1.Images.SetKeyName(56, "")
		Me.il1.Images.SetKeyName(57, "")
		Me.il1.Images.SetKeyName(58, "")
		Me.il1.Images.SetKeyName(59, "")
		Me.il1.Images.SetKeyName(60, "")
		Me.il1.Images.SetKeyName(61, "")
		Me.il1.Images.SetKeyName(62, "")
		Me.il1.Images.SetKeyName(63, "")
		Me.il1.Images.SetKeyName(64, "")
		Me.il1.Images.SetKeyName(65, "")
		Me.il1.Images.SetKeyName(66, "")
		Me.il1.Images.SetKeyName(67, "")
		Me.il1.Images.SetKeyName(68, "")
		Me.il1.Images.SetKeyName(69, "")
		Me.il1.Images.SetKeyName(70, "")
		Me.il1.Images.SetKeyName(71, "")
		Me.il1.Images.SetKeyName(72, "")
		Me.il1.Images.SetKeyName(73, "")
		Me.il1.Images.SetKeyName(74, "")
		Me.il1.Images.SetKeyName(75, "")
		Me.il1.Images.SetKeyName(76, "")
		Me.il1.Images.SetKeyName(77, "")
		'
		'frmBatchPrint
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(856, 436)
		Me.Controls.Add(Me.cmdPrint)
		Me.Controls.Add(Me.GridDataGridView)
		Me.Controls.Add(Me.GridBindingNavigator)
		Me.Name = "frmBatchPrint"
		Me.Text = "Crossword - Batch Print"
		CType(Me.GridBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GridBindingNavigator.ResumeLayout(False)
		Me.GridBindingNavigator.PerformLayout()
		CType(Me.GridDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GridBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DsMELVOFEN1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region
	Friend WithEvents DsMELVOFEN1 As NorveFen.dsMELVOFEN
	Friend WithEvents GridTableAdapter1 As NorveFen.dsMELVOFENTableAdapters.GridTableAdapter
	Friend WithEvents GridBindingSource As System.Windows.Forms.BindingSource
	Friend WithEvents GridBindingNavigator As System.Windows.Forms.BindingNavigator
	Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
	Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
	Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
	Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
	Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
	Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
	Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
	Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
	Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents GridBindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
	Friend WithEvents GridDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents gXword As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Type As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Print As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn3 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn4 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn5 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents il1 As System.Windows.Forms.ImageList
End Class
