' Shows the saved grids from the Grid table with a readable type label and a Print flag, and on
' Print passes the gxword of each flagged row to frmMain.BatchP and closes.
Imports WindowsControlLibrary1.XGrid

Public Class frmBatchPrint

    Private Sub GridBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridBindingNavigatorSaveItem.Click
        ' Validating and ending the edit commit any pending cell change before Update writes to
        ' the table.
        Me.Validate()
        Me.GridBindingSource.EndEdit()
        Me.GridTableAdapter1.Update(Me.DsMELVOFEN1.Grid)

    End Sub

    Private Sub frmBatchPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.GridTableAdapter1.Fill(Me.DsMELVOFEN1.Grid)
        Dim r As DataGridViewRow
        For Each r In GridDataGridView.Rows
            ' A gType matching none of the three styles leaves Type unchanged; every row starts
            ' unflagged.
            If r.Cells("gType").Value = GridStyle.Blocks Then
                r.Cells("Type").Value = "Blocks"
            ElseIf r.Cells("gType").Value = GridStyle.Bars Then
                r.Cells("Type").Value = "Bars"
            ElseIf r.Cells("gType").Value = GridStyle.BlocksAlpha Then
                r.Cells("Type").Value = "Blocks Alpha"
            End If
            r.Cells("Print").Value = "N"
        Next
    End Sub
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        frmMain.BatchP.Clear()
        Dim x As Integer
        For x = GridDataGridView.Rows.Count - 1 To 0 Step -1
            ' Only Y or y selects a row; anything else, including the default N, is skipped.
            If GridDataGridView.Rows(x).Cells("Print").Value = "Y" Or GridDataGridView.Rows(x).Cells("Print").Value = "y" Then
                frmMain.BatchP.Push(GridDataGridView.Rows(x).Cells("gxword").Value)
            End If
        Next
        ' Disposing closes the form once BatchP holds the selection.
        Me.Dispose()
    End Sub
End Class
