''' <summary>
''' Collects the layout for a new crossword grid and writes it straight into frmMain.curGrid as the
''' user changes each option. Load resets the shared grid to defaults (15 by 15 blocks, symmetric,
''' titled "New Grid"). The style option handlers then pick a style and reset both scroll bars, the
''' scroll bars set the square counts, and Button1 re-reads every control. Closing the form by any
''' route resizes sqGrid from whatever counts curGrid holds at that moment, so the settings must be
''' in place before Close.
''' </summary>
Public Class frmGridType

    Private Sub frmGridType_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' ReDim takes upper bounds, so 15 down by 15 across gives a zero-based array of 16 by 16
        ' elements. Without Preserve, any earlier contents of sqGrid are discarded.
        With frmMain.curGrid
            ' OK, ready to rock and roll ( hopefully!!!)
            ReDim .sqGrid(.sqDown, .sqAcross)
        End With

    End Sub

    Private Sub frmGridType_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '
        ' OK, lets start a new grid
        '
        With frmMain.curGrid
            ' Defaults are written to curGrid directly because setting an option that is already
            ' checked raises no CheckedChanged, so the handlers below cannot be relied on to fill
            ' them.
            .GridNum = 0
            .gStyle = WindowsControlLibrary1.XGrid.GridStyle.Blocks
            .sqAcross = 15
            .sqDown = 15
            .Symmetry = True
            .Title = "New Grid"
            .Name = .Title
        End With
        NeedsUpdate = True

        ' Setting Value in code does not raise Scroll, so the labels are filled here by hand.
        sbAcross.Value = 15
        sbDown.Value = 15
        lbSqAcross.Text = sbAcross.Value.ToString
        lbSqDown.Text = sbDown.Value.ToString

        optBlocks.Checked = True            ' Blocks style
        optSymmOn.Checked = True
        optClueNormal.Checked = True
    End Sub

    ''' <summary>
    ''' Blocks styles reset to 15 squares each way while Bars resets to 12, overwriting any size the
    ''' user had scrolled to. Checking one style option unchecks the other, so this handler and
    ''' optBars_CheckedChanged both run and reach the same result.
    ''' </summary>
    Private Sub optBlocks_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optBlocks.CheckedChanged
        If optBlocks.Checked = True Then
            If optClueNormal.Checked = True Then
                frmMain.curGrid.gStyle = WindowsControlLibrary1.XGrid.GridStyle.Blocks       ' Select the blocks style
                sbAcross.Value = 15
                sbDown.Value = 15
            Else
                frmMain.curGrid.gStyle = WindowsControlLibrary1.XGrid.GridStyle.BlocksAlpha ' Select the Alphanumeric blocks style
                sbAcross.Value = 15
                sbDown.Value = 15
            End If
        Else
            frmMain.curGrid.gStyle = WindowsControlLibrary1.XGrid.GridStyle.Bars ' Select the bars style
            sbAcross.Value = 12
            sbDown.Value = 12
        End If
        ' A Value set in code raises no Scroll event, so the new counts are copied into curGrid
        ' here.
        frmMain.curGrid.sqAcross = sbAcross.Value
        frmMain.curGrid.sqDown = sbDown.Value
        lbSqAcross.Text = sbAcross.Value.ToString
        lbSqDown.Text = sbDown.Value.ToString
    End Sub



    ''' <summary>
    ''' Decides from optBlocks rather than optBars, so whichever of the two events fires, the chosen
    ''' style and sizes are identical.
    ''' </summary>
    Private Sub optBars_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optBars.CheckedChanged
        If optBlocks.Checked = True Then
            If optClueNormal.Checked = True Then
                frmMain.curGrid.gStyle = WindowsControlLibrary1.XGrid.GridStyle.Blocks       ' Select the blocks style
                sbAcross.Value = 15
                sbDown.Value = 15
            Else
                frmMain.curGrid.gStyle = WindowsControlLibrary1.XGrid.GridStyle.BlocksAlpha ' Select the Alphanumeric blocks style
                sbAcross.Value = 15
                sbDown.Value = 15
            End If
        Else
            frmMain.curGrid.gStyle = WindowsControlLibrary1.XGrid.GridStyle.Bars ' Select the bars style
            sbAcross.Value = 12
            sbDown.Value = 12
        End If
        frmMain.curGrid.sqAcross = sbAcross.Value
        frmMain.curGrid.sqDown = sbDown.Value
        lbSqAcross.Text = sbAcross.Value.ToString
        lbSqDown.Text = sbDown.Value.ToString
    End Sub


    Private Sub optSymmOn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSymmOn.CheckedChanged
        frmMain.curGrid.Symmetry = optSymmOn.Checked
    End Sub

    Private Sub optSymmOff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSymmOff.CheckedChanged
        ' Both symmetry handlers read optSymmOn, so whichever event fires, the stored value
        ' matches the checked option.
        frmMain.curGrid.Symmetry = optSymmOn.Checked

    End Sub

    Private Sub optClueNormal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optClueNormal.CheckedChanged
        ' Alphabetic clues with Bars are refused and optClueNormal is rechecked. That assignment
        ' raises this handler again, where the test now fails and nothing more happens. gStyle is
        ' not changed here.
        If optClueNormal.Checked = False AndAlso optBlocks.Checked = False Then
            MessageBox.Show("Alphabetic Jigsaws are not supported with Bars type Crosswords", "Crossword", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly, False)
            optClueNormal.Checked = True
            Exit Sub
        End If
    End Sub

    Private Sub optClueAlpha_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optClueAlpha.CheckedChanged
        If optClueNormal.Checked = False AndAlso optBlocks.Checked = False Then
            MessageBox.Show("Alphabetic Jigsaws are not supported with Bars type Crosswords", "Crossword", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly, False)
            optClueNormal.Checked = True
            Exit Sub
        End If
    End Sub

    Private Sub sbAcross_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles sbAcross.Scroll
        ' Value takes the new position only after Scroll, so NewValue is read.
        frmMain.curGrid.sqAcross = e.NewValue
        lbSqAcross.Text = e.NewValue.ToString
    End Sub

    Private Sub sbDown_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles sbDown.Scroll
        ' Same as sbAcross_Scroll: NewValue is read because Value is not yet updated.
        frmMain.curGrid.sqDown = e.NewValue
        lbSqDown.Text = e.NewValue
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        With frmMain.curGrid
            ' Recomputes the style from the final state of the options, so the result does not
            ' depend on which events fired before. For example, Blocks with alphabetic clues gives
            ' BlocksAlpha. Close then triggers the ReDim in FormClosing.
            If Not optBlocks.Checked Then
                .gStyle = WindowsControlLibrary1.XGrid.GridStyle.Bars        ' Select the bars style
            ElseIf optClueNormal.Checked Then
                .gStyle = WindowsControlLibrary1.XGrid.GridStyle.Blocks      ' Select the blocks style
            Else
                .gStyle = WindowsControlLibrary1.XGrid.GridStyle.BlocksAlpha
            End If
            .sqAcross = sbAcross.Value
            .sqDown = sbDown.Value
            .Symmetry = optSymmOn.Checked
        End With
        Me.Close()
    End Sub


End Class
