<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSave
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSave))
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
        Me.cmdAddNew = New System.Windows.Forms.ToolStripButton
        Me.cmdSave = New System.Windows.Forms.ToolStripButton
        Me.GridDataGridView = New System.Windows.Forms.DataGridView
        Me.GridTableAdapter1 = New NorveFen.dsMELVOFENTableAdapters.GridTableAdapter
        Me.LettersTableAdapter1 = New NorveFen.dsMELVOFENTableAdapters.LettersTableAdapter
        Me.LettersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CluesTableAdapter1 = New NorveFen.dsMELVOFENTableAdapters.CluesTableAdapter
        Me.CluesTableAdapter2 = New NorveFen.dsMELVOFENTableAdapters.CluesTableAdapter
        Me.gXword = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.mytype = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.gIsFull = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn2 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn3 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn4 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        CType(Me.GridBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridBindingNavigator.SuspendLayout()
        CType(Me.GridBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsMELVOFEN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LettersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridBindingNavigator
        '
        Me.GridBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.GridBindingNavigator.BindingSource = Me.GridBindingSource
        Me.GridBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.GridBindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.GridBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.GridBindingNavigatorSaveItem, Me.cmdAddNew, Me.cmdSave})
        Me.GridBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.GridBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.GridBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.GridBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.GridBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.GridBindingNavigator.Name = "GridBindingNavigator"
        Me.GridBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.GridBindingNavigator.Size = New System.Drawing.Size(753, 25)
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
        Me.BindingNavigatorAddNewItem.Visible = False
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
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(42, 22)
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
        Me.BindingNavigatorDeleteItem.Visible = False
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
        Me.GridBindingNavigatorSaveItem.Visible = False
        '
        'cmdAddNew
        '
        Me.cmdAddNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdAddNew.Image = CType(resources.GetObject("cmdAddNew.Image"), System.Drawing.Image)
        Me.cmdAddNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdAddNew.Name = "cmdAddNew"
        Me.cmdAddNew.Size = New System.Drawing.Size(23, 22)
        Me.cmdAddNew.Text = "Add New Record"
        '
        'cmdSave
        '
        Me.cmdSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdSave.Image = My.Resources.Resources.Save
        Me.cmdSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(23, 22)
        Me.cmdSave.Text = "Save Data"
        '
        'GridDataGridView
        '
        Me.GridDataGridView.AllowUserToAddRows = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.GridDataGridView.AutoGenerateColumns = False
        Me.GridDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.gXword, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.gType, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.gName, Me.mytype, Me.DataGridViewCheckBoxColumn1, Me.gIsFull, Me.DataGridViewCheckBoxColumn2, Me.DataGridViewCheckBoxColumn3, Me.DataGridViewCheckBoxColumn4})
        Me.GridDataGridView.DataSource = Me.GridBindingSource
        Me.GridDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridDataGridView.Location = New System.Drawing.Point(0, 25)
        Me.GridDataGridView.Name = "GridDataGridView"
        Me.GridDataGridView.Size = New System.Drawing.Size(753, 470)
        Me.GridDataGridView.TabIndex = 1
        '
        'GridTableAdapter1
        '
        Me.GridTableAdapter1.ClearBeforeFill = True
        '
        'LettersTableAdapter1
        '
        Me.LettersTableAdapter1.ClearBeforeFill = True
        '
        'LettersBindingSource
        '
        Me.LettersBindingSource.DataMember = "Letters"
        Me.LettersBindingSource.DataSource = Me.DsMELVOFEN
        '
        'CluesTableAdapter1
        '
        Me.CluesTableAdapter1.ClearBeforeFill = True
        '
        'CluesTableAdapter2
        '
        Me.CluesTableAdapter2.ClearBeforeFill = True
        '
        'gXword
        '
        Me.gXword.DataPropertyName = "gXword"
        Me.gXword.HeaderText = "Grid"
        Me.gXword.Name = "gXword"
        Me.gXword.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "gX"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Across"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "gY"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Down"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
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
        'gName
        '
        Me.gName.DataPropertyName = "gName"
        Me.gName.HeaderText = "Name"
        Me.gName.Name = "gName"
        '
        'mytype
        '
        Me.mytype.HeaderText = "Type"
        Me.mytype.Name = "mytype"
        Me.mytype.ReadOnly = True
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.DataPropertyName = "gClues"
        Me.DataGridViewCheckBoxColumn1.HeaderText = "gClues"
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.Visible = False
        '
        'gIsFull
        '
        Me.gIsFull.DataPropertyName = "gIsFull"
        Me.gIsFull.HeaderText = "gIsFull"
        Me.gIsFull.Name = "gIsFull"
        Me.gIsFull.Visible = False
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
        'frmSave
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(753, 495)
        Me.Controls.Add(Me.GridDataGridView)
        Me.Controls.Add(Me.GridBindingNavigator)
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmSave"
        Me.Text = "Crossword - Save File"
        CType(Me.GridBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridBindingNavigator.ResumeLayout(False)
        Me.GridBindingNavigator.PerformLayout()
        CType(Me.GridBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsMELVOFEN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LettersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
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
    Friend WithEvents LettersTableAdapter1 As NorveFen.dsMELVOFENTableAdapters.LettersTableAdapter
    Friend WithEvents LettersBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents cmdAddNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents CluesTableAdapter1 As NorveFen.dsMELVOFENTableAdapters.CluesTableAdapter
    Public WithEvents DsMELVOFEN As NorveFen.dsMELVOFEN
    Friend WithEvents CluesTableAdapter2 As NorveFen.dsMELVOFENTableAdapters.CluesTableAdapter
    Friend WithEvents gXword As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents mytype As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents gIsFull As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn3 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn4 As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
