<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.il1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.curGrid = New WindowsControlLibrary1.XGrid
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.Clues = New System.Windows.Forms.TabPage
        Me.lbClues = New System.Windows.Forms.ListBox
        Me.txtClue = New System.Windows.Forms.TextBox
        Me.Results = New System.Windows.Forms.TabPage
        Me.lbResults = New System.Windows.Forms.ListBox
        Me.TabControl1.SuspendLayout()
        Me.Clues.SuspendLayout()
        Me.Results.SuspendLayout()
        Me.SuspendLayout()
        '
        'il1
        '
        Me.il1.ImageStream = CType(resources.GetObject("il1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.il1.TransparentColor = System.Drawing.Color.Transparent
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageList = Me.il1
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1000, 25)
        Me.ToolStrip1.TabIndex = 0
        '
        'curGrid
        '
        Me.curGrid.Location = New System.Drawing.Point(8, 32)
        Me.curGrid.Name = "curGrid"
        Me.curGrid.Size = New System.Drawing.Size(481, 481)
        Me.curGrid.TabIndex = 1
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.Clues)
        Me.TabControl1.Controls.Add(Me.Results)
        Me.TabControl1.Location = New System.Drawing.Point(680, 32)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(312, 660)
        Me.TabControl1.TabIndex = 2
        '
        'Clues
        '
        Me.Clues.Controls.Add(Me.lbClues)
        Me.Clues.Controls.Add(Me.txtClue)
        Me.Clues.Name = "Clues"
        Me.Clues.Text = "Clues"
        '
        'lbClues
        '
        Me.lbClues.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbClues.Name = "lbClues"
        Me.lbClues.TabIndex = 0
        '
        'txtClue
        '
        Me.txtClue.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtClue.Name = "txtClue"
        Me.txtClue.TabIndex = 1
        '
        'Results
        '
        Me.Results.Controls.Add(Me.lbResults)
        Me.Results.Name = "Results"
        Me.Results.Text = "Results"
        '
        'lbResults
        '
        Me.lbResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbResults.Name = "lbResults"
        Me.lbResults.TabIndex = 0
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.curGrid)
        Me.Controls.Add(Me.ToolStrip1)
        Me.KeyPreview = True
        Me.Name = "frmMain"
        Me.Text = "Crossword"
        Me.Clues.ResumeLayout(False)
        Me.Results.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents il1 As System.Windows.Forms.ImageList
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents curGrid As WindowsControlLibrary1.XGrid
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Clues As System.Windows.Forms.TabPage
    Friend WithEvents lbClues As System.Windows.Forms.ListBox
    Friend WithEvents txtClue As System.Windows.Forms.TextBox
    Friend WithEvents Results As System.Windows.Forms.TabPage
    Friend WithEvents lbResults As System.Windows.Forms.ListBox

End Class
