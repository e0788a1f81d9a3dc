' Lists the stored crossword grids and loads the one the user picks into the shared grid object on
' frmMain. On load, the grid table is filled with every grid or with only the solving set,
' depending on frmMain.curGrid.Setting. A click on a row header copies that row's fields into
' curGrid. In solving mode it can also derive a new grid under the id NextGrid: a skeleton through
' CreateSkeleton, CopyClues and CopyLetters, or a number puzzle through CreateNumberPuzzle and
' CopyLettersNP. Each pick ends by marking curGrid as needing a save and disposing the form.
Option Strict Off
Option Explicit On

Imports WindowsControlLibrary1.XGrid
Public Class frmLoad
    ''' <summary>
    ''' The order matters: Validate commits any pending cell edit, EndEdit pushes it into the
    ''' dataset, and only then does Update write the Grid table's changes to the database.
    ''' </summary>
    Private Sub GridBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridBindingNavigatorSaveItem.Click
        Me.Validate()
        Me.GridBindingSource.EndEdit()
        Me.GridTableAdapter.Update(Me.DsMELVOFEN.Grid)

    End Sub

#Region " Windows Form Designer generated code "


    ''' <summary>
    ''' Closing the form by any route also disposes it, just as cmdExit does.
    ''' </summary>
    Private Sub frmLoad_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Dispose()
    End Sub


#End Region
    ''' <summary>
    ''' Setting mode fills the table with every grid through Fill and hides both derivation
    ''' checkboxes. Solving mode uses FillBySolving, shows them, and always starts with the skeleton
    ''' option cleared.
    ''' </summary>
    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim curTitle As String = "Crossword - Open Grid for "
        If frmMain.curGrid.Setting Then
            GridTableAdapter.Fill(Me.DsMELVOFEN.Grid)
            curTitle = curTitle & "Setting"
            cbSkeleton.Visible = False
            cbNumbers.Visible = False


        Else
            GridTableAdapter.FillBySolving(Me.DsMELVOFEN.Grid)
            curTitle = curTitle & "Solving"
            cbSkeleton.Visible = True
            cbSkeleton.Checked = False
            cbNumbers.Visible = True
        End If

        Me.Text = curTitle


        ' Turns each row's numeric gtype into a short label in the myType column; a type that
        ' matches none of the five cases leaves its label cell unchanged.
        Dim i As Integer
        For i = 0 To GridDataGridView.Rows.Count - 1
            Select Case GridDataGridView.Rows(i).Cells("gtype").Value
                Case GridStyle.Blocks
                    GridDataGridView.Rows(i).Cells("myType").Value = "Blocks"
                Case GridStyle.Bars
                    GridDataGridView.Rows(i).Cells("myType").Value = "Bars"
                Case GridStyle.BlocksAlpha
                    GridDataGridView.Rows(i).Cells("myType").Value = "Bl. Alpha"
                Case GridStyle.Skeleton
                    GridDataGridView.Rows(i).Cells("myType").Value = "Bl. Skeleton"
                Case GridStyle.NumberPuzzle
                    GridDataGridView.Rows(i).Cells("myType").Value = "Bl. Num.Puzz"

            End Select
        Next

    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click

        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Copies the chosen row into frmMain.curGrid and may derive a new grid from it. The copy
    ''' routines read curGrid.GridNum as their source id, so GridNum is switched to NextGrid only
    ''' after they finish.
    ''' </summary>
    Private Sub GridDataGridView_RowHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GridDataGridView.RowHeaderMouseClick
        Dim i As Integer
        i = e.RowIndex
        With frmMain.curGrid
            ' A null name leaves curGrid's previous gName and Name in place, while a null preamble
            ' is cleared to Nothing.
            If Not IsDBNull(GridDataGridView.Rows(i).Cells("gName").Value) Then
                .gName = GridDataGridView.Rows(i).Cells("gName").Value
                .Name = GridDataGridView.Rows(i).Cells("gName").Value
            End If
            .GridNum = GridDataGridView.Rows(i).Cells("gXword").Value

            ' The picked row's dimensions and settings are copied into curGrid first; the copy
            ' paths below build their new grid from them.
            .gStyle = GridDataGridView.Rows(i).Cells("gType").Value

            If Not IsDBNull(GridDataGridView.Rows(i).Cells("gPreamble").Value) Then
                .Preamble = GridDataGridView.Rows(i).Cells("gPreamble").Value
            Else
                .Preamble = Nothing
            End If
            .Score = GridDataGridView.Rows(i).Cells("gScore").Value
            .sqAcross = GridDataGridView.Rows(i).Cells("gX").Value
            .sqDown = GridDataGridView.Rows(i).Cells("gY").Value
            .Symmetry = GridDataGridView.Rows(i).Cells("gSymmetry").Value
            .Title = GridDataGridView.Rows(i).Cells("gTitle").Value
            .Clues = GridDataGridView.Rows(i).Cells("gClues").Value
            ' Square size depends on width: for example, a 15-wide grid gets 32 by 32 squares and
            ' a 21-wide grid gets 24 by 24. CreateSkeleton and CreateNumberPuzzle apply the same
            ' rule.
            If .sqAcross <= 20 Then
                .SqHeight = 32
                .SqWidth = 32
            Else
                .SqHeight = 24
                .SqWidth = 24
            End If
            .GridIsFull = GridDataGridView.Rows(i).Cells("gIsFull").Value

            ' The skeleton checkbox takes priority; the number-puzzle branch runs only when it is
            ' cleared. With neither box checked, the picked grid loads unchanged.
            If cbSkeleton.Checked Then
                ' If none of the three radio buttons in a group is checked, NumNumbers or
                ' NumBlocks keeps whatever value it already held.
                If optNum0.Checked Then
                    NumNumbers = 0
                ElseIf optNum4.Checked Then
                    NumNumbers = 4
                ElseIf optNum8.Checked Then
                    NumNumbers = 8
                End If

                If optBlock0.Checked Then
                    NumBlocks = 0
                ElseIf optBlock4.Checked Then
                    NumBlocks = 4
                ElseIf optBlock8.Checked Then
                    NumBlocks = 8
                End If
                ' First the new grid row is inserted, then the clues, then the letters, all keyed
                ' to NextGrid while curGrid.GridNum still names the source.
                Call CreateSkeleton(frmMain.curGrid.GridNum, NextGrid, NumNumbers, NumBlocks)
                Call CopyClues()
                Call CopyLetters()
                frmMain.curGrid.GridNum = NextGrid
                Call frmMain.UpdateNext()
            ElseIf cbNumbers.Checked Then
                Call CreateNumberPuzzle(frmMain.curGrid.GridNum, NextGrid)
                Call CopyLettersNP()
                frmMain.curGrid.GridNum = NextGrid
                Call frmMain.UpdateNext()
            End If
        End With

        ' Set on every pick, including a plain load with no derivation.
        frmMain.curGrid.NeedSave = True

        ' Goes through the exit button's handler, which disposes the form.
        cmdExit.PerformClick()

    End Sub

    ''' <summary>
    ''' Mono's DataGridView raises no RowHeaderMouseClick, so a click on a row header is passed on
    ''' from MouseClick; where the event was raised, the form is gone by then.
    ''' </summary>
    Private Sub GridDataGridView_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridDataGridView.MouseClick
        Dim hit As DataGridView.HitTestInfo = GridDataGridView.HitTest(e.X, e.Y)
        If Not IsDisposed AndAlso hit.Type = DataGridViewHitTestType.RowHeader Then
            ' A column index of -1 marks a header click; the row handler reads only RowIndex.
            GridDataGridView_RowHeaderMouseClick(sender, New DataGridViewCellMouseEventArgs(-1, hit.RowIndex, e.X, e.Y, e))
        End If
    End Sub

    ''' <summary>
    ''' Looks for a grid whose name exactly matches the text box and selects its row. An empty entry
    ''' or no match only shows a message.
    ''' </summary>
    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        If txtName.Text = "" Then
            MessageBox.Show("Please enter grid name", _
               "Crossword", MessageBoxButtons.OK, _
               MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, _
               MessageBoxOptions.DefaultDesktopOnly, False)
            Exit Sub
        End If

        Dim i As Integer
        For i = 0 To GridDataGridView.Rows.Count - 1
            ' Appending an empty string turns the cell value into text for the comparison.
            If GridDataGridView.Rows(i).Cells("gName").Value & "" = txtName.Text Then
                GridDataGridView.Rows(i).Selected = True

                Exit Sub
            Else
                ' For each row that does not match, the navigator advances one record, so the
                ' current record moves on as the scan proceeds.
                GridBindingNavigator.MoveNextItem.PerformClick()
            End If

        Next i
        MessageBox.Show(txtName.Text & " not found - sorry", _
           "Crossword", MessageBoxButtons.OK, _
           MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, _
           MessageBoxOptions.DefaultDesktopOnly, False)

    End Sub

    Private Sub GridDataGridView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridDataGridView.CellContentClick

    End Sub

    ''' <summary>
    ''' The skeleton options group is visible only while the box is checked.
    ''' </summary>
    Private Sub cbSkeleton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSkeleton.CheckedChanged
        gbOptions.Visible = cbSkeleton.Checked
        HTMLHelp.HelpStr = "H142"
    End Sub

    ''' <summary>
    ''' Duplicates every clue of the current grid under NextGrid, copying direction, number, text,
    ''' start and length unchanged.
    ''' </summary>
    Public Sub CopyClues()
        Dim SQL As String
        Dim rsClues As DAO.Recordset
        Dim rsNewClues As DAO.Recordset
        SQL = "SELECT * from Clues where cXword=" & frmMain.curGrid.GridNum

        rsClues = cDB.OpenRecordset(SQL)
        ' This second recordset only receives the new rows.
        SQL = "SELECT * from Clues where cXword=" & NextGrid
        rsNewClues = cDB.OpenRecordset(SQL)


        If rsClues.RecordCount > 0 Then
            With rsClues
                .MoveFirst()
                Do While Not .EOF
                    rsNewClues.AddNew()
                    rsNewClues.Fields("cXword").Value = NextGrid
                    rsNewClues.Fields("cAD").Value = .Fields("cAD").Value
                    rsNewClues.Fields("cNum").Value = .Fields("cNum").Value
                    rsNewClues.Fields("cClue").Value = .Fields("cClue").Value
                    rsNewClues.Fields("cStart").Value = .Fields("cStart").Value
                    rsNewClues.Fields("cLength").Value = .Fields("cLength").Value
                    rsNewClues.Update()
                    .MoveNext()
                Loop
            End With
        End If
        rsClues.Close()
        rsNewClues.Close()
    End Sub

    ''' <summary>
    ''' Copies every letter square of the current grid to NextGrid and clears its solving state:
    ''' lSolved becomes empty and both shown flags become False. It also loads each square into
    ''' curGrid.sqGrid, indexed by row lY and column lX.
    ''' </summary>
    Public Sub CopyLetters()
        Dim SQL As String
        Dim rsLetters As DAO.Recordset
        Dim rsNewLetters As DAO.Recordset
        SQL = "SELECT * from Letters where lXword=" & frmMain.curGrid.GridNum

        rsLetters = cDB.OpenRecordset(SQL)
        SQL = "SELECT * from Letters where lXword=" & NextGrid
        rsNewLetters = cDB.OpenRecordset(SQL)


        If rsLetters.RecordCount > 0 Then
            With rsLetters
                .MoveFirst()
                Do While Not .EOF
                    rsNewLetters.AddNew()
                    rsNewLetters.Fields("lXWord").Value = NextGrid
                    rsNewLetters.Fields("lY").Value = rsLetters.Fields("lY").Value
                    rsNewLetters.Fields("lX").Value = rsLetters.Fields("lX").Value
                    rsNewLetters.Fields("lLetter").Value = rsLetters.Fields("lLetter").Value
                    rsNewLetters.Fields("lNum").Value = rsLetters.Fields("lNum").Value
                    rsNewLetters.Fields("lBlock").Value = rsLetters.Fields("lBlock").Value
                    ' The copy starts unsolved, with no blocks or numbers revealed yet.
                    rsNewLetters.Fields("lSolved").Value = ""
                    rsNewLetters.Fields("lBlockShown").Value = False
                    rsNewLetters.Fields("lNumShown").Value = False

                    ' The in-memory grid takes the stored letter and block marker, and its answer
                    ' is blanked to match the reset record.
                    With frmMain.curGrid
                        .sqGrid(rsLetters.Fields("lY").Value, rsLetters.Fields("lX").Value).Answer = ""
                        .sqGrid(rsLetters.Fields("lY").Value, rsLetters.Fields("lX").Value).EndOf = rsLetters.Fields("lBlock").Value
                        .sqGrid(rsLetters.Fields("lY").Value, rsLetters.Fields("lX").Value).Letter = rsLetters.Fields("lLetter").Value
                    End With
                    rsNewLetters.Update()
                    .MoveNext()
                Loop
            End With
        End If
        rsLetters.Close()
        rsNewLetters.Close()
    End Sub

    ''' <summary>
    ''' Copies the letters like CopyLetters, but gives each square a number drawn from a random
    ''' ordering of A to Z. Every cell holding the same letter gets the same number, 1 to 26.
    ''' </summary>
    Public Sub CopyLettersNP()
        Dim i As Integer
        Dim j As Integer
        Dim rnd1 As Integer
        Dim cNum(26) As Boolean
        Dim cOrdNum(26) As String
        Dim ltr As String
        ' cNum(j) records whether letter j, where 1 stands for A, has already been placed in the
        ' ordering; index 0 is never used.
        For j = 1 To 26
            cNum(j) = False
        Next
        i = 0
        Randomize()
        Do Until i = 26
            ' Rnd returns a value from 0 up to but not including 1, so rnd1 falls between 1 and
            ' 26. Repeated draws are discarded until all 26 letters are placed.
            rnd1 = Int((Rnd() * 26) + 1)
            If cNum(rnd1) = False Then
                ' Chr(rnd1 + 64) gives the capital letter, for example 1 gives "A" and 26 gives
                ' "Z". cOrdNum(i) is the letter numbered i.
                i = i + 1 : cOrdNum(i) = Chr(rnd1 + 64) : cNum(rnd1) = True
            End If
        Loop

        Dim SQL As String
        Dim rsLetters As DAO.Recordset
        Dim rsNewLetters As DAO.Recordset
        SQL = "SELECT * from Letters where lXword=" & frmMain.curGrid.GridNum

        rsLetters = cDB.OpenRecordset(SQL)
        SQL = "SELECT * from Letters where lXword=" & NextGrid
        rsNewLetters = cDB.OpenRecordset(SQL)


        If rsLetters.RecordCount > 0 Then
            With rsLetters
                .MoveFirst()
                Do While Not .EOF
                    rsNewLetters.AddNew()
                    rsNewLetters.Fields("lXWord").Value = NextGrid
                    rsNewLetters.Fields("lY").Value = rsLetters.Fields("lY").Value
                    rsNewLetters.Fields("lX").Value = rsLetters.Fields("lX").Value
                    rsNewLetters.Fields("lLetter").Value = rsLetters.Fields("lLetter").Value

                    ' Cells whose letter is null or outside A to Z get no lNum or ClueNum assigned
                    ' here.
                    If Not IsDBNull(rsLetters.Fields("lLetter").Value) Then
                        ltr = rsLetters.Fields("lLetter").Value
                        If ltr >= "A" And ltr <= "Z" Then
                            i = 1
                            ' The search always stops, because the ordering holds all 26 letters.
                            ' For example, if cOrdNum(3) is "E", every E becomes 3.
                            Do While cOrdNum(i) <> ltr : i = i + 1 : Loop
                            rsNewLetters.Fields("lNum").Value = i
                            frmMain.curGrid.sqGrid(rsLetters.Fields("lY").Value, rsLetters.Fields("lX").Value).ClueNum = i
                        End If

                    End If

                    rsNewLetters.Fields("lBlock").Value = rsLetters.Fields("lBlock").Value
                    rsNewLetters.Fields("lSolved").Value = ""
                    rsNewLetters.Fields("lBlockShown").Value = False
                    rsNewLetters.Fields("lNumShown").Value = False

                    With frmMain.curGrid
                        .sqGrid(rsLetters.Fields("lY").Value, rsLetters.Fields("lX").Value).Answer = ""
                        .sqGrid(rsLetters.Fields("lY").Value, rsLetters.Fields("lX").Value).EndOf = rsLetters.Fields("lBlock").Value
                        If Not IsDBNull(rsLetters.Fields("lLetter").Value) Then
                            .sqGrid(rsLetters.Fields("lY").Value, rsLetters.Fields("lX").Value).Letter = rsLetters.Fields("lLetter").Value
                        End If

                    End With
                    rsNewLetters.Update()
                    .MoveNext()
                Loop
            End With
        End If
        rsLetters.Close()
        rsNewLetters.Close()


    End Sub


    ''' <summary>
    ''' Inserts a grid row with id nxt, copying size, title, preamble and score from curGrid, with
    ''' the type set to skeleton, clues on, symmetry off and the grid marked full. curGrid is then
    ''' renamed, retitled and restyled to match.
    ''' </summary>
    Public Sub CreateSkeleton(ByVal og As Integer, ByVal nxt As Integer, ByVal Num As Integer, ByVal Blk As Integer)
        Dim SQL As String
        SQL = "SELECT * from grid WHERE gXword=" & og
        Dim rsGrid As DAO.Recordset
        rsGrid = cDB.OpenRecordset(SQL)
        With rsGrid
            .AddNew()
            .Fields("gXword").Value = nxt
            .Fields("gX").Value = frmMain.curGrid.sqAcross
            .Fields("gY").Value = frmMain.curGrid.sqDown
            .Fields("gType").Value = GridStyle.Skeleton '3
            .Fields("gTitle").Value = frmMain.curGrid.Title
            .Fields("gPreamble").Value = frmMain.curGrid.Preamble
            ' The stored name takes the suffix "Sk", for example "Week1" becomes "Week1Sk".
            .Fields("gName").Value = frmMain.curGrid.Name & "Sk"
            .Fields("gClues").Value = True
            .Fields("gSymmetry").Value = False
            .Fields("gScore").Value = frmMain.curGrid.Score
            .Fields("gAlpha").Value = False
            .Fields("gIsFull").Value = True
            .Update()
            .Close()
        End With
        ' Sets the same square size as the row-click handler, based on curGrid.sqAcross.
        If frmMain.curGrid.sqAcross <= 20 Then
            frmMain.curGrid.SqHeight = 32
            frmMain.curGrid.SqWidth = 32
        Else
            frmMain.curGrid.SqHeight = 24
            frmMain.curGrid.SqWidth = 24
        End If

        With frmMain.curGrid
            ' gName receives the suffix and Name is then set from it, so the two hold the same
            ' text afterwards.
            If Not IsDBNull(.Name) Then .gName = .gName & "Sk" : .Name = .gName
            .gStyle = GridStyle.Skeleton
            .Symmetry = False
            .Title = .Title & " Skeleton"
        End With

    End Sub
    ''' <summary>
    ''' Works like CreateSkeleton but records the number-puzzle type, adds the suffix "NP" to the
    ''' name and appends " Num. Puzzle" to the in-memory title.
    ''' </summary>
    Public Sub CreateNumberPuzzle(ByVal og As Integer, ByVal nxt As Integer)
        Dim SQL As String
        SQL = "SELECT * from grid WHERE gXword=" & og
        Dim rsGrid As DAO.Recordset
        rsGrid = cDB.OpenRecordset(SQL)
        With rsGrid
            .AddNew()
            .Fields("gXword").Value = nxt
            .Fields("gX").Value = frmMain.curGrid.sqAcross
            .Fields("gY").Value = frmMain.curGrid.sqDown
            .Fields("gType").Value = GridStyle.NumberPuzzle '4
            .Fields("gTitle").Value = frmMain.curGrid.Title
            .Fields("gPreamble").Value = frmMain.curGrid.Preamble
            .Fields("gName").Value = frmMain.curGrid.Name & "NP"
            .Fields("gClues").Value = True
            .Fields("gSymmetry").Value = False
            .Fields("gScore").Value = frmMain.curGrid.Score
            .Fields("gAlpha").Value = False
            .Fields("gIsFull").Value = True
            .Update()
            .Close()
        End With
        If frmMain.curGrid.sqAcross <= 20 Then
            frmMain.curGrid.SqHeight = 32
            frmMain.curGrid.SqWidth = 32
        Else
            frmMain.curGrid.SqHeight = 24
            frmMain.curGrid.SqWidth = 24
        End If

        With frmMain.curGrid
            ' Only the in-memory name and title change here; the inserted row keeps the unsuffixed
            ' title.
            If Not IsDBNull(.Name) Then .gName = .gName & "NP" : .Name = .gName
            .gStyle = GridStyle.NumberPuzzle
            .Symmetry = False
            .Title = .Title & " Num. Puzzle"
        End With

    End Sub

    ''' <summary>
    ''' Sets only the help topic key; no options depend on this box.
    ''' </summary>
    Private Sub cbNumbers_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbNumbers.CheckedChanged
        HTMLHelp.HelpStr = "H141"
    End Sub
End Class
