Imports WindowsControlLibrary1

Public Class XGridTests
    ''' <summary>A 5 by 5 grid of the given style, drawn on a window.</summary>
    Private Shared Function NewGrid(ByVal Style As XGrid.GridStyle) As XGrid
        Dim g As New XGrid
        g.gStyle = Style
        g.sqAcross = 5
        g.sqDown = 5
        g.SetSize()
        g.CreateControl()
        g.Draw()
        Return g
    End Function

    ''' <summary>
    ''' A grid of the style stored as grid Num, with a block at (0,2) and its mirror (4,2), and a
    ''' letter in every other square.
    ''' </summary>
    Private Shared Function FullGrid(ByVal Num As Integer, ByVal Style As XGrid.GridStyle) As XGrid
        NewFolder()
        Query("INSERT INTO Grid (gXword, gX, gY, gType) VALUES (" & Num & ", 5, 5, " & CInt(Style) & ")")
        Dim g As XGrid = NewGrid(Style)
        g.GridNum = Num
        g.CurY = 0 : g.CurX = 2 : g.FillBlock()
        For y As Integer = 0 To 4
            For x As Integer = 0 To 4
                g.CurY = y
                g.CurX = x
                If g.sqGrid(y, x).EndOf = XGrid.EndWords.None Then g.AddLetter(Chr(65 + x))
            Next
        Next
        Return g
    End Function

    <Fact>
    Public Sub NumberingWritesOneClueRowPerEntry()
        ' Blocks at (0,2) and its mirror (4,2): rows 0 and 4 hold two 2-letter entries.
        Dim g As XGrid = FullGrid(7, XGrid.GridStyle.Blocks)
        Assert.True(g.GridIsFull)
        g.NumberGrid()

        Assert.Equal(1, g.sqGrid(0, 0).ClueNum)
        Assert.Equal(2, g.sqGrid(0, 1).ClueNum)
        Assert.Equal(3, g.sqGrid(0, 3).ClueNum)
        Assert.Equal(5, g.sqGrid(1, 0).ClueNum)
        Dim Rows As DataTable = Query("SELECT cAD, cNum, cLength, cClue FROM Clues WHERE cXword=7 ORDER BY cAD, cNum")
        Dim Got As New List(Of String)
        For Each r As DataRow In Rows.Rows
            Got.Add(r("cAD") & r("cNum") & "/" & r("cLength"))
        Next
        Assert.Equal("A1/2 A3/2 A5/5 A7/5 A8/5 A9/2 A10/2 D1/5 D2/5 D3/5 D4/5 D6/3", String.Join(" ", Got))
        Assert.Equal(" 1 (2)", Rows.Rows(0)("cClue"))
        Assert.True(CBool(Query("SELECT gClues FROM Grid WHERE gXword=7").Rows(0)(0)))
        ' A skeleton's clue rows are numbered ones too, replaced at each numbering.
        g.gStyle = XGrid.GridStyle.Skeleton
        g.NumberGrid()
        g.NumberGrid()
        Assert.Equal(12, Query("SELECT * FROM Clues WHERE cXword=7").Rows.Count)
        Assert.Equal(0, Query("SELECT * FROM AlphaClues").Rows.Count)
    End Sub

    <Fact>
    Public Sub AlphabeticGridWritesAlphaClueRowsByStartLetter()
        Dim g As XGrid = FullGrid(3, XGrid.GridStyle.BlocksAlpha)
        g.NumberGrid()
        Dim Rows As DataTable = Query("SELECT cAD, cLetter, cClue, cLength FROM AlphaClues WHERE cXword=3 ORDER BY cNum")
        Assert.Equal(12, Rows.Rows.Count)
        Assert.Equal("A", Rows.Rows(0)("cAD"))
        Assert.Equal("A", Rows.Rows(0)("cLetter"))
        Assert.Equal("A (2)", Rows.Rows(0)("cClue"))
        Assert.Equal(0, Query("SELECT * FROM Clues").Rows.Count)
    End Sub

    <Fact>
    Public Sub BlockLandsOnItsMirrorSquare()
        Dim g As XGrid = NewGrid(XGrid.GridStyle.Blocks)
        g.CurY = 1 : g.CurX = 0 : g.FillBlock()
        Assert.Equal(XGrid.EndWords.Block, g.sqGrid(3, 4).EndOf)
        g.CurY = 1 : g.CurX = 0 : g.DelBlock()
        Assert.Equal(XGrid.EndWords.None, g.sqGrid(3, 4).EndOf)
        g.Symmetry = False
        g.CurY = 1 : g.CurX = 0 : g.FillBlock()
        Assert.Equal(XGrid.EndWords.None, g.sqGrid(3, 4).EndOf)
        ' A grid larger than the first 15 by 15 is sized by its properties alone.
        Dim Big As New XGrid With {.sqAcross = 21, .sqDown = 21}
        Big.CreateControl()
        Big.Draw()
        Big.CurY = 20 : Big.CurX = 20 : Big.FillBlock()
        Assert.Equal(XGrid.EndWords.Block, Big.sqGrid(0, 0).EndOf)
    End Sub

    <Fact>
    Public Sub KeyAfterAClickOutsideTheSquaresLeavesTheGridAsItWas()
        Dim g As XGrid = NewGrid(XGrid.GridStyle.Blocks)
        Ui.CallPrivate(g, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5 * g.SqWidth, 5, 0))
        Assert.Equal(-1, g.CurX)
        Ui.CallPrivate(g, "ProcessCmdKey", New Message(), Keys.A)
        Assert.False(g.Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub BarLandsOnItsMirrorEdge()
        Dim g As XGrid = NewGrid(XGrid.GridStyle.Bars)
        ' A bar right of (2,1) turns half round to the left edge of (2,3), the right edge of (2,2).
        g.CurY = 2 : g.CurX = 1 : g.AddBar(XGrid.EndWords.BarVert)
        Assert.Equal(XGrid.EndWords.BarVert, g.sqGrid(2, 1).EndOf)
        Assert.Equal(XGrid.EndWords.BarVert, g.sqGrid(2, 2).EndOf)
        ' A bar under (0,1) maps to the bottom of (3,3).
        g.CurY = 0 : g.CurX = 1 : g.AddBar(XGrid.EndWords.BarHoriz)
        Assert.Equal(XGrid.EndWords.BarHoriz, g.sqGrid(3, 3).EndOf)
        g.CurY = 0 : g.CurX = 1 : g.DelBar(XGrid.EndWords.BarHoriz)
        Assert.Equal(XGrid.EndWords.None, g.sqGrid(3, 3).EndOf)
    End Sub
End Class
