' Saves the grid held in frmMain.curGrid as a row of the Grid table, its squares as rows of
' Letters and, for an added record, copies of its clues. Load writes the grid's settings into the
' existing row, or into a new row numbered NextGrid if there is none. Load then saves and reloads
' the table. cmdAddNew adds a second row under NextGrid and sets the shared NewRec flag, which
' steers both WriteLetters and the clue copy in cmdSave. cmdSave needs a name on every row, then
' writes the rows, the letters and any clues, calls frmMain.UpdateNext and closes.
Imports WindowsControlLibrary1.XGrid

Public Class frmSave
    ''' <summary>
    ''' Load assigns frmMain.curGrid to this field before either button can be clicked, so the With
    ''' blocks read the grid being edited.
    ''' </summary>
    Dim MyGrid As New WindowsControlLibrary1.XGrid
    Private Sub GridBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridBindingNavigatorSaveItem.Click

    End Sub

    Private Sub frmSave_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim NewGrid As DataRow
        Dim IsNewRow As Boolean = False
        Dim i As Integer

        ' NewRec stays False until cmdAddNew runs, so WriteLetters files letters under GridNum
        ' rather than NextGrid.
        NewRec = False
        MyGrid = frmMain.curGrid
        GridTableAdapter1.FillByCurrent(DsMELVOFEN.Grid, frmMain.curGrid.GridNum)
        For i = 0 To Me.GridDataGridView.Rows.Count - 1
            ' The gtype number is turned into a display label in the myType column; a style not
            ' listed leaves the cell as it was.
            Select Case Me.GridDataGridView.Rows(i).Cells("gtype").Value
                Case GridStyle.Blocks : Me.GridDataGridView.Rows(i).Cells("myType").Value = "Blocks"
                Case GridStyle.Bars : Me.GridDataGridView.Rows(i).Cells("myType").Value = "Bars"
                Case GridStyle.BlocksAlpha : Me.GridDataGridView.Rows(i).Cells("myType").Value = "Bl. Alpha"
                Case GridStyle.Skeleton : Me.GridDataGridView.Rows(i).Cells("myType").Value = "Bl. Skeleton"
                Case GridStyle.NumberPuzzle : Me.GridDataGridView.Rows(i).Cells("myType").Value = "Bl. Num.Puzzle"

            End Select
        Next i
        ' With no stored row, a new row numbered NextGrid is built but added only after its fields
        ' are filled. Otherwise the first row is overwritten, so opening the form already saves
        ' the current settings.
        If Me.GridDataGridView.Rows.Count = 0 Then
            NewGrid = DsMELVOFEN.Grid.NewGridRow
            NewGrid("gxword") = NextGrid
            IsNewRow = True
        Else
            NewGrid = DsMELVOFEN.Grid.Rows(0)
        End If
        With MyGrid
            NewGrid("gX") = .sqAcross
            NewGrid("gY") = .sqDown
            NewGrid("gType") = .gStyle
            NewGrid("gTitle") = .Title
            NewGrid("gPreamble") = .Preamble
            NewGrid("gClues") = .Clues
            NewGrid("gSymmetry") = .Symmetry
            NewGrid("gScore") = .Score
            ' gAlpha is written False whatever the grid's style.
            NewGrid("gAlpha") = False
            NewGrid("gIsFull") = .GridIsFull
            NewGrid("gScore") = .Score
        End With
        If IsNewRow Then
            DsMELVOFEN.Grid.Rows.Add(NewGrid)
        End If
        ' EndEdit commits any pending edit before Update writes the table. FillByTop then reloads
        ' it, and the labels set above are filled in again below.
        Me.GridBindingSource.EndEdit()
        Me.GridTableAdapter1.Update(DsMELVOFEN.Grid)
        Me.GridTableAdapter1.FillByTop(DsMELVOFEN.Grid)
        ' After the reload only row 0 is labelled, and the label comes from the current grid's
        ' style, not from that row's gtype.
        Select Case frmMain.curGrid.gStyle
            Case GridStyle.Bars : Me.GridDataGridView.Rows(0).Cells("mytype").Value = "Bars"
            Case GridStyle.Blocks : Me.GridDataGridView.Rows(0).Cells("mytype").Value = "Blocks"
            Case GridStyle.BlocksAlpha : Me.GridDataGridView.Rows(0).Cells("mytype").Value = "Bl. Alpha"
            Case GridStyle.Skeleton : Me.GridDataGridView.Rows(0).Cells("mytype").Value = "Bl. Skeleton"
            Case GridStyle.NumberPuzzle : Me.GridDataGridView.Rows(0).Cells("mytype").Value = "Bl. Num.Puzzle"

        End Select
    End Sub

    Private Sub BindingNavigatorAddNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click

    End Sub

    ''' <summary>
    ''' Builds the same fields as Load into a fresh row numbered NextGrid. The row is added only to
    ''' the in-memory table and is written when Save is clicked.
    ''' </summary>
    Private Sub cmdAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddNew.Click
        Dim NewGrid As DataRow
        NewGrid = DsMELVOFEN.Grid.NewGridRow
        With MyGrid
            NewGrid("gXword") = NextGrid
            NewGrid("gX") = .sqAcross
            NewGrid("gY") = .sqDown
            NewGrid("gType") = .gStyle
            NewGrid("gTitle") = .Title
            NewGrid("gPreamble") = .Preamble
            NewGrid("gClues") = .Clues
            NewGrid("gSymmetry") = .Symmetry
            NewGrid("gScore") = .Score
            NewGrid("gAlpha") = False
            NewGrid("gIsFull") = .GridIsFull
            NewGrid("gScore") = .Score
        End With
        DsMELVOFEN.Grid.Rows.Add(NewGrid)
        ' The label goes on row 1, so the added row is taken to sit second in the view, after the
        ' row from Load.
        Select Case frmMain.curGrid.gStyle
            Case GridStyle.Bars : Me.GridDataGridView.Rows(1).Cells("mytype").Value = "Bars"
            Case GridStyle.Blocks : Me.GridDataGridView.Rows(1).Cells("mytype").Value = "Blocks"
            Case GridStyle.BlocksAlpha : Me.GridDataGridView.Rows(1).Cells("mytype").Value = "Bl. Alpha"
            Case GridStyle.Skeleton : Me.GridDataGridView.Rows(1).Cells("mytype").Value = "Bl. Skeleton"
            Case GridStyle.NumberPuzzle : Me.GridDataGridView.Rows(1).Cells("myType").Value = "Bl. Num.Puzzle"

        End Select
        ' WriteLetters runs while NewRec is still False, so these letters go under GridNum.
        ' Setting NewRec afterwards makes the call in cmdSave write them again under NextGrid.
        WriteLetters()
        NewRec = True
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim n As Integer

        ' A row whose gName is DBNull stops the save with a message, and nothing is written.
        ' Otherwise each row's name is copied to curGrid in turn, so with two rows row 1's name is
        ' the one kept.
        For n = 0 To Me.GridDataGridView.Rows.Count - 1
            If IsDBNull(Me.GridDataGridView.Rows(n).Cells("gName").Value) Then
                MessageBox.Show("Please enter a name for your grid before saving", "Crossword", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly, False)
                Exit Sub
            End If
            frmMain.curGrid.gName = Me.GridDataGridView.Rows(n).Cells("gName").Value
            frmMain.curGrid.Name = frmMain.curGrid.gName
        Next n
        ' Validate and EndEdit push typed cell values into the table before Update sends them to
        ' the database.
        Me.Validate()
        Me.GridBindingSource.EndEdit()
        Me.GridTableAdapter1.Update(DsMELVOFEN.Grid)
        WriteLetters()
        ' Clues are copied only when the grid has clues and cmdAddNew ran since Load, since that
        ' is when NextGrid holds a new record.
        If (MyGrid.Clues And NewRec) Then
            CopyClues()
        End If
        frmMain.UpdateNext()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reads every Clues row of the current GridNum and appends a copy of each, with cXword set to
    ''' NextGrid. qdNext is opened only to append. When the current grid has no clues, nothing is
    ''' added, but both recordsets are still closed.
    ''' </summary>
    Public Sub CopyClues()

        Dim sSQL As String
        Dim qdCurrent As DAO.Recordset, qdNext As DAO.Recordset


        sSQL = "SELECT * from Clues where cXword=" & frmMain.curGrid.GridNum
        qdCurrent = cDB.OpenRecordset(sSQL)
        sSQL = "SELECT * from Clues where cXword=" & NextGrid
        qdNext = cDB.OpenRecordset(sSQL)
        If qdCurrent.RecordCount > 0 Then
            With qdCurrent
                .MoveFirst()
                Do Until .EOF = True
                    qdNext.AddNew()
                    qdNext.Fields("cXword").Value = NextGrid
                    qdNext.Fields("cAD").Value = qdCurrent.Fields("cAD").Value
                    qdNext.Fields("cNum").Value = qdCurrent.Fields("cNum").Value
                    qdNext.Fields("cClue").Value = qdCurrent.Fields("cClue").Value
                    qdNext.Fields("cStart").Value = qdCurrent.Fields("cStart").Value
                    qdNext.Fields("cLength").Value = qdCurrent.Fields("cLength").Value
                    qdNext.Update()
                    .MoveNext()

                Loop
            End With
        End If
        qdCurrent.Close()
        qdNext.Close()
    End Sub

    ''' <summary>
    ''' Writes every square of the grid to Letters, in place of the old rows, under the number of
    ''' the grid being saved: NextGrid for a grid never saved (GridNum 0), which then takes that
    ''' number, and for the row "Add New Record" added; else GridNum. An empty square's letter and
    ''' answer are stored as "", as the copies of frmLoad store them.
    ''' </summary>
    Public Sub WriteLetters()
        Dim qd As DAO.QueryDef
        Dim rsLetters As DAO.Recordset
        Dim y As Integer, x As Integer

        With frmMain.curGrid
            If .GridNum = 0 Then .GridNum = NextGrid
            ' The parameter query deletes the old Letters rows for the target number, so that
            ' rewriting a grid replaces its squares instead of duplicating them.
            qd = cDB.CreateQueryDef("", "PARAMETERS pXword Long; DELETE * FROM Letters WHERE lXword=pXword")
            qd.Parameters("pXword").Value = IIf(NewRec, NextGrid, .GridNum)
            qd.Execute()
            ' This recordset is used only for AddNew; its filter on lXword 0 merely keeps it from
            ' loading existing rows.
            rsLetters = cDB.OpenRecordset("SELECT * FROM Letters WHERE lXword=0")
            ' One row is added per square, row by row. For example, a 15 by 15 grid gives 225
            ' rows, with lY from 0 to 14 and lX from 0 to 14.
            For y = 0 To .sqDown - 1
                For x = 0 To .sqAcross - 1
                    rsLetters.AddNew()
                    ' The number comes from the query parameter, so the new rows carry exactly the
                    ' number whose rows were just deleted.
                    rsLetters.Fields("lXword").Value = qd.Parameters("pXword").Value
                    rsLetters.Fields("lY").Value = y
                    rsLetters.Fields("lX").Value = x
                    rsLetters.Fields("lLetter").Value = IIf(.sqGrid(y, x).Letter = Nothing, "", .sqGrid(y, x).Letter)
                    rsLetters.Fields("lNum").Value = .sqGrid(y, x).ClueNum
                    rsLetters.Fields("lBlock").Value = .sqGrid(y, x).EndOf
                    rsLetters.Fields("lSolved").Value = IIf(.sqGrid(y, x).Answer = Nothing, "", .sqGrid(y, x).Answer)
                    rsLetters.Fields("lBlockShown").Value = .sqGrid(y, x).BlockShown
                    rsLetters.Fields("lNumShown").Value = .sqGrid(y, x).NumShown
                    rsLetters.Update()
                Next
            Next
        End With
    End Sub
End Class
