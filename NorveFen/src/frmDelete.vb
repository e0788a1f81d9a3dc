' Lets the user mark saved grids for deletion and removes them. On load it fills the grid table,
' gives each row a readable type label and sets its Delete flag to "N". After a Yes/No
' confirmation, the delete button deletes each row flagged Y by its gXword key, saves the table
' and closes the form through the exit button.
Imports System.Data.SqlClient
Imports WindowsControlLibrary1.XGrid
Public Class frmDelete

    Private Sub frmDelete_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.GridTableAdapter1.Fill(Me.DsMELVOFEN1.Grid)
        For iRow As Integer = 0 To grdDelete.Rows.Count - 1
            With grdDelete.Rows(iRow)
                ' Any gtype other than Blocks or Bars is labelled Alpha.
                If .Cells("gtype").Value = GridStyle.Blocks Then
                    .Cells("Type").Value = "Blocks"
                ElseIf .Cells("gtype").Value = GridStyle.Bars Then
                    .Cells("Type").Value = "Bars"
                Else
                    .Cells("Type").Value = "Alpha"
                End If
                ' Starting at N means no row is deleted unless the user edits this cell.
                .Cells("Delete").Value = "N"
            End With
        Next
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim bHasChanged As Boolean = False
        Dim iResp As DialogResult = MessageBox.Show("This will delete all grids marked as Y - Are you sure", "Crossword", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.DefaultDesktopOnly, False)
        If iResp = Windows.Forms.DialogResult.Yes Then
            For iRow As Integer = 0 To grdDelete.Rows.Count - 1
                With grdDelete.Rows(iRow)
                    ' Only Y or y counts, so any other text leaves the row untouched.
                    If .Cells("Delete").Value = "Y" Or .Cells("Delete").Value = "y" Then
                        Me.GridTableAdapter1.DeleteGrid(CInt(.Cells("gXword").Value))
                        bHasChanged = True
                    End If
                End With
            Next
        End If
        ' Update runs only when at least one delete was issued, but the form closes either way,
        ' including after No.
        If bHasChanged Then
            GridBindingSource.EndEdit()
            GridTableAdapter1.Update(DsMELVOFEN1.Grid)
        End If
        cmdExit.PerformClick()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Dispose()
    End Sub


End Class
