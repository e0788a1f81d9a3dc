''' <summary>
''' Options form where the user picks five grid colours and a font, then saves them to the Control
''' table and applies them to frmMain.curGrid. Each colour button shows the shared colour dialog cd
''' and keeps the choice in a picture box's BackColor; the font is previewed on Label1, and fd holds
''' it. Load must run first, because it fills the picture boxes and seeds fd from the current grid.
''' Exit stores colours as ARGB integers plus a font string and copies them onto the grid, while
''' Cancel closes without writing anything.
''' </summary>
Public Class frmOptions
    Private Sub cmdBackGround_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBackGround.Click

        ' The picture box is the only place the choice is kept until Exit reads it; cancelling the
        ' dialog leaves the previous colour.
        If cd.ShowDialog() = DialogResult.OK Then
            pbBackground.BackColor = cd.Color
        End If
    End Sub

    Private Sub cmdBlock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBlock.Click

        If cd.ShowDialog() = DialogResult.OK Then
            pbBlock.BackColor = cd.Color
        End If
    End Sub


    Private Sub cmdLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLine.Click

        If cd.ShowDialog() = DialogResult.OK Then
            pbLine.BackColor = cd.Color
        End If
    End Sub


    Private Sub cmdText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdText.Click

        If cd.ShowDialog() = DialogResult.OK Then
            pbText.BackColor = cd.Color
        End If
    End Sub

    Private Sub cmdHighLight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHighLight.Click

        If cd.ShowDialog() = DialogResult.OK Then
            pbHighLight.BackColor = cd.Color
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Dim br As New SolidBrush(Color.Black)
        Dim pn As Pen = New Pen(Color.Black)
        Dim rsControl As DAO.Recordset
        Dim sList As String = "SELECT * from Control"
        rsControl = cDB.OpenRecordset(sList)
        With rsControl
            .Edit()
            .Fields("LineColour").Value = pbLine.BackColor.ToArgb
            .Fields("BlockColour").Value = pbBlock.BackColor.ToArgb
            .Fields("TextColour").Value = pbText.BackColor.ToArgb
            .Fields("HighLightColour").Value = pbHighLight.BackColor.ToArgb
            .Fields("SqColour").Value = pbBackground.BackColor.ToArgb
            ' Str pads a positive number with a leading space, so Arial 12 Bold becomes "Arial,
            ' 12,style=Bold"; any style other than Regular is written as Bold.
            sList = fd.Font.Name & "," & Str(fd.Font.Size) & ",style="
            If fd.Font.Style = FontStyle.Regular Then
                sList = sList & "Regular"
            Else
                sList = sList & "Bold"
            End If
            .Fields("FontString").Value = sList

            ' The stored ARGB values are read back and applied, so the grid receives the same
            ' colours that were saved.
            pn.Color = Color.FromArgb(.Fields("Linecolour").Value)
            frmMain.curGrid.LineColour = pn

            ' br is only a scratch holder: each colour is copied into curGrid's own brushes, so br
            ' can be disposed at the end, whereas pn is handed to the grid itself.
            br.Color = Color.FromArgb(.Fields("sqColour").Value)
            frmMain.curGrid.BackGroundColour.Color = br.Color
            frmMain.curGrid.BackColor = br.Color

            br.Color = Color.FromArgb(.Fields("Blockcolour").Value)
            frmMain.curGrid.FillColour.Color = br.Color

            br.Color = Color.FromArgb(.Fields("Highlightcolour").Value)
            frmMain.curGrid.HiLightColour.Color = br.Color

            br.Color = Color.FromArgb(.Fields("TextColour").Value)
            frmMain.curGrid.TextColour.Color = br.Color

            ' Label1 holds the font accepted by cmdFont, so it matches the font string saved
            ' above.
            frmMain.curGrid.Font = Label1.Font

            .Update()
            .Close()

        End With

        br.Dispose()
        Me.Close()
    End Sub

    Private Sub frmOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ControlTableAdapter1.Fill(DsMELVOFEN.Control)



        ' Every row overwrites the picture boxes, so with several rows the last one wins.
        For Each aRow As DataRow In DsMELVOFEN.Control
            pbBackground.BackColor = Color.FromArgb(aRow.Item("sqcolour"))
            pbBlock.BackColor = Color.FromArgb(aRow.Item("blockcolour"))
            pbText.BackColor = Color.FromArgb(aRow.Item("TextColour"))
            pbHighLight.BackColor = Color.FromArgb(aRow.Item("HighlightColour"))
            pbLine.BackColor = Color.FromArgb(aRow.Item("Linecolour"))
        Next aRow
        Label1.Font = frmMain.curGrid.Font
        ' Seeding fd means Exit saves the current grid font if no new font is chosen.
        fd.Font = Label1.Font

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()

    End Sub

    Private Sub cmdFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFont.Click

        fd.Font = Label1.Font
        fd.ShowDialog()
        ' Regular is 0 and Bold is 1, so Italic (2) or Bold plus Italic (3) are refused; if the
        ' dialog is cancelled, fd still holds Label1's font from the line above.
        If fd.Font.Style > 1 Then
            MessageBox.Show("Only Regular and Bold styles are allowed", "Crossword", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly, False)
            ' The refused font is not kept for Exit to store.
            fd.Font = Label1.Font
        Else
            Label1.Font = fd.Font
        End If
    End Sub
End Class
