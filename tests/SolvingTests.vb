Imports NorveFen
Imports WindowsControlLibrary1.XGrid

''' <summary>Solving, skeleton and number puzzles, anagrams and pattern search from the main window.</summary>
Public Class SolvingTests
    ''' <summary>A saved, numbered 9 by 9 grid (blocks at (0,4) and (8,4)), opened to solve as asked.</summary>
    Private Shared Function OpenToSolve(Optional ByVal Skeleton As Boolean = False, Optional ByVal Numbers As Boolean = False) As frmMain
        Dim f As frmMain = SettingTests.FullGrid()
        SettingTests.Save(f, "first")
        ' Numbering needs a saved grid. The second save then stores the clue numbers and clues
        ' before the grid is loaded to solve.
        Click(f, 28)
        SettingTests.Save(f, "first")
        OnDialog(Of frmLoad)(Sub(d)
                                 d.cbSkeleton.Checked = Skeleton
                                 d.optBlock0.Checked = True
                                 d.optNum4.Checked = True
                                 d.cbNumbers.Checked = Numbers
                                 PickRow(d, 0)
                             End Sub)
        ' Button 3 opens frmLoad to solve; the act queued above sets its options and picks row 0.
        Click(f, 3)
        Return f
    End Function

    <Fact>
    Public Sub AnswersAreTypedSavedAndClearedWhileTheLettersStayHidden()
        Dim f As frmMain = OpenToSolve()
        Assert.False(f.curGrid.Setting)
        Assert.Equal("A"c, f.curGrid.sqGrid(0, 0).Letter)
        ' In solving mode the set letters stay in Letter, while what the solver types goes to
        ' Answer, which starts empty.
        Assert.Equal(ChrW(0), f.curGrid.sqGrid(0, 0).Answer)
        Assert.True(f.ToolStrip1.Items("B08").Enabled)
        Assert.False(f.ToolStrip1.Items("B14").Enabled)
        ClickSquare(f, 1, 0)
        ' The answers start at (1,0) and run across. They are stored upper case in lSolved, and
        ' lLetter keeps the set letter.
        Type(f, "xy")
        SettingTests.Save(f, "first")
        Assert.Equal("X", Query("SELECT lSolved FROM Letters WHERE lXword=1 AND lY=1 AND lX=0").Rows(0)(0))
        Assert.Equal("B", Query("SELECT lLetter FROM Letters WHERE lXword=1 AND lY=1 AND lX=1").Rows(0)(0))
        ' The Yes is queued before the click, so it answers the confirmation that button 8 raises.
        Answer(DialogResult.Yes)
        Click(f, 8)
        Assert.Equal("This will delete your solution" & vbCrLf & "Are you sure", Messages(0))
        Assert.Equal(ChrW(0), f.curGrid.sqGrid(1, 1).Answer)
    End Sub

    <Fact>
    Public Sub SkeletonShowsOnlyTheChosenNumbersAndPlacesBlocks()
        Dim f As frmMain = OpenToSolve(True)
        ' A skeleton solve works on a copy, grid 2, and leaves grid 1 as it was.
        Dim Copy As DataRow = Query("SELECT * FROM Grid WHERE gXword=2").Rows(0)
        Assert.Equal(3, CInt(Copy("gType")))
        Assert.Equal(9, CInt(Copy("gX")))
        Assert.Equal(2, f.curGrid.GridNum)
        Assert.Equal(EndWords.BlockNotShown, f.curGrid.sqGrid(0, 4).EndOf)
        Assert.Equal(4, Query("SELECT * FROM Letters WHERE lXword=2 AND lNumShown<>0").Rows.Count)
        Assert.Equal(Query("SELECT * FROM Clues WHERE cXword=1").Rows.Count, Query("SELECT * FROM Clues WHERE cXword=2").Rows.Count)
        Assert.True(f.ToolStrip1.Items("B14").Enabled)
        ClickSquare(f, 0, 4)
        Click(f, 14)
        ' Placing a block where a hidden one lies turns it into a shown block.
        Assert.Equal(EndWords.Block, f.curGrid.sqGrid(0, 4).EndOf)
        Assert.True(f.curGrid.sqGrid(0, 4).BlockShown)
    End Sub

    <Fact>
    Public Sub NumberPuzzleNumbersEqualLettersAlike()
        Dim f As frmMain = OpenToSolve(False, True)
        Assert.Equal(4, CInt(Query("SELECT gType FROM Grid WHERE gXword=2").Rows(0)(0)))
        Dim g As WindowsControlLibrary1.XGrid = f.curGrid
        ' Rows 1 and 5 both hold A in column 0, so they share a number, while B at (1,1) gets
        ' another.
        Assert.Equal(g.sqGrid(1, 0).ClueNum, g.sqGrid(5, 0).ClueNum)
        Assert.NotEqual(g.sqGrid(1, 0).ClueNum, g.sqGrid(1, 1).ClueNum)
        Assert.InRange(g.sqGrid(1, 8).ClueNum, 1, 26)
        ' The block at (0,4) has no number.
        Assert.Equal(0, g.sqGrid(0, 4).ClueNum)
    End Sub

    <Fact>
    Public Sub AnagramsOfTheEntryLengthAreFoundAndTheChosenOneWritten()
        Dim f As frmMain = OpenToSolve()
        For Each w As String In {"lane", "lean", "neal", "lens"}
            ' Table [4] holds 4-letter words, each with its sorted key, which the anagram search
            ' matches on.
            Query("INSERT INTO [4] (word, sorted) VALUES ('" & w & "', '" & SortStr(w) & "')", "Words")
        Next
        ClickSquare(f, 0, 1)
        Assert.Equal(4, f.curGrid.CurClueLen)
        Dim Found As New List(Of String)
        OnDialog(Of frmAnagrams)(Sub(d)
                                     ' ELANS has 5 letters against an entry of 4, so this search
                                     ' gives the first message and no results.
                                     d.txtLetters.Text = "ELANS"
                                     d.cmdSearch.PerformClick()
                                     d.txtLetters.Text = "NEAL"
                                     d.cmdSearch.PerformClick()
                                     Found.AddRange(d.lbResults.Items.Cast(Of String))
                                     d.lbResults.SelectedItem = "lean"
                                     d.cmdAccept.PerformClick()
                                 End Sub)
        Click(f, 13)
        Assert.Equal("Number of letters must equal the clue size", Messages(0))
        ' "lens" sorts to "elns", not "aeln", so it is not an anagram of NEAL.
        Assert.Equal(New String() {"lane", "lean", "neal"}, Found.ToArray())
        ' The chosen word is written upper case into the entry selected before the search, (0,0)
        ' to (0,3).
        Assert.Equal("LEAN", String.Concat(Enumerable.Range(0, 4).Select(Function(x) f.curGrid.sqGrid(0, x).Answer)))
    End Sub

    <Fact>
    Public Sub PatternSearchListsMatchesAndWritesTheChosenOneWhereItWasMade()
        Dim f As frmMain = OpenToSolve()
        For Each w As String In {"lane", "lean", "neal"}
            Query("INSERT INTO [4] (word, sorted) VALUES ('" & w & "', '" & SortStr(w) & "')", "Words")
        Next
        ClickSquare(f, 0, 0)
        ' With L in (0,0), the pattern for the entry is L???, so "neal" does not match.
        Type(f, "L")
        ClickSquare(f, 0, 1)
        OnDialog(Of frmSearch)(Sub(d) d.cmdOK.PerformClick())
        Click(f, 24)
        Assert.Equal("Results", f.TabControl1.SelectedTab.Name)
        Assert.Equal(New String() {"lane", "lean"}, f.lbResults.Items.Cast(Of String).ToArray())
        ' Index 1 is "lean", and the double-click writes it into the entry where the search was
        ' made.
        f.lbResults.SelectedIndex = 1
        CallPrivate(f.lbResults, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal("LEAN", String.Concat(Enumerable.Range(0, 4).Select(Function(x) f.curGrid.sqGrid(0, x).Answer)))

        ' Phrases come back with their spaces and go into the grid without them.
        Dim p As String = "sea breeze", z As Integer
        CreatePhrase(p, z)
        ' The phrase is stored without spaces, and z keeps where they were, so the results can
        ' show "sea breeze".
        Query("INSERT INTO [9] (phrase, spval, sorted) VALUES ('" & p & "', " & z & ", '')", "Phrases")
        ClickSquare(f, 1, 0)
        Dim Offered As Object = Nothing
        OnDialog(Of frmSearch)(Sub(d)
                                   ' Phrases are offered from 8 letters; OK before a length is
                                   ' chosen says so, and one chosen with the arrow keys counts.
                                   d.optPhrases.Checked = True
                                   Offered = d.lbLength.Items(0)
                                   d.cmdOK.PerformClick()
                                   Assert.False(d.IsDisposed)
                                   d.lbLength.SelectedItem = 9
                                   d.cmdOK.PerformClick()
                                   Assert.True(d.IsDisposed)
                               End Sub)
        Click(f, 24)
        ' The first length offered for phrases is 8.
        Assert.Equal(8, Offered)
        Assert.Equal("Please select a length that fits the grid", Messages(0))
        Assert.Equal("sea breeze", f.lbResults.Items(0))
        f.lbResults.SelectedIndex = 0
        CallPrivate(f.lbResults, "OnDoubleClick", EventArgs.Empty)
        ' The letters go in without the space: 9 squares across row 1.
        Assert.Equal("SEABREEZE", String.Concat(Enumerable.Range(0, 9).Select(Function(x) f.curGrid.sqGrid(1, x).Answer)))

        ' A length that runs past the grid's edge from the entry's start is not searched.
        ClickSquare(f, 0, 6)
        OnDialog(Of frmSearch)(Sub(d)
                                   For Each Length As Integer In {9, 4}
                                       d.lbLength.SelectedItem = Length
                                       ' Calling OnClick mimics a mouse pick, the other way a
                                       ' length gets chosen.
                                       CallPrivate(d.lbLength, "OnClick", EventArgs.Empty)
                                       d.cmdOK.PerformClick()
                                   Next
                               End Sub)
        Click(f, 24)
        ' From column 5, a length of 9 would need columns 5 to 13, past the last column (8), so
        ' this is the second message.
        Assert.Equal("Please select a length that fits the grid", Messages(1))
        ' The entry's squares hold no answers, so all three 4-letter words match.
        Assert.Equal(3, f.lbResults.Items.Count)
    End Sub
End Class
