<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLoad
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLoad))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.GridBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton
        Me.GridBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsMELVOFEN = New NorveFen.dsMELVOFEN
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.GridBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton
        Me.txtName = New System.Windows.Forms.ToolStripTextBox
        Me.cmdSearch = New System.Windows.Forms.ToolStripButton
        Me.GridDataGridView = New System.Windows.Forms.DataGridView
        Me.gXword = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gIsFull = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.gX = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gY = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gTitle = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gPreamble = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MyType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gClues = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.gSymmetry = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.gScore = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.gAlpha = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.GridTableAdapter = New NorveFen.dsMELVOFENTableAdapters.GridTableAdapter
        Me.tb2 = New System.Windows.Forms.ToolStrip
        Me.cmdExit = New System.Windows.Forms.ToolStripButton
        Me.cbSkeleton = New System.Windows.Forms.CheckBox
        Me.gbOptions = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.optBlock8 = New System.Windows.Forms.RadioButton
        Me.optBlock4 = New System.Windows.Forms.RadioButton
        Me.optBlock0 = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.optNum8 = New System.Windows.Forms.RadioButton
        Me.optNum4 = New System.Windows.Forms.RadioButton
        Me.optNum0 = New System.Windows.Forms.RadioButton
        Me.cbNumbers = New System.Windows.Forms.CheckBox
        CType(Me.GridBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridBindingNavigator.SuspendLayout()
        CType(Me.GridBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsMELVOFEN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tb2.SuspendLayout()
        Me.gbOptions.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridBindingNavigator
        '
        Me.GridBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.GridBindingNavigator.BindingSource = Me.GridBindingSource
        Me.GridBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.GridBindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.GridBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.GridBindingNavigatorSaveItem, Me.txtName, Me.cmdSearch})
        Me.GridBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.GridBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.GridBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.GridBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.GridBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.GridBindingNavigator.Name = "GridBindingNavigator"
        Me.GridBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.GridBindingNavigator.Size = New System.Drawing.Size(610, 25)
        Me.GridBindingNavigator.TabIndex = 0
        Me.GridBindingNavigator.Text = "BindingNavigator1"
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
        'GridBindingSource
        '
        Me.GridBindingSource.DataMember = "Grid"
        Me.GridBindingSource.DataSource = Me.DsMELVOFEN
        '
        'DsMELVOFEN
        '
        Me.DsMELVOFEN.DataSetName = "dsMELVOFEN"
        Me.DsMELVOFEN.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(36, 22)
        Me.BindingNavigatorCountItem.Text = "of {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Total number of items"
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
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 23)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Current position"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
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
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'GridBindingNavigatorSaveItem
        '
        Me.GridBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.GridBindingNavigatorSaveItem.Image = CType(resources.GetObject("GridBindingNavigatorSaveItem.Image"), System.Drawing.Image)
        Me.GridBindingNavigatorSaveItem.Name = "GridBindingNavigatorSaveItem"
        Me.GridBindingNavigatorSaveItem.Size = New System.Drawing.Size(23, 22)
        Me.GridBindingNavigatorSaveItem.Text = "Save Data"
        '
        'txtName
        '
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(100, 25)
        Me.txtName.TextBox.MinimumSize = Me.txtName.Size
        '
        'cmdSearch
        '
        Me.cmdSearch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdSearch.Image = Global.NorveFen.My.Resources.Resources.Search
        Me.cmdSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(23, 22)
        Me.cmdSearch.Text = "Search Names"
        '
        'GridDataGridView
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.GridDataGridView.AutoGenerateColumns = False
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.GridDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.gXword, Me.gIsFull, Me.gX, Me.gY, Me.gType, Me.gTitle, Me.gPreamble, Me.gName, Me.MyType, Me.gClues, Me.gSymmetry, Me.gScore, Me.gAlpha})
        Me.GridDataGridView.AllowUserToAddRows = False
        Me.GridDataGridView.DataSource = Me.GridBindingSource
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Linen
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridDataGridView.DefaultCellStyle = DataGridViewCellStyle3
        Me.GridDataGridView.Location = New System.Drawing.Point(0, 28)
        Me.GridDataGridView.Name = "GridDataGridView"
        Me.GridDataGridView.Size = New System.Drawing.Size(598, 255)
        Me.GridDataGridView.TabIndex = 1
        '
        'gXword
        '
        Me.gXword.DataPropertyName = "gXword"
        Me.gXword.HeaderText = "Grid"
        Me.gXword.Name = "gXword"
        Me.gXword.ReadOnly = True
        '
        'gIsFull
        '
        Me.gIsFull.DataPropertyName = "gIsFull"
        Me.gIsFull.HeaderText = "gIsFull"
        Me.gIsFull.Name = "gIsFull"
        Me.gIsFull.Visible = False
        '
        'gX
        '
        Me.gX.DataPropertyName = "gX"
        Me.gX.HeaderText = "Across"
        Me.gX.Name = "gX"
        '
        'gY
        '
        Me.gY.DataPropertyName = "gY"
        Me.gY.HeaderText = "Down"
        Me.gY.Name = "gY"
        '
        'gType
        '
        Me.gType.DataPropertyName = "gType"
        Me.gType.HeaderText = "gType"
        Me.gType.Name = "gType"
        Me.gType.Visible = False
        '
        'gTitle
        '
        Me.gTitle.DataPropertyName = "gTitle"
        Me.gTitle.HeaderText = "Title"
        Me.gTitle.Name = "gTitle"
        Me.gTitle.Visible = False
        '
        'gPreamble
        '
        Me.gPreamble.DataPropertyName = "gPreamble"
        Me.gPreamble.HeaderText = "gPreamble"
        Me.gPreamble.Name = "gPreamble"
        Me.gPreamble.Visible = False
        '
        'gName
        '
        Me.gName.DataPropertyName = "gName"
        Me.gName.HeaderText = "Name"
        Me.gName.Name = "gName"
        '
        'MyType
        '
        Me.MyType.HeaderText = "Type"
        Me.MyType.Name = "MyType"
        '
        'gClues
        '
        Me.gClues.DataPropertyName = "gClues"
        Me.gClues.HeaderText = "gClues"
        Me.gClues.Name = "gClues"
        Me.gClues.Visible = False
        '
        'gSymmetry
        '
        Me.gSymmetry.DataPropertyName = "gSymmetry"
        Me.gSymmetry.HeaderText = "gSymmetry"
        Me.gSymmetry.Name = "gSymmetry"
        Me.gSymmetry.Visible = False
        '
        'gScore
        '
        Me.gScore.DataPropertyName = "gScore"
        Me.gScore.HeaderText = "gScore"
        Me.gScore.Name = "gScore"
        Me.gScore.Visible = False
        '
        'gAlpha
        '
        Me.gAlpha.DataPropertyName = "gAlpha"
        Me.gAlpha.HeaderText = "gAlpha"
        Me.gAlpha.Name = "gAlpha"
        Me.gAlpha.Visible = False
        '
        'GridTableAdapter
        '
        Me.GridTableAdapter.ClearBeforeFill = True
        '
        'tb2
        '
        Me.tb2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tb2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdExit})
        Me.tb2.Location = New System.Drawing.Point(0, 485)
        Me.tb2.Name = "tb2"
        Me.tb2.Size = New System.Drawing.Size(610, 25)
        Me.tb2.TabIndex = 2
        Me.tb2.Text = "ToolStrip1"
        '
        'cmdExit
        '
        Me.cmdExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdExit.Image = Global.NorveFen.My.Resources.Resources.Check_Mark_01
        Me.cmdExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(23, 22)
        Me.cmdExit.Text = "Exit Screen"
        '
        'cbSkeleton
        '
        Me.cbSkeleton.AutoSize = True
        Me.cbSkeleton.BackColor = System.Drawing.Color.Transparent
        Me.cbSkeleton.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSkeleton.Location = New System.Drawing.Point(12, 333)
        Me.cbSkeleton.Name = "cbSkeleton"
        Me.cbSkeleton.Size = New System.Drawing.Size(90, 20)
        Me.cbSkeleton.TabIndex = 3
        Me.cbSkeleton.Text = "Skeleton"
        Me.cbSkeleton.UseVisualStyleBackColor = False
        Me.cbSkeleton.Visible = False
        '
        'gbOptions
        '
        Me.gbOptions.BackColor = System.Drawing.Color.Transparent
        Me.gbOptions.Controls.Add(Me.GroupBox2)
        Me.gbOptions.Controls.Add(Me.GroupBox1)
        Me.gbOptions.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbOptions.Location = New System.Drawing.Point(180, 289)
        Me.gbOptions.Name = "gbOptions"
        Me.gbOptions.Size = New System.Drawing.Size(394, 177)
        Me.gbOptions.TabIndex = 4
        Me.gbOptions.TabStop = False
        Me.gbOptions.Text = "Options"
        Me.gbOptions.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.optBlock8)
        Me.GroupBox2.Controls.Add(Me.optBlock4)
        Me.GroupBox2.Controls.Add(Me.optBlock0)
        Me.GroupBox2.Location = New System.Drawing.Point(216, 22)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(150, 132)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Blocks"
        '
        'optBlock8
        '
        Me.optBlock8.AutoSize = True
        Me.optBlock8.Location = New System.Drawing.Point(6, 94)
        Me.optBlock8.Name = "optBlock8"
        Me.optBlock8.Size = New System.Drawing.Size(63, 20)
        Me.optBlock8.TabIndex = 2
        Me.optBlock8.Text = "Eight"
        Me.optBlock8.UseVisualStyleBackColor = True
        '
        'optBlock4
        '
        Me.optBlock4.AutoSize = True
        Me.optBlock4.Checked = True
        Me.optBlock4.Location = New System.Drawing.Point(6, 58)
        Me.optBlock4.Name = "optBlock4"
        Me.optBlock4.Size = New System.Drawing.Size(59, 20)
        Me.optBlock4.TabIndex = 1
        Me.optBlock4.TabStop = True
        Me.optBlock4.Text = "Four"
        Me.optBlock4.UseVisualStyleBackColor = True
        '
        'optBlock0
        '
        Me.optBlock0.AutoSize = True
        Me.optBlock0.Location = New System.Drawing.Point(6, 22)
        Me.optBlock0.Name = "optBlock0"
        Me.optBlock0.Size = New System.Drawing.Size(59, 20)
        Me.optBlock0.TabIndex = 0
        Me.optBlock0.Text = "Zero"
        Me.optBlock0.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optNum8)
        Me.GroupBox1.Controls.Add(Me.optNum4)
        Me.GroupBox1.Controls.Add(Me.optNum0)
        Me.GroupBox1.Location = New System.Drawing.Point(18, 22)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(150, 132)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Numbers"
        '
        'optNum8
        '
        Me.optNum8.AutoSize = True
        Me.optNum8.Location = New System.Drawing.Point(6, 94)
        Me.optNum8.Name = "optNum8"
        Me.optNum8.Size = New System.Drawing.Size(63, 20)
        Me.optNum8.TabIndex = 2
        Me.optNum8.Text = "Eight"
        Me.optNum8.UseVisualStyleBackColor = True
        '
        'optNum4
        '
        Me.optNum4.AutoSize = True
        Me.optNum4.Checked = True
        Me.optNum4.Location = New System.Drawing.Point(6, 58)
        Me.optNum4.Name = "optNum4"
        Me.optNum4.Size = New System.Drawing.Size(59, 20)
        Me.optNum4.TabIndex = 1
        Me.optNum4.TabStop = True
        Me.optNum4.Text = "Four"
        Me.optNum4.UseVisualStyleBackColor = True
        '
        'optNum0
        '
        Me.optNum0.AutoSize = True
        Me.optNum0.Location = New System.Drawing.Point(6, 22)
        Me.optNum0.Name = "optNum0"
        Me.optNum0.Size = New System.Drawing.Size(59, 20)
        Me.optNum0.TabIndex = 0
        Me.optNum0.Text = "Zero"
        Me.optNum0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optNum0.UseVisualStyleBackColor = True
        '
        'cbNumbers
        '
        Me.cbNumbers.AutoSize = True
        Me.cbNumbers.BackColor = System.Drawing.Color.Transparent
        Me.cbNumbers.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbNumbers.Location = New System.Drawing.Point(12, 307)
        Me.cbNumbers.Name = "cbNumbers"
        Me.cbNumbers.Size = New System.Drawing.Size(135, 20)
        Me.cbNumbers.TabIndex = 5
        Me.cbNumbers.Text = "Number Puzzle"
        Me.cbNumbers.UseVisualStyleBackColor = False
        Me.cbNumbers.Visible = False
        '
        'frmLoad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.NorveFen.My.Resources.Resources.ss049
        Me.ClientSize = New System.Drawing.Size(610, 510)
        Me.Controls.Add(Me.cbNumbers)
        Me.Controls.Add(Me.gbOptions)
        Me.Controls.Add(Me.cbSkeleton)
        Me.Controls.Add(Me.tb2)
        Me.Controls.Add(Me.GridDataGridView)
        Me.Controls.Add(Me.GridBindingNavigator)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmLoad"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Crossword - Load grid for setting"
        CType(Me.GridBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridBindingNavigator.ResumeLayout(False)
        Me.GridBindingNavigator.PerformLayout()
        CType(Me.GridBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsMELVOFEN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tb2.ResumeLayout(False)
        Me.tb2.PerformLayout()
        Me.gbOptions.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DsMELVOFEN As NorveFen.dsMELVOFEN
    Friend WithEvents GridBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents GridTableAdapter As NorveFen.dsMELVOFENTableAdapters.GridTableAdapter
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
    Friend WithEvents tb2 As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents gXword As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gIsFull As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents gX As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gTitle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gPreamble As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MyType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gClues As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents gSymmetry As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents gScore As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents gAlpha As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents txtName As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents cmdSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents cbSkeleton As System.Windows.Forms.CheckBox
    Friend WithEvents gbOptions As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents optBlock8 As System.Windows.Forms.RadioButton
    Friend WithEvents optBlock4 As System.Windows.Forms.RadioButton
    Friend WithEvents optBlock0 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents optNum8 As System.Windows.Forms.RadioButton
    Friend WithEvents optNum4 As System.Windows.Forms.RadioButton
    Friend WithEvents optNum0 As System.Windows.Forms.RadioButton
    Friend WithEvents cbNumbers As System.Windows.Forms.CheckBox
End Class
