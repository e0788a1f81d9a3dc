Imports NorveFen
Imports WindowsControlLibrary1.XGrid

''' <summary>Setting a grid in the main window: drawing, editing, numbering, clues, saving and opening.</summary>
Public Class SettingTests
    ''' <summary>A new 9 by 9 grid of that style, with symmetry.</summary>
    Public Shared Function NewGrid(Optional ByVal Bars As Boolean = False, Optional ByVal Symmetry As Boolean = True) As frmMain
        Dim f As frmMain = Start()
        ' Acts are found by form type when the form shows, so this one must be queued before
        ' Click(f, 1) opens the dialog.
        OnDialog(Of frmGridType)(Sub(d)
                                     d.optBars.Checked = Bars
                                     d.optSymmOff.Checked = Not Symmetry
                                     ' The grid gets 9 columns across and 9 rows down.
                                     d.sbAcross.Value = 9
                                     d.sbDown.Value = 9
                                     d.Button1.PerformClick()
                                 End Sub)
        Click(f, 1)
        Return f
    End Function

    ''' <summary>A blocks grid with a block at (0,4) and (8,4), filled row by row by typing.</summary>
    Public Shared Function FullGrid() As frmMain
        Dim f As frmMain = NewGrid()
        ' With symmetry on, a block at (0,4) also places its mirror at (8,4), since 8 - 0 = 8 and
        ' 8 - 4 = 4.
        ClickSquare(f, 0, 4)
        Click(f, 14)
        ' Rows 0 and 8 (y Mod 8 = 0) have the block in column 4, so they take ABCD in columns 0 to
        ' 3 and EFGH in columns 5 to 8. Every other row takes nine letters, because typing moves
        ' the cursor across. That gives 79 letters and 2 blocks.
        For y As Integer = 0 To 8
            ClickSquare(f, y, 0)
            Type(f, If(y Mod 8 = 0, "ABCD", "ABCDEFGHI"))
            If y Mod 8 = 0 Then ClickSquare(f, y, 5) : Type(f, "EFGH")
        Next
        Return f
    End Function

    Public Shared Sub Save(ByVal f As frmMain, ByVal Name As String, Optional ByVal AddNew As Boolean = False)
        OnDialog(Of frmSave)(Sub(d)
                                 ' Adding a new record first makes the save go to a new grid
                                 ' number rather than overwriting the open grid.
                                 If AddNew Then d.cmdAddNew.PerformClick()
                                 For Each r As DataGridViewRow In d.GridDataGridView.Rows
                                     r.Cells("gName").Value = Name
                                 Next
                                 d.cmdSave.PerformClick()
                             End Sub)
        ' Button 0 opens the save dialog that the queued act fills in.
        Click(f, 0)
    End Sub

    <Fact>
    Public Sub TypedLettersFillTheGridAndSavingGivesItTheNextNumber()
        Dim f As frmMain = FullGrid()
        ' The indices are (row, column): row 4, column 8 holds the ninth letter, I.
        Assert.Equal("I"c, f.curGrid.sqGrid(4, 8).Letter)
        Assert.True(f.curGrid.GridIsFull)
        Assert.False(f.ToolStrip1.Items("B28").Enabled)
        ' The first cmdSave has no name, so it raises the message asserted below. The dialog stays
        ' open for the named save that follows.
        OnDialog(Of frmSave)(Sub(d)
                                 d.cmdSave.PerformClick()
                                 d.GridDataGridView.Rows(0).Cells("gName").Value = "first"
                                 d.cmdSave.PerformClick()
                             End Sub)
        Click(f, 0)
        Assert.Equal("Please enter a name for your grid before saving", Messages(0))
        Assert.Equal(1, f.curGrid.GridNum)
        ' The counter moves past the number just used, both in memory and in the Control table.
        Assert.Equal(2, Module1.NextGrid)
        Assert.Equal(2, CInt(Query("SELECT NextGrid FROM Control").Rows(0)(0)))
        ' All 81 squares are stored, blocks included.
        Assert.Equal(81, Query("SELECT * FROM Letters WHERE lXword=1").Rows.Count)
        Assert.Equal(CInt(EndWords.Block), CInt(Query("SELECT lBlock FROM Letters WHERE lXword=1 AND lY=8 AND lX=4").Rows(0)(0)))
        ' Saving again without AddNew updates grid 1 in place: it is still one Grid row with 81
        ' letters.
        Type(f, "Z")
        Save(f, "first")
        Assert.Equal(1, f.curGrid.GridNum)
        Assert.Equal(1, Query("SELECT * FROM Grid").Rows.Count)
        Assert.Equal(81, Query("SELECT * FROM Letters WHERE lXword=1").Rows.Count)
        Assert.True(f.ToolStrip1.Items("B28").Enabled)
    End Sub

    <Fact>
    Public Sub NumberedGridOpensAgainAsItWasLeft()
        Dim f As frmMain = FullGrid()
        Save(f, "first")
        Click(f, 28)
        ' Row 0 numbers in order: (0,0) starts the across and down entries and gets 1, (0,1) to
        ' (0,3) start down entries and get 2 to 4, (0,4) is a block, and (0,5) starts the next
        ' across entry, so it gets 5.
        Assert.Equal(1, f.curGrid.sqGrid(0, 0).ClueNum)
        Assert.Equal(5, f.curGrid.sqGrid(0, 5).ClueNum)
        Assert.Equal(Query("SELECT * FROM Clues WHERE cXword=1").Rows.Count, f.lbClues.Items.Count)
        Assert.True(CBool(Query("SELECT gClues FROM Grid").Rows(0)(0)))
        ' The pen stores the selected clue's text; puzzle info the title and preamble.
        f.lbClues.SelectedIndex = 0
        f.txtClue.Text = "Start of the alphabet"
        Click(f, 26)
        ' The inputs are queued before Click(f, 27) and consumed in order, first the title and
        ' then the preamble.
        Input("My title")
        Input("Read this first")
        Click(f, 27)
        Save(f, "first")
        Assert.Equal("Start of the alphabet", Query("SELECT cClue FROM Clues WHERE cXword=1 AND cAD='A' AND cNum=1").Rows(0)(0))
        Assert.Equal("My title", Query("SELECT gTitle FROM Grid").Rows(0)(0))

        f.Close()
        ' Restart is used rather than Start, which would make a fresh folder, so the saved
        ' databases are kept.
        f = Restart()
        OnDialog(Of frmLoad)(Sub(d)
                                 PickRow(d, 0)
                             End Sub)
        ' Button 2 opens the load dialog, and the queued act picks the first row there.
        Click(f, 2)
        Assert.Equal("Read this first", f.curGrid.Preamble)
        Assert.Equal("C"c, f.curGrid.sqGrid(8, 2).Letter)
        Assert.Equal(EndWords.Block, f.curGrid.sqGrid(0, 4).EndOf)
        Assert.Equal(5, f.curGrid.sqGrid(0, 5).ClueNum)
        ' The item text is the number, the direction letter, two spaces and the clue.
        Assert.Equal("1 A  Start of the alphabet", f.lbClues.Items(0))
        ' A click highlights the entry across; a second click on the same square turns it down.
        ClickSquare(f, 0, 2)
        Assert.Equal(Direction.Across, f.curGrid.CurClueDir)
        ' The across entry runs (0,0) to (0,3), which is 4 squares, because the block is at (0,4).
        Assert.Equal(4, f.curGrid.CurClueLen)
        ClickSquare(f, 0, 2)
        Assert.Equal(Direction.Down, f.curGrid.CurClueDir)
        ' Column 2 has no block, so its down entry is all 9 rows.
        Assert.Equal(9, f.curGrid.CurClueLen)
    End Sub

    <Fact>
    Public Sub AddNewRecordStoresACopyWithItsClues()
        Dim f As frmMain = FullGrid()
        Save(f, "first")
        Click(f, 28)
        Save(f, "copy", True)
        Assert.Equal(2, Query("SELECT * FROM Grid").Rows.Count)
        ' The copy takes the clues with it, one for one.
        Assert.Equal(Query("SELECT * FROM Clues WHERE cXword=1").Rows.Count, Query("SELECT * FROM Clues WHERE cXword=2").Rows.Count)
        Assert.Equal(81, Query("SELECT * FROM Letters WHERE lXword=2").Rows.Count)
        Assert.Equal(3, Module1.NextGrid)
    End Sub

    <Fact>
    Public Sub ArrowsMoveTheCursorAndBackspaceTakesTheLetterAway()
        Dim f As frmMain = NewGrid()
        ClickSquare(f, 2, 3)
        Assert.True(f.curGrid.Timer1.Enabled)
        Type(f, "Q")
        ' Typing Q at column 3 moved the cursor across to column 4.
        Assert.Equal(4, f.curGrid.CurX)
        CallPrivate(f.curGrid, "ProcessCmdKey", New Message(), Keys.Left)
        CallPrivate(f.curGrid, "ProcessCmdKey", New Message(), Keys.Down)
        ' Down from row 2 reaches row 3, and the Up that follows returns to row 2, where the Q is.
        Assert.Equal(3, f.curGrid.CurY)
        CallPrivate(f.curGrid, "ProcessCmdKey", New Message(), Keys.Up)
        Assert.Equal("Q"c, f.curGrid.sqGrid(2, 3).Letter)
        CallPrivate(f.curGrid, "OnKeyDown", New KeyEventArgs(Keys.Back))
        Assert.Equal(ChrW(0), f.curGrid.sqGrid(2, 3).Letter)
        ' A click on the closing grid line leaves the cursor where it was.
        Dim Line As New MouseEventArgs(MouseButtons.Left, 1, 9 * f.curGrid.SqWidth, 5, 0)
        CallPrivate(f.curGrid, "OnMouseDown", Line)
        CallPrivate(f.curGrid, "OnMouseClick", Line)
        Click(f, 14)
        ' The block lands on (2,3), which shows the cursor stayed there after the click on the
        ' line.
        Assert.Equal(EndWords.Block, f.curGrid.sqGrid(2, 3).EndOf)
    End Sub

    <Fact>
    Public Sub BlocksFillAndClearFollowTheIconsOfTheMode()
        Dim f As frmMain = NewGrid()
        Assert.True(f.ToolStrip1.Items("B14").Enabled)
        Assert.False(f.ToolStrip1.Items("B15").Enabled)
        Assert.False(f.ToolStrip1.Items("B27").Enabled)
        ClickSquare(f, 1, 2)
        Click(f, 14)
        ' The mirror of (1,2) is (8-1, 8-2) = (7,6).
        Assert.Equal(EndWords.Block, f.curGrid.sqGrid(7, 6).EndOf)
        Click(f, 20)
        Assert.Equal(EndWords.None, f.curGrid.sqGrid(7, 6).EndOf)
        f.curGrid.Symmetry = False
        ClickSquare(f, 0, 0)
        Type(f, "AB")
        ' With symmetry off, filling puts blocks in the empty squares but leaves lettered ones
        ' alone: (0,1) keeps B, while (0,2) becomes a block.
        Click(f, 11)
        Assert.Equal(EndWords.None, f.curGrid.sqGrid(0, 1).EndOf)
        Assert.Equal(EndWords.Block, f.curGrid.sqGrid(0, 2).EndOf)
        Assert.True(f.curGrid.GridIsFull)
        Assert.True(f.ToolStrip1.Items("B27").Enabled)
        ' Button 35 clears both blocks and letters, and B27 goes off again now that the grid is no
        ' longer full.
        Click(f, 35)
        Assert.Equal(EndWords.None, f.curGrid.sqGrid(0, 2).EndOf)
        Assert.Equal(ChrW(0), f.curGrid.sqGrid(0, 0).Letter)
        Assert.False(f.ToolStrip1.Items("B27").Enabled)
    End Sub

    <Fact>
    Public Sub BarsGetTheirMirrorAndFillRestSaysItIsForBlocks()
        Dim f As frmMain = NewGrid(True)
        Assert.True(f.ToolStrip1.Items("B15").Enabled)
        Assert.False(f.ToolStrip1.Items("B14").Enabled)
        ClickSquare(f, 2, 1)
        Click(f, 15)
        ' A right bar on (y,x) is mirrored as a right bar on (8-y, 7-x), so (2,1) gives (6,6).
        Assert.Equal(EndWords.BarVert, f.curGrid.sqGrid(6, 6).EndOf)
        Click(f, 21)
        Assert.Equal(EndWords.None, f.curGrid.sqGrid(6, 6).EndOf)
        Click(f, 11)
        ' Fill rest refuses in a bars grid and only shows this message.
        Assert.Equal("That function is only available for Block Style Grids", Messages(0))
        ' A bottom bar on the last row has no mirror row.
        ClickSquare(f, 8, 3)
        ' The mirror of a bottom bar on (y,x) would be at (7-y, 8-x); for row 8 that is row -1, so
        ' no mirror is made.
        Click(f, 16)
        Click(f, 22)
        Assert.Equal(EndWords.None, f.curGrid.sqGrid(8, 3).EndOf)
        ' Both bars at (2,1) and a bottom bar at (6,6) make its mirror (6,6) carry both: removing
        ' the right bar and then the bottom bar leaves (2,1) and its bottom mirror (5,7) bare.
        ClickSquare(f, 2, 1)
        Click(f, 17)
        ClickSquare(f, 6, 6)
        Click(f, 16)
        ClickSquare(f, 2, 1)
        Click(f, 21)
        Click(f, 22)
        Assert.Equal(EndWords.None, f.curGrid.sqGrid(2, 1).EndOf)
        Assert.Equal(EndWords.None, f.curGrid.sqGrid(5, 7).EndOf)
    End Sub

    <Fact>
    Public Sub NumberedBarsGridHighlightsTheEntryThroughTheClickedSquare()
        Dim f As frmMain = NewGrid(True)
        ' Bars right of (0,3), (2,2) and (4,7), under (2,2) and (7,2), each with its mirror.
        For Each b As Integer() In {New Integer() {0, 3, 15}, New Integer() {2, 2, 17}, New Integer() {4, 7, 15}, New Integer() {7, 2, 16}}
            ClickSquare(f, b(0), b(1))
            Click(f, b(2))
        Next
        For y As Integer = 0 To 8
            ClickSquare(f, y, 0)
            Type(f, "ABCDEFGHI")
        Next
        Save(f, "bars")
        Click(f, 28)
        ClickSquare(f, 1, 0)
        ' Row 1 has no right bar, so its across entry is the whole row.
        Assert.Equal(9, f.curGrid.CurClueLen)
        ' The square carrying the ending bar belongs to the entry.
        ClickSquare(f, 0, 1)
        Assert.Equal(4, f.curGrid.CurClueLen)
        ' The entry right of the square with both bars starts after it.
        ClickSquare(f, 2, 3)
        Assert.Equal(f.curGrid.sqGrid(2, 3).ClueNum, f.curGrid.CurClue)
        ' The row 2 entry runs (2,3) to (2,8), which is 6 squares.
        Assert.Equal(6, f.curGrid.CurClueLen)
        ' A last-column square after a bar is in no entry across; a last-row square under a bar is
        ' in none down.
        ClickSquare(f, 4, 8)
        ' The bar right of (4,7) leaves (4,8) alone across, so the first click gives its down
        ' entry.
        Assert.Equal(Direction.Down, f.curGrid.CurClueDir)
        ClickSquare(f, 8, 2)
        ' Normally a second click turns the entry down, but (8,2) sits under the bar of (7,2), so
        ' the direction stays Across.
        ClickSquare(f, 8, 2)
        Assert.Equal(Direction.Across, f.curGrid.CurClueDir)
    End Sub
End Class
