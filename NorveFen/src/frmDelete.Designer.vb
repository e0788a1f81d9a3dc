<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDelete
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.grdDelete = New System.Windows.Forms.DataGridView()
        Me.gxWord = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Type = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Delete = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn3 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn4 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn5 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.GridBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsMELVOFEN1 = New NorveFen.dsMELVOFEN()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.cmdDelete = New System.Windows.Forms.ToolStripButton()
        Me.cmdExit = New System.Windows.Forms.ToolStripButton()
        Me.GridTableAdapter1 = New NorveFen.dsMELVOFENTableAdapters.GridTableAdapter()
        Me.DsMELVOFEN1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.grdDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsMELVOFEN1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.DsMELVOFEN1BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdDelete
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.grdDelete.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdDelete.AutoGenerateColumns = False
        Me.grdDelete.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.gxWord, Me.gX, Me.gY, Me.gType, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.gName, Me.Type, Me.Delete, Me.DataGridViewCheckBoxColumn1, Me.DataGridViewCheckBoxColumn2, Me.DataGridViewCheckBoxColumn3, Me.DataGridViewCheckBoxColumn4, Me.DataGridViewCheckBoxColumn5})
        Me.grdDelete.AllowUserToAddRows = False
        Me.grdDelete.DataSource = Me.GridBindingSource
        Me.grdDelete.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdDelete.Location = New System.Drawing.Point(0, 0)
        Me.grdDelete.Name = "grdDelete"
        Me.grdDelete.Size = New System.Drawing.Size(649, 369)
        Me.grdDelete.TabIndex = 0
        '
        'gxWord
        '
        Me.gxWord.DataPropertyName = "gXword"
        Me.gxWord.HeaderText = "XWord"
        Me.gxWord.Name = "gxWord"
        Me.gxWord.ReadOnly = True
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
        'Type
        '
        Me.Type.HeaderText = "Type"
        Me.Type.Name = "Type"
        '
        'Delete
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Delete.DefaultCellStyle = DataGridViewCellStyle2
        Me.Delete.HeaderText = "Delete"
        Me.Delete.Name = "Delete"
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
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdDelete, Me.cmdExit})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 330)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(649, 39)
        Me.ToolStrip1.Stretch = True
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'cmdDelete
        '
        Me.cmdDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdDelete.Image = My.Resources.Resources.delete
        Me.cmdDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(36, 36)
        Me.cmdDelete.Text = "Delet Grid(s)"
        Me.cmdDelete.ToolTipText = "Delete Grid(s)"
        '
        'cmdExit
        '
        Me.cmdExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdExit.Image = My.Resources.Resources.none
        Me.cmdExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(36, 36)
        Me.cmdExit.Text = "Exit"
        '
        'GridTableAdapter1
        '
        Me.GridTableAdapter1.ClearBeforeFill = True
        '
        'DsMELVOFEN1BindingSource
        '
        Me.DsMELVOFEN1BindingSource.DataSource = Me.DsMELVOFEN1
        Me.DsMELVOFEN1BindingSource.Position = 0
        '
        'frmDelete
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(649, 369)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.grdDelete)
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmDelete"
        Me.Text = "Delete Files"
        CType(Me.grdDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsMELVOFEN1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.DsMELVOFEN1BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DsMELVOFEN1 As NorveFen.dsMELVOFEN
    Friend WithEvents GridTableAdapter1 As NorveFen.dsMELVOFENTableAdapters.GridTableAdapter
    Friend WithEvents DsMELVOFEN1BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents GridBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents grdDelete As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents gxWord As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gX As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Type As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Delete As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn3 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn4 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn5 As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
