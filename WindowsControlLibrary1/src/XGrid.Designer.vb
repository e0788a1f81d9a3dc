<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XGrid
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.lbSmall = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.pbCross = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lbSmall
        '
        Me.lbSmall.AutoSize = True
        Me.lbSmall.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSmall.Location = New System.Drawing.Point(0, 0)
        Me.lbSmall.Name = "lbSmall"
        Me.lbSmall.Size = New System.Drawing.Size(70, 14)
        Me.lbSmall.TabIndex = 1
        Me.lbSmall.Text = "123456789"
        Me.lbSmall.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 250
        '
        'pbCross
        '
        Me.pbCross.AutoSize = True
        Me.pbCross.BackColor = System.Drawing.Color.Transparent
        Me.pbCross.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pbCross.Image = My.Resources.Resources.Cross
        Me.pbCross.Location = New System.Drawing.Point(51, 51)
        Me.pbCross.Name = "pbCross"
        Me.pbCross.Size = New System.Drawing.Size(21, 20)
        Me.pbCross.TabIndex = 2
        Me.pbCross.Text = "   "
        Me.pbCross.Visible = False
        '
        'XGrid
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.pbCross)
        Me.Controls.Add(Me.lbSmall)
        Me.Name = "XGrid"
        Me.Size = New System.Drawing.Size(387, 342)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbSmall As System.Windows.Forms.Label
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents pbCross As System.Windows.Forms.Label

End Class
