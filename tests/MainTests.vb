Imports NorveFen

''' <summary>The main window and the dialogs it opens, on fresh databases.</summary>
Public Class MainTests
    ''' <summary>
    ''' Stores grid Num as a 5 by 5 grid with gType 0 and title T plus its number (AddGrid(3,
    ''' "beta") gives T3). It also gives the grid two Letters rows: square (0, 0) holding Q with
    ''' lBlock 0, and square (0, 1) with lBlock 1 and no letter given.
    ''' </summary>
    Private Shared Sub AddGrid(ByVal Num As Integer, ByVal Name As String, Optional ByVal Full As Integer = 0)
        ' Full goes to both gClues and gIsFull, so AddGrid(1, "small", 1) marks the grid as having
        ' clues and as full, while the default 0 marks neither.
        Query("INSERT INTO Grid (gXword, gX, gY, gType, gTitle, gName, gClues, gIsFull) VALUES (" & Num & ", 5, 5, 0, 'T" & Num & "', '" & Name & "', " & Full & ", " & Full & ")")
        Query("INSERT INTO Letters (lXword, lY, lX, lLetter, lBlock) VALUES (" & Num & ", 0, 0, 'Q', 0)")
        Query("INSERT INTO Letters (lXword, lY, lX, lBlock) VALUES (" & Num & ", 0, 1, 1)")
    End Sub

    <Fact>
    Public Sub StartShowsTheFilesIconsAndOpensTheDatabases()
        Dim f As frmMain = Start()
        Assert.NotNull(Module1.wDB)
        Assert.NotNull(Module1.pDB)
        Assert.NotNull(Module1.cDB)
        Assert.True(f.ToolStrip1.Items("B01").Enabled)
        Assert.True(f.ToolStrip1.Items("B10").Enabled)
        Assert.Equal(New String() {"Clues", "Results"}, f.TabControl1.TabPages.Cast(Of TabPage).Select(Function(t) t.Text).ToArray())
        Assert.Equal(Color.FromArgb(-65536), f.curGrid.FillColour.Color)
        Assert.Equal(1, Module1.NextGrid)
        ' The user clicks the grid area and presses an arrow key before any grid exists: the
        ' click's messages go to the grid control, the key to the control that has the focus then.
        For Each Button As Integer In {&H201, &H202}
            ' &H201 and &H202 are the Windows left-button down and up messages. wParam 1 says the
            ' left button is held, and lParam packs y in the high word and x in the low, here the
            ' point (5, 5).
            CallPrivate(f.curGrid, "WndProc", Message.Create(f.curGrid.Handle, Button, New IntPtr(1), New IntPtr(5 << 16 Or 5)))
        Next
        ' &H100 is the Windows key-down message, with the Right arrow key code as wParam.
        f.ActiveControl.PreProcessMessage(Message.Create(f.ActiveControl.Handle, &H100, New IntPtr(Keys.Right), IntPtr.Zero))
        ' The check is only that both inputs pass without closing the window.
        Assert.False(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub NewGridOfBarsDrawsAnEmptyGridOfItsSize()
        Dim f As frmMain = Start()
        ' A smaller, numbered grid is open first, its entry turned down by a second click.
        AddGrid(1, "small", 1)
        OnDialog(Of frmLoad)(Sub(d) PickRow(d, 0))
        Click(f, 2)
        ClickSquare(f, 1, 0)
        ClickSquare(f, 1, 0)
        ' The direction is checked here so that the typing further down shows a new grid does not
        ' keep the Down of the grid opened before.
        Assert.Equal(WindowsControlLibrary1.XGrid.Direction.Down, f.curGrid.CurClueDir)
        OnDialog(Of frmGridType)(Sub(d)
                                     d.optBars.Checked = True
                                     d.Button1.PerformClick()
                                 End Sub)
        Click(f, 1)
        Assert.Equal(WindowsControlLibrary1.XGrid.GridStyle.Bars, f.curGrid.gStyle)
        Assert.Equal(12, f.curGrid.sqAcross)
        ' 12 squares of 32 pixels plus 1 give a width of 385.
        Assert.Equal(12 * 32 + 1, f.curGrid.Width)
        Assert.True(f.curGrid.Setting)
        ' The bottom-right square of the 12 by 12 grid carries no end marker, so the new grid
        ' starts with no bars there.
        Assert.Equal(WindowsControlLibrary1.XGrid.EndWords.None, f.curGrid.sqGrid(11, 11).EndOf)
        ' A new grid types across.
        ClickSquare(f, 11, 8)
        Type(f, "BAR")
        ' Range(8, 3) gives columns 8, 9 and 10 of row 11, which must read B, A, R. ClickSquare
        ' takes the row first and the column second, as sqGrid(y, x) does, and typing runs across
        ' from the clicked square.
        Assert.Equal("BAR", String.Concat(Enumerable.Range(8, 3).Select(Function(x) f.curGrid.sqGrid(11, x).Letter)))
        ' Shown again after a 9 by 9 blocks grid, the dialog's labels read the size that O.K. makes.
        OnDialog(Of frmGridType)(Sub(d)
                                     d.sbAcross.Value = 9
                                     d.sbDown.Value = 9
                                     ' Setting Value on a WinForms ScrollBar raises no Scroll
                                     ' event, so OnScroll is called with EndScroll to run what the
                                     ' dialog does when a scroll ends.
                                     CallPrivate(d.sbAcross, "OnScroll", New ScrollEventArgs(ScrollEventType.EndScroll, 9))
                                     CallPrivate(d.sbDown, "OnScroll", New ScrollEventArgs(ScrollEventType.EndScroll, 9))
                                     d.Button1.PerformClick()
                                 End Sub)
        Click(f, 1)
        Dim Labels As String = Nothing
        OnDialog(Of frmGridType)(Sub(d)
                                     Labels = d.lbSqAcross.Text & " by " & d.lbSqDown.Text
                                     d.Button1.PerformClick()
                                 End Sub)
        Click(f, 1)
        ' Labels is read in the third dialog before its O.K. and then compared with the size that
        ' O.K. leaves, so the check does not rest on a fixed 9.
        Assert.Equal(f.curGrid.sqAcross & " by " & f.curGrid.sqDown, Labels)
    End Sub

    <Fact>
    Public Sub OpenListsTheGridsFindsOneByNameAndDrawsThePickedOne()
        Dim f As frmMain = Start()
        AddGrid(1, "alpha")
        ' A grid without a name, before the one searched for.
        Query("INSERT INTO Grid (gXword, gX, gY, gType, gTitle) VALUES (2, 5, 5, 0, 'T2')")
        AddGrid(3, "beta")
        ' A picked grid without a preamble drops the one of the grid open before.
        f.curGrid.Preamble = "Read this first"
        Dim Listed As Integer
        OnDialog(Of frmLoad)(Sub(d)
                                 Listed = d.GridDataGridView.Rows.Count
                                 ' Mono lays the name box out 0 wide unless its hosted box keeps the width.
                                 Assert.Equal(100, d.txtName.Width)
                                 d.txtName.Text = "gamma"
                                 d.cmdSearch.PerformClick()
                                 d.txtName.Text = "beta"
                                 d.cmdSearch.PerformClick()
                                 ' The row picked is the one the successful search selected, not a
                                 ' fixed index.
                                 PickRow(d, d.GridDataGridView.SelectedRows(0).Index)
                             End Sub)
        Click(f, 2)
        ' All three grids are listed, the unnamed grid 2 among them.
        Assert.Equal(3, Listed)
        ' Only the failed search leaves a message; the search for beta shows none.
        Assert.Equal(New String() {"gamma not found - sorry"}, Messages.ToArray())
        Assert.Equal(3, f.curGrid.GridNum)
        ' Appending "" turns a Nothing preamble into "", so an empty preamble and a missing one
        ' both pass.
        Assert.Equal("", f.curGrid.Preamble & "")
        ' The Q, and the Block at (0, 1) below, come from the Letters rows that AddGrid stored for
        ' grid 3.
        Assert.Equal("Q"c, f.curGrid.sqGrid(0, 0).Letter)
        Assert.Equal(WindowsControlLibrary1.XGrid.EndWords.Block, f.curGrid.sqGrid(0, 1).EndOf)
        Assert.True(f.ToolStrip1.Items("B01").Enabled)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheMarkedGridWithItsLetters()
        Dim f As frmMain = Start()
        AddGrid(1, "keep")
        AddGrid(2, "drop")
        ' The Yes is queued before the click, so it is ready for the confirmation that the delete
        ' raises.
        Answer(DialogResult.Yes)
        OnDialog(Of frmDelete)(Sub(d)
                                   ' Rows(1) is the second listed grid, drop. It is marked with a
                                   ' lower-case y, though the message asks for Y.
                                   d.grdDelete.Rows(1).Cells("Delete").Value = "y"
                                   d.cmdDelete.PerformClick()
                               End Sub)
        Click(f, 4)
        Assert.Equal("This will delete all grids marked as Y - Are you sure", Messages(0))
        Assert.Equal(1, Query("SELECT * FROM Grid").Rows.Count)
        ' Grid 2 loses its two Letters rows while grid 1 keeps both of its own.
        Assert.Equal(0, Query("SELECT * FROM Letters WHERE lXword=2").Rows.Count)
        Assert.Equal(2, Query("SELECT * FROM Letters WHERE lXword=1").Rows.Count)
    End Sub

    <Fact>
    Public Sub DictionaryAddsFindsAndDeletesWordsAndPhrases()
        Dim f As frmMain = Start()
        Dim Found As String = ""
        ' One answer is queued for each of the four message boxes, in the order they appear; only
        ' the last, Yes, confirms a delete.
        For Each r As DialogResult In {DialogResult.OK, DialogResult.OK, DialogResult.OK, DialogResult.Yes}
            Answer(r)
        Next
        OnDialog(Of frmDictionary)(Sub(d)
                                       d.txtWord.Text = "crane"
                                       ' The first Find of crane fails, and the first Add stores
                                       ' it with no message. The second Add is refused as a
                                       ' duplicate, and the next Find sets the found label.
                                       d.cmdFind.PerformClick()
                                       d.cmdAdd.PerformClick()
                                       d.cmdAdd.PerformClick()
                                       d.cmdFind.PerformClick()
                                       Found = d.lbFoundOK.Text
                                       d.txtWord.Text = "ice cream"
                                       d.cmdAdd.PerformClick()
                                       d.cmdFind.PerformClick()
                                       d.txtWord.Text = "Ice cream!"
                                       ' Ice cream!, with a capital and a mark, is found as the
                                       ' phrase stored from ice cream.
                                       d.cmdFind.PerformClick()
                                       Found &= ", " & d.lbFoundOK.Text
                                       d.txtWord.Text = "ab"
                                       ' ab has two letters, so it draws the minimum-length
                                       ' message.
                                       d.cmdFind.PerformClick()
                                       d.txtWord.Text = "crane"
                                       d.cmdDelete.PerformClick()
                                       d.cmdExit.PerformClick()
                                   End Sub)
        Click(f, 6)
        Assert.Equal("The word crane was found OK, The phrase Ice cream! was found OK", Found)
        Assert.Equal(New String() {"crane was not found in the dictionary", "crane is already in the dictionary",
                                   "Minimum length of word is 3 letters", "This will delete crane - Are you sure ?"}, Messages.ToArray())
        ' Table [5] of Words is empty once the confirmed delete of crane has run.
        Assert.Equal(0, Query("SELECT * FROM [5]", "Words").Rows.Count)
        Dim Phrase As DataRow = Query("SELECT * FROM [8]", "Phrases").Rows(0)
        Assert.Equal("icecream", Phrase("phrase"))
        ' The phrase is stored with its space taken out, and spval holds what ReturnPhrase needs
        ' to put the space back.
        Assert.Equal("ice cream", ReturnPhrase(CountSpaces(Phrase("spval")), Phrase("spval"), "icecream", " "))
    End Sub

    <Fact>
    Public Sub OptionsStoreTheColoursAndCancelDropsThem()
        Dim f As frmMain = Start()
        OnDialog(Of frmOptions)(Sub(d)
                                    d.pbLine.BackColor = Color.Blue
                                    d.cmdCancel.PerformClick()
                                End Sub)
        Click(f, 9)
        ' Cancel leaves the stored LineColour black, even though the swatch was set to blue.
        Assert.Equal(Color.Black.ToArgb(), CInt(Query("SELECT LineColour FROM Control").Rows(0)(0)))
        ' A colour picked for one swatch does not go to another whose dialog is cancelled; an
        ' italic font is refused and not stored.
        Dim Block As Color
        OnDialog(Of frmOptions)(Sub(d)
                                    ' Each Choose is set before the button that shows its dialog.
                                    ' Here the OK gives blue to the line, and the later Cancel for
                                    ' cmdBlock must leave pbBlock as it was.
                                    Choose(DialogResult.OK, Sub() d.cd.Color = Color.Blue)
                                    d.cmdLine.PerformClick()
                                    Block = d.pbBlock.BackColor
                                    Choose(DialogResult.Cancel)
                                    d.cmdBlock.PerformClick()
                                    Assert.Equal(Block, d.pbBlock.BackColor)
                                    Choose(DialogResult.OK, Sub() d.fd.Font = New Font("DejaVu Sans", 20, FontStyle.Italic))
                                    d.cmdFont.PerformClick()
                                    d.cmdExit.PerformClick()
                                End Sub)
        Click(f, 9)
        Assert.Equal("Only Regular and Bold styles are allowed", Messages(0))
        Assert.Equal(Color.Blue.ToArgb(), CInt(Query("SELECT LineColour FROM Control").Rows(0)(0)))
        ' Only the substring 20 is checked, so any stored font string without it passes.
        Assert.DoesNotContain("20", CStr(Query("SELECT FontString FROM Control").Rows(0)(0)))
        OnDialog(Of frmOptions)(Sub(d)
                                    d.pbLine.BackColor = Color.Blue
                                    d.pbBlock.BackColor = Color.Green
                                    d.fd.Font = New Font("DejaVu Sans", 16, FontStyle.Bold)
                                    d.cmdExit.PerformClick()
                                End Sub)
        Click(f, 9)
        Assert.Equal(Color.Blue.ToArgb(), CInt(Query("SELECT LineColour FROM Control").Rows(0)(0)))
        ' The block swatch's green shows up as the grid's FillColour.
        Assert.Equal(Color.Green.ToArgb(), f.curGrid.FillColour.Color.ToArgb())
        ' The next start applies them again.
        f.Close()
        f = Restart()
        ' Restart reads the stored settings back, so the blue line and the 16-point bold font set
        ' above reach the new main window.
        Assert.Equal(Color.Blue.ToArgb(), f.curGrid.LineColour.Color.ToArgb())
        Assert.Equal(16.0F, f.curGrid.Font.SizeInPoints)
        Assert.True(f.curGrid.Font.Bold)
    End Sub

    <Fact>
    Public Sub StartWithoutTheDatabaseFolderSaysSoAndCloses()
        Start().Close()
        ' The folder name is made unique with a GUID, and the folder is created empty, so it holds
        ' no accessdb folder.
        Dim Empty As String = IO.Path.Combine(IO.Path.GetTempPath(), "xw" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(Empty)
        ' Drive C maps to the current directory, so once this empty folder is current FindFolder
        ' finds no accessdb and returns an empty string.
        IO.Directory.SetCurrentDirectory(Empty)
        Dim f As frmMain = Restart()
        Assert.Equal("Missing folder 'accessdb' - Please reinstall", Messages(0))
        ' The window is disposed, so the program closed itself after showing the message.
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub ExitClosesTheProgram()
        Dim f As frmMain = Start()
        Click(f, 10)
        Assert.True(f.IsDisposed)
    End Sub
End Class
