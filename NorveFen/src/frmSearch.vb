' Searches a word or phrase store for entries that fit a run of squares in the crossword grid
' shown by frmMain. The user picks words or phrases, a direction and a length, and the handlers
' keep these choices in wp, SearchDir and l. On OK the length is checked against the grid, and
' MakeSearch reads the squares from the cursor into a lower-cased pattern. That pattern is sent as
' a LIKE query to a table named by the length, in wDB for words or pDB for phrases. Matches fill
' frmMain.lbResults, the Results tab is shown and the form disposes itself.
Imports WindowsControlLibrary1

Public Class frmSearch
    Dim down As Boolean
    ''' <summary>
    ''' Selected length; FillList resets it to 0, and cmdOK_Click refuses to search while it is 0.
    ''' </summary>
    Dim l As Integer

    ''' <summary>
    ''' Builds one character per square for l squares from the cursor, with '?' for an empty square,
    ''' so a five-square run holding C, blank, T, blank, S gives "C?T?S". It uses its parameter l,
    ''' not the field, and does no bounds check, so the caller must first make sure the run fits the
    ''' grid.
    ''' </summary>
    Public Function MakeSearch(ByVal sdir As XGrid.Direction, ByVal l As Integer, ByVal wp As String) As String
        Dim s As String = ""

        ' The run always starts at the grid cursor; SearchX and SearchY keep that start for the
        ' loops below.
        SearchX = frmMain.curGrid.CurX
        SearchY = frmMain.curGrid.CurY

        If sdir = XGrid.Direction.Down Then
            For y As Integer = SearchY To SearchY + l - 1
                ' In setting mode the pattern uses the Letter values, otherwise the solver's
                ' Answer values; Nothing, the null character, marks an empty square.
                If frmMain.curGrid.Setting Then
                    If frmMain.curGrid.sqGrid(y, SearchX).Letter = Nothing Then
                        s = s & "?"
                    Else
                        s = s & frmMain.curGrid.sqGrid(y, SearchX).Letter
                    End If
                Else
                    If frmMain.curGrid.sqGrid(y, SearchX).Answer = Nothing Then
                        s = s & "?"
                    Else
                        s = s & frmMain.curGrid.sqGrid(y, SearchX).Answer
                    End If
                End If
            Next
        Else
            For x As Integer = SearchX To SearchX + l - 1
                If frmMain.curGrid.Setting Then
                    If frmMain.curGrid.sqGrid(SearchY, x).Letter = Nothing Then
                        s = s & "?"
                    Else
                        s = s & frmMain.curGrid.sqGrid(SearchY, x).Letter
                    End If
                Else
                    If frmMain.curGrid.sqGrid(SearchY, x).Answer = Nothing Then
                        s = s & "?"
                    Else
                        s = s & frmMain.curGrid.sqGrid(SearchY, x).Answer
                    End If
                End If
            Next
        End If

        MakeSearch = s
    End Function

    Private Sub frmSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' wp must be set before FillList so the list starts at the word minimum of 3.
        wp = "W"

        FillList()

        ' The dialog is preset from the current clue only when Setting is False and CurOpt is
        ' "B24"; checking a radio button here fires its handler, which updates SearchDir.
        If Setting = False Then
            If CurOpt = "B24" Then
                With frmMain.curGrid
                    If .CurClueDir = XGrid.Direction.Across Then
                        optAcross.Checked = True
                        optDown.Checked = False
                    Else
                        optAcross.Checked = False
                        optDown.Checked = True
                    End If
                    ' Preselects the current clue's length; if no item matches, nothing is
                    ' selected and l stays 0 from FillList.
                    For i As Integer = 0 To lbLength.Items.Count - 1
                        If lbLength.Items.Item(i) = .CurClueLen Then
                            lbLength.SelectedIndex = i
                            l = .CurClueLen
                            Exit For
                        End If
                    Next
                End With
            End If
        End If

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim SearchText As String
        Dim sl As Long
        Dim sp As Long
        Dim sql As String
        Dim d() As String

        ' Cleared first, so a refused or empty search leaves no stale results.
        frmMain.lbResults.Items.Clear()

        ' The pattern is read from the grid, so a length must be chosen that fits from the cursor.
        If l = 0 Or (SearchDir = XGrid.Direction.Across And frmMain.curGrid.CurX + l > frmMain.curGrid.sqAcross) Or _
            (SearchDir = XGrid.Direction.Down And frmMain.curGrid.CurY + l > frmMain.curGrid.sqDown) Then
            ' With a grid 15 squares across and CurX at 10, l = 5 passes and covers squares 10 to
            ' 14, but l = 6 gives 16 > 15 and is refused.
            MessageBox.Show("Please select a length that fits the grid", "Crossword", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly, False)
            Exit Sub
        End If

        If wp = "W" Then
            ' The '?' marks from MakeSearch serve as single-character wildcards in the LIKE match.
            SearchText = LCase(MakeSearch(SearchDir, l, wp))

            ' The table name is the length itself, so l = 5 with pattern "c?t?s" yields SELECT
            ' word from 5 WHERE word like 'c?t?s'. Any apostrophe in the pattern is doubled so
            ' that it stays inside the quoted literal.
            d = New String() {"SELECT word from ", CStr(l), " WHERE word like '", Replace(SearchText, "'", "''"), "'"}
            sql = Join(d, "")
            MySet = wDB.OpenRecordset(sql)
            If MySet.RecordCount = 0 Then
                MessageBox.Show("Sorry - Thear are no words that match " & SearchText, "Crossword", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly, False)
                MySet.Close()
                Exit Sub
            End If

            ' Rows are listed in recordset order, and only the first field, word, is read from
            ' each.
            MySet.MoveFirst()

            Do While MySet.EOF = False
                frmMain.lbResults.Items.Add(MySet.Fields(0).Value)
                MySet.MoveNext()
            Loop
        Else
            SearchText = LCase(MakeSearch(SearchDir, l, wp))
            ' Selects every column because the loop below needs both the phrase and spval fields.
            d = New String() {"SELECT * from ", CStr(l), " WHERE phrase like '", Replace(SearchText, "'", "''"), "'"}
            sql = Join(d, "")
            MySet = pDB.OpenRecordset(sql)
            If MySet.RecordCount = 0 Then
                MessageBox.Show("Sorry - Thear are no phrases that match " & SearchText, "Crossword", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly, False)
                MySet.Close()
                Exit Sub
            End If

            MySet.MoveFirst()

            Do While MySet.EOF = False
                ' Each stored phrase goes to ReturnPhrase together with its spval value, the count
                ' CountSpaces gives for that value and a space, and the returned text is what gets
                ' listed.
                sl = CountSpaces(MySet.Fields("spval").Value)
                sp = MySet.Fields("spval").Value
                SearchText = ReturnPhrase(CInt(sl), sp, CStr(MySet.Fields("phrase").Value), " ")
                frmMain.lbResults.Items.Add(SearchText)
                MySet.MoveNext()
            Loop
        End If
        MySet.Close()

        ' Shows the results, lets pending UI messages run, then disposes the dialog, so nothing on
        ' this form can be used after this point.
        frmMain.TabControl1.SelectTab("Results")
        Application.DoEvents()
        Me.Dispose()
    End Sub

    Private Sub optAcross_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAcross.CheckedChanged
        If optAcross.Checked Then
            ' The two direction handlers mirror each other, so SearchDir follows whichever button
            ' ends up checked.
            SearchDir = XGrid.Direction.Across
        Else
            SearchDir = XGrid.Direction.Down
        End If
    End Sub

    Private Sub optDown_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDown.CheckedChanged
        If optDown.Checked Then
            SearchDir = XGrid.Direction.Down
        Else
            SearchDir = XGrid.Direction.Across
        End If
    End Sub

    Private Sub lbLength_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbLength.Click, lbLength.SelectedIndexChanged
        ' Handles both Click and SelectedIndexChanged, so setting SelectedIndex in code also
        ' updates l.
        l = CInt(Val(lbLength.SelectedItem))
    End Sub

    ''' <summary>
    ''' Rebuilds the length choices from the minimum, 3 for words or 8 for phrases, up to sqAcross
    ''' for either direction, clears l and syncs SearchDir. If the minimum exceeds sqAcross, the
    ''' list stays empty.
    ''' </summary>
    Private Sub FillList()
        Dim sqG As Integer
        Dim minL As Integer

        lbLength.Items.Clear()
        l = 0
        If wp = "W" Then
            minL = 3
        Else
            minL = 8
        End If

        sqG = frmMain.curGrid.sqAcross

        If optAcross.Checked Then
            SearchDir = XGrid.Direction.Across
        Else
            SearchDir = XGrid.Direction.Down
        End If

        For i As Integer = minL To sqG
            lbLength.Items.Add(i)
        Next
    End Sub

    Private Sub optWords_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optWords.CheckedChanged
        If optWords.Checked Then
            wp = "W"
        Else
            wp = "P"
        End If
        ' Words and phrases have lengths of their own.
        FillList()
    End Sub

    Private Sub optPhrases_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optPhrases.CheckedChanged
        ' Reads optWords rather than optPhrases, so wp comes out the same whichever handler runs;
        ' only optWords_CheckedChanged rebuilds the length list.
        If optWords.Checked Then
            wp = "W"
        Else
            wp = "P"
        End If
    End Sub
End Class
