''' <summary>
''' Draws and edits a crossword grid on a Windows Forms control, holding each square's state in
''' sqGrid, indexed row first. Editing methods act on the square at CurX and CurY: they paint
''' directly through short-lived Graphics objects, update sqGrid, repeat the change on the mirror
''' square from getSymmetry and set NeedSave. Draw must run before clicks or painting, since it
''' records each square's pixel box. Timer1 flashes the cursor square, HiLightClue marks a whole
''' entry for PaintWord, and NumberGrid, once GridIsFull is True, numbers the entries and has
''' GenerateClues write clue rows through DAO.
''' </summary>
Public Class XGrid
    ''' <summary>
    ''' Marks kept in each square's EndOf. Block is a filled square; BarVert and BarHoriz are bars
    ''' drawn along a square's right and bottom edges, BarBoth is both, and BarDot is the small
    ''' corner mark AddDot draws where bars meet. Across entries end at BarVert or BarBoth, down
    ''' entries at BarHoriz or BarBoth.
    ''' </summary>
    Public Enum EndWords
        None
        Block
        BarVert
        BarHoriz
        BarBoth
        BarDot
        BlockNotShown
    End Enum
    Public Enum Direction
        Across
        Down
    End Enum
    ''' <summary>
    ''' Bars grids end entries with EndOf bars, and the other styles end them with Block squares;
    ''' most methods branch on Bars alone. BlocksAlpha keys clues by a start letter instead of a
    ''' number, and Skeleton also tracks BlockShown and NumShown per square.
    ''' </summary>
    Public Enum GridStyle
        Blocks
        Bars
        BlocksAlpha
        Skeleton
        NumberPuzzle
    End Enum
    ''' <summary>
    ''' One grid square. sRect is its pixel box from Draw, and Filled is set by a block or by any
    ''' bar. Letter is the set-up letter and Answer the solver's. ClueNum is 0 when unnumbered and
    ''' -1 while NumberGrid marks entry starts. BlockShown and NumShown are used by Skeleton grids.
    ''' </summary>
    Public Structure Sq
        Dim sRect As Rectangle
        Dim Filled As Boolean
        Dim EndOf As EndWords
        Dim Letter As Char
        Dim Answer As Char
        Dim ClueNum As Integer
        Dim BlockShown As Boolean
        Dim NumShown As Boolean
    End Structure
    ''' <summary>
    ''' Opened by GenerateClues and closed at its end; both MakeClue overloads write through it and
    ''' so must run only while it is open.
    ''' </summary>
    Friend cDB As DAO.Database
    Friend MySet As DAO.Recordset 'recordset of Xwords
    ''' <summary>
    ''' Indexed as (row, column), so every lookup passes CurY before CurX; either size setter
    ''' discards all contents.
    ''' </summary>
    Public sqGrid(,) As Sq
    ''' <summary>
    ''' Squares currently painted in the highlight colour by HiLightClue or HiLightClueAlpha.
    ''' UnHiLightClue pops each one and restores it, so a square highlighted without being pushed
    ''' here stays highlighted.
    ''' </summary>
    Public HiLight As New Stack(Of Point)

    Private newSqAcross As Integer = 15
    Public Property sqAcross() As Integer
        Set(ByVal value As Integer)
            ' Squares are 32 pixels when the count is 20 or less and 24 beyond that. sqDown sets
            ' the same pair, so whichever setter runs last decides: sqAcross 15 and then sqDown 21
            ' gives 24. sqGrid is made anew, empty, for the new size.
            newSqAcross = value
            ReDim sqGrid(newSqDown, newSqAcross)
            If newSqAcross <= 20 Then
                SqHeight = 32
                SqWidth = 32
            Else
                SqHeight = 24
                SqWidth = 24
            End If
        End Set
        Get
            Return newSqAcross
        End Get
    End Property
    Private newSqDown As Integer = 15
    Public Property sqDown() As Integer
        Set(ByVal value As Integer)
            newSqDown = value
            ReDim sqGrid(newSqDown, newSqAcross)
            If newSqDown <= 20 Then
                SqHeight = 32
                SqWidth = 32
            Else
                SqHeight = 24
                SqWidth = 24
            End If
        End Set
        Get
            Return newSqDown
        End Get
    End Property
    Private newStyle As GridStyle = GridStyle.Blocks
    Public Property gStyle() As GridStyle
        Set(ByVal value As GridStyle)
            newStyle = value
        End Set
        Get
            Return newStyle
        End Get
    End Property

    ''' <summary>
    ''' Key of this grid in the database: GenerateClues deletes and inserts Clues or AlphaClues rows
    ''' whose cxword equals it and updates the Grid row whose gXword matches.
    ''' </summary>
    Private newGridNum As Long
    Public Property GridNum() As Long
        Set(ByVal value As Long)
            newGridNum = value
        End Set
        Get
            Return newGridNum
        End Get
    End Property

    ''' <summary>
    ''' Pixel size of a square. It starts at 24 and is changed by the sqAcross and sqDown setters or
    ''' by a caller, so a new control with the 15 by 15 default keeps 24 until one of those setters
    ''' runs.
    ''' </summary>
    Private newSqWidth As Integer = 24
    Public Property SqWidth() As Integer
        Get
            Return newSqWidth
        End Get
        Set(ByVal value As Integer)
            newSqWidth = value

        End Set
    End Property


    Private newSqHeight As Integer = 24
    Public Property SqHeight() As Integer
        Get
            Return newSqHeight
        End Get
        Set(ByVal value As Integer)
            newSqHeight = value
        End Set
    End Property

    ''' <summary>
    ''' Column of the cursor square, or -1 when CalcXY found no square. The property is Integer but
    ''' the backing field is Short, so a value outside the Short range raises an overflow on
    ''' assignment. Most drawing methods read CurX and CurY instead of taking arguments, so callers
    ''' move the cursor before calling them.
    ''' </summary>
    Private newCurX As Short = 0
    Public Property CurX() As Integer
        Get
            Return newCurX
        End Get
        Set(ByVal value As Integer)
            newCurX = value
        End Set
    End Property
    Private newNumLetters As Integer
    Public Property NumLetters() As Integer
        Get
            Return newNumLetters
        End Get
        Set(ByVal value As Integer)
            newNumLetters = value
        End Set
    End Property
    ''' <summary>
    ''' Length of the entry last highlighted, counted by HiLightClue or HiLightClueAlpha; PaintWord
    ''' writes exactly this many letters.
    ''' </summary>
    Private newCurClueLen As Integer = 0
    Public Property CurClueLen() As Integer
        Get
            Return newCurClueLen
        End Get
        Set(ByVal value As Integer)
            newCurClueLen = value
        End Set
    End Property

    Private newCurY As Short = 0
    Public Property CurY() As Integer
        Get
            Return newCurY
        End Get
        Set(ByVal value As Integer)
            newCurY = value
        End Set
    End Property

    ''' <summary>
    ''' Clue number FindClue searches for; the first square in reading order whose ClueNum equals it
    ''' becomes the entry start.
    ''' </summary>
    Private newCurClue As Integer = 0
    Public Property CurClue() As Integer
        Get
            Return newCurClue
        End Get
        Set(ByVal value As Integer)
            newCurClue = value
        End Set
    End Property
    ''' <summary>
    ''' Direction used by the highlight walks, FindClueAlpha and PaintWord.
    ''' </summary>
    Private newCurClueDir As Direction
    Public Property CurClueDir() As Direction
        Get
            Return newCurClueDir
        End Get
        Set(ByVal value As Direction)
            newCurClueDir = value
        End Set
    End Property

    Private newTitle As String = "Title goes here"
    Public Property Title() As String
        Get
            Return newTitle
        End Get
        Set(ByVal value As String)
            newTitle = value
        End Set
    End Property
    Private newPreamble As String
    Public Property Preamble() As String
        Get
            Return newPreamble
        End Get
        Set(ByVal value As String)
            newPreamble = value
        End Set
    End Property

    Private newgName As String
    Public Property gName() As String
        Get
            Return newgName
        End Get
        Set(ByVal value As String)
            newgName = value
        End Set
    End Property

    Private newClues As Boolean = False
    Private newClueItalics As Boolean = False
    Public Property ClueItalics() As Boolean
        Get
            Return newClueItalics
        End Get
        Set(ByVal value As Boolean)
            newClueItalics = value
        End Set
    End Property
    Private newScore As Boolean = False
    Public Property Score() As Boolean
        Get
            Return newScore
        End Get
        Set(ByVal value As Boolean)
            newScore = value
        End Set
    End Property
    ''' <summary>
    ''' When False, getSymmetry returns (-1, -1) and edits touch only the cursor square.
    ''' </summary>
    Private newSymmetry As Boolean = True
    Public Property Symmetry() As Boolean
        Get
            Return newSymmetry
        End Get
        Set(ByVal value As Boolean)
            newSymmetry = value
        End Set
    End Property
    Public Property Clues() As Boolean
        Get
            Return newClues
        End Get
        Set(ByVal value As Boolean)
            newClues = value
        End Set
    End Property
    ''' <summary>
    ''' Cached result of IsFull, refreshed by the letter and block edits; NumberGrid refuses to run
    ''' while it is False.
    ''' </summary>
    Private newGridIsFull As Boolean = False
    Public Property GridIsFull() As Boolean
        Get
            Return newGridIsFull
        End Get
        Set(ByVal value As Boolean)
            newGridIsFull = value
        End Set
    End Property
    ''' <summary>
    ''' Set True by the drawing edits; in this class only ClearGrid sets it back to False.
    ''' </summary>
    Private newNeedSave As Boolean = False
    Public Property NeedSave() As Boolean
        Get
            Return newNeedSave
        End Get
        Set(ByVal value As Boolean)
            newNeedSave = value
        End Set
    End Property
    ''' <summary>
    ''' True while the grid is being set up and False while it is being solved. AddLetter,
    ''' DelLetter, HideX, RePaint and FillRestBlocks use it to choose between Letter and Answer, and
    ''' deletions recount GridIsFull only during setting.
    ''' </summary>
    Private newSetting As Boolean = True
    Public Property Setting() As Boolean
        Get
            Return newSetting
        End Get
        Set(ByVal value As Boolean)
            newSetting = value
        End Set
    End Property

    Private newLineColour As Pen = Pens.Black
    Public Property LineColour() As Pen
        Get
            Return newLineColour
        End Get
        Set(ByVal value As Pen)
            newLineColour = value
        End Set
    End Property

    Private newFillColour As SolidBrush = Brushes.Red
    Public Property FillColour() As SolidBrush
        Get
            Return newFillColour
        End Get
        Set(ByVal value As SolidBrush)
            newFillColour = value
        End Set
    End Property

    Private newBackGroundColour As SolidBrush = Brushes.White
    Public Property BackGroundColour() As SolidBrush
        Get
            Return newBackGroundColour
        End Get
        Set(ByVal value As SolidBrush)
            newBackGroundColour = value
        End Set
    End Property

    Private newHiLightColour As SolidBrush = Brushes.Orange
    Public Property HiLightColour() As SolidBrush
        Get
            Return newHiLightColour
        End Get
        Set(ByVal value As SolidBrush)
            newHiLightColour = value
        End Set
    End Property

    Private newTextColour As SolidBrush = Brushes.Black
    Public Property TextColour() As SolidBrush
        Get
            Return newTextColour
        End Get
        Set(ByVal value As SolidBrush)
            newTextColour = value
        End Set
    End Property

    Public Sub New()
        InitializeComponent()
        ' sqGrid gets upper bounds sqDown and sqAcross, so each dimension has one spare index
        ' beyond the drawn grid (16 by 16 for the 15 by 15 default). Lookups of the next square at
        ' the last column or row, and the inclusive loops in AnyAnswers, land on that spare cell.
        ' Setting sqDown or sqAcross later makes the array anew in the same way.
        ReDim sqGrid(sqDown, sqAcross)
    End Sub

    ''' <summary>
    ''' Paints the whole client area in the background colour at once, then Invalidate queues a
    ''' normal repaint of the control. sqGrid is left unchanged.
    ''' </summary>
    Public Sub Cls()
        Dim g As Graphics
        Dim Rect As Rectangle

        g = Graphics.FromHwnd(Me.Handle)
        With Rect
            .X = 0
            .Y = 0
            .Width = Me.Width
            .Height = Me.Height
        End With
        g.FillRectangle(BackGroundColour, Rect)

        Me.Invalidate()
        g.Dispose()
    End Sub

    ''' <summary>
    ''' Draws the outline of every square and stores its pixel box in sRect, which CalcXY and all
    ''' painting methods read, so Draw must run again after the grid size or square size changes.
    ''' Filled is reset, but EndOf, Letter and ClueNum are kept and are not redrawn here.
    ''' </summary>
    Public Sub Draw()
        Dim g As Graphics
        Dim Sq As Rectangle
        Dim i As Integer
        Dim i2 As Integer

        g = Graphics.FromHwnd(Me.Handle)
        With Sq
            .Width = SqWidth
            .Height = SqHeight
        End With
        For i = 0 To sqDown - 1
            For i2 = 0 To sqAcross - 1
                With Sq
                    ' Boxes abut: with 32-pixel squares, row 1, column 2 starts at (64, 32).
                    ' DrawRectangle covers Width + 1 pixels, so neighbouring squares share an edge
                    ' line.
                    .X = i2 * SqWidth
                    .Y = i * SqHeight
                End With
                g.DrawRectangle(LineColour, Sq)
                sqGrid(i, i2).sRect = Sq
                sqGrid(i, i2).Filled = False


            Next i2
        Next i
        g.Dispose()

    End Sub
    ''' <summary>
    ''' The extra pixel holds the last grid line: 15 squares of 32 pixels give 481. Call it after
    ''' the square size changes so the control fits the grid.
    ''' </summary>
    Public Sub SetSize()
        Me.Width = SqWidth * sqAcross + 1
        Me.Height = SqHeight * sqDown + 1
    End Sub
    ''' <summary>
    ''' Handles arrow keys before normal key processing. The flashing is stopped and the current
    ''' square restored, the cursor moves with wrap-around, and the timer restarts so the new square
    ''' flashes. Returning True consumes the key; other keys return False and are passed on.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Dim retval As Boolean = False

        ' A click outside the squares leaves no cursor square, and the key gets normal handling.
        If CurX < 0 Then Return False
        DelHiLight()
        RePaint()
        Timer1.Enabled = False
        Select Case keyData
            ' Right from the last column wraps to column 0 of the next row, and from the
            ' bottom-right square back to (0, 0).
            Case Keys.Right
                CurX = CurX + 1
                If CurX = sqAcross Then
                    CurX = 0
                    CurY = CurY + 1
                    If CurY = sqDown Then
                        CurY = 0
                    End If

                End If
                retval = True
            ' Left from column 0 goes to the last column and also one row down, wrapping past the
            ' last row to row 0.
            Case Keys.Left
                CurX = CurX - 1
                If CurX = -1 Then
                    CurX = sqAcross - 1
                    CurY = CurY + 1
                    If CurY = sqDown Then
                        CurY = 0
                    End If
                End If
                retval = True
            ' Up from row 0 stays on row 0 and moves one column right, wrapping at the last column
            ' to column 0.
            Case Keys.Up
                CurY = CurY - 1
                If CurY = -1 Then
                    CurY = 0
                    CurX = CurX + 1
                    If CurX = Me.sqAcross Then
                        CurX = 0
                    End If
                End If
                retval = True
            ' Down from the last row returns to row 0 of the next column, wrapping to column 0.
            Case Keys.Down
                CurY = CurY + 1
                If CurY = Me.sqDown Then
                    CurY = 0
                    CurX = CurX + 1
                    If CurX = sqAcross Then
                        CurX = 0
                    End If
                End If
                retval = True
        End Select
        Timer1.Enabled = True
        Return retval
    End Function
    Private Sub XGrid_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick
        CalcXY(sender, e)
    End Sub
    ''' <summary>
    ''' MouseDown comes before MouseClick, so the flashing square is restored here while CurX and
    ''' CurY still name it; MouseClick then moves the cursor through CalcXY.
    ''' </summary>
    Private Sub XGrid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        If Timer1.Enabled Then 'we are hiliting - stop
            Timer1.Enabled = False

            DelHiLight()
            RePaint()
        End If
    End Sub

    ''' <summary>
    ''' Finds the square whose sRect holds the click and makes it the cursor, or leaves both at -1.
    ''' Rectangle.Contains excludes the right and bottom edges, so a pixel on a shared line belongs
    ''' to the square to its right or below, and the final line at x = SqWidth * sqAcross matches no
    ''' square. Before Draw every sRect is empty and nothing matches.
    ''' </summary>
    Public Sub CalcXY(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim MyPt As Point
        MyPt.X = e.X
        MyPt.Y = e.Y
        Me.CurY = -1
        Me.CurX = -1
        For ii As Integer = 0 To Me.sqDown - 1
            For i As Integer = 0 To Me.sqAcross - 1
                If sqGrid(ii, i).sRect.Contains(MyPt) Then
                    Me.CurX = i
                    Me.CurY = ii
                    Exit Sub
                End If
            Next i
        Next ii
    End Sub
    Private Sub p_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        CalcXY(sender, e) 'may have found which square we are in
        Me.RaiseMouseEvent(MousePosition, e)

    End Sub
    ''' <summary>
    ''' Paints the cursor square and its mirror as blocks and records them as Block. The fill is
    ''' inset one pixel so the outline from Draw survives: for a box at (32, 0) with 32-pixel
    ''' squares it covers x 33 to 63. GridIsFull is recomputed afterwards because blocks count as
    ''' full squares in block styles.
    ''' </summary>
    Public Sub FillBlock()
        Dim g As Graphics
        Dim mySym As Point
        Dim sRect As Rectangle

        g = Graphics.FromHwnd(Me.Handle)
        Me.pbCross.Visible = False
        sRect = sqGrid(Me.CurY, Me.CurX).sRect
        With sRect
            .X = .X + 1
            .Y = .Y + 1
            .Width = Me.SqWidth - 1
            .Height = Me.SqHeight - 1
        End With

        g.FillRectangle(Me.FillColour, sRect)
        sqGrid(Me.CurY, Me.CurX).Filled = True
        If gStyle = GridStyle.Skeleton Then
            sqGrid(Me.CurY, Me.CurX).BlockShown = True
        End If

        sqGrid(Me.CurY, Me.CurX).EndOf = EndWords.Block
        'now do symmetry
        mySym = getSymmetry(EndWords.Block)
        ' getSymmetry gives (-1, -1) when symmetry is off. At the centre of an odd-sized grid the
        ' mirror is the cursor square itself, which is simply filled twice.
        If ((Not mySym.X = -1) And (Not mySym.Y = -1)) Then
            sRect = sqGrid(mySym.Y, mySym.X).sRect
            With sRect
                .X = .X + 1
                .Y = .Y + 1
                .Width = Me.SqWidth - 1
                .Height = Me.SqHeight - 1
            End With

            g.FillRectangle(Me.FillColour, sRect)
            sqGrid(mySym.Y, mySym.X).Filled = True
            sqGrid(mySym.Y, mySym.X).EndOf = EndWords.Block
        End If
        g.Dispose()
        Me.GridIsFull = IsFull()
        Me.NeedSave = True


    End Sub
    ''' <summary>
    ''' Undoes FillBlock on the cursor square and its mirror, painting the interior back to the
    ''' background, which also removes any letter or number drawn there. Invalidate then queues a
    ''' full repaint of the control.
    ''' </summary>
    Public Sub DelBlock()
        Dim g As Graphics
        Dim mySym As Point
        Dim sRect As Rectangle

        g = Graphics.FromHwnd(Me.Handle)
        sRect = sqGrid(Me.CurY, Me.CurX).sRect
        With sRect
            .X = .X + 1
            .Y = .Y + 1
            .Width = Me.SqWidth - 1
            .Height = Me.SqHeight - 1
        End With
        g.FillRectangle(Me.BackGroundColour, sRect)
        sqGrid(Me.CurY, Me.CurX).Filled = False
        sqGrid(Me.CurY, Me.CurX).EndOf = EndWords.None
        If gStyle = GridStyle.Skeleton Then
            sqGrid(Me.CurY, Me.CurX).BlockShown = False
        End If
        mySym = getSymmetry(EndWords.Block)
        If Not mySym.X = -1 Then ' there is a mirror
            sRect = sqGrid(mySym.Y, mySym.X).sRect
            With sRect
                .X = .X + 1
                .Y = .Y + 1
                .Width = Me.SqWidth - 1
                .Height = Me.SqHeight - 1
            End With
            g.FillRectangle(Me.BackGroundColour, sRect)
            sqGrid(mySym.Y, mySym.X).Filled = False
            sqGrid(mySym.Y, mySym.X).EndOf = EndWords.None
        End If
        g.Dispose()
        If Setting Then
            GridIsFull = False
            GridIsFull = Me.IsFull
        End If
        Me.NeedSave = True
        Me.Invalidate()

    End Sub
    ''' <summary>
    ''' Draws a 4 by 4 mark in the bottom-right corner of square (MyY, MyX), the corner where a
    ''' right bar and a bottom bar would meet. A square that already carries a block or a bar keeps
    ''' its EndOf and gets no mark; only None or BarDot squares become BarDot.
    ''' </summary>
    Public Sub AddDot(ByVal MyY As Integer, ByVal MyX As Integer)
        Dim g As Graphics
        Dim sRect As Rectangle

        g = Graphics.FromHwnd(Me.Handle)
        If ((Not Me.sqGrid(MyY, MyX).EndOf = XGrid.EndWords.None) And (Not Me.sqGrid(MyY, MyX).EndOf = EndWords.BarDot)) Then

            Exit Sub 'we don't need a dot
        End If
        sRect = sqGrid(MyY, MyX).sRect
        With sRect
            ' With 32-pixel squares and a box at (0, 0), the mark covers x and y 28 to 31, the
            ' same strip the bars use.
            .X = .X + Me.SqWidth - 4
            .Y = .Y + Me.SqHeight - 4
            .Width = 4
            .Height = 4

        End With
        g.FillRectangle(Me.FillColour, sRect)
        sqGrid(MyY, MyX).EndOf = EndWords.BarDot
        g.Dispose()
        NeedSave = True
    End Sub

    ''' <summary>
    ''' Erases the corner mark only from a BarDot square and sets it back to None; any other square
    ''' is left alone, so callers need not check first.
    ''' </summary>
    Public Sub DelDot(ByVal MyY As Integer, ByVal MyX As Integer)
        Dim g As Graphics
        Dim sRect As Rectangle


        g = Graphics.FromHwnd(Me.Handle)
        If Not Me.sqGrid(MyY, MyX).EndOf = EndWords.BarDot Then
            Exit Sub
        End If

        sRect = sqGrid(MyY, MyX).sRect
        With sRect
            .X = .X + Me.SqWidth - 4
            .Y = .Y + Me.SqHeight - 4
            .Width = 4
            .Height = 4
        End With
        g.FillRectangle(Me.BackGroundColour, sRect)
        sqGrid(MyY, MyX).EndOf = EndWords.None
        g.Dispose()

    End Sub
    ''' <summary>
    ''' Draws bar b on the cursor square, merges it into EndOf, and does the same on the mirror
    ''' square when Symmetry is on. BarBoth is done as two single-bar calls, each handling its own
    ''' mirror, and BarDot goes to AddDot. Any other value draws nothing but still sets NeedSave,
    ''' which matters because RePaint passes a square's EndOf straight in.
    ''' </summary>
    Public Sub AddBar(ByVal b As EndWords)
        Dim g As Graphics
        Dim mySym As Point
        Dim sRect As Rectangle

        g = Graphics.FromHwnd(Me.Handle)

        sRect = sqGrid(Me.CurY, Me.CurX).sRect
        With sRect
            Select Case b
                Case EndWords.BarVert
                    ' The strip starts 28 pixels in: with 32-pixel squares it is the right 4
                    ' pixels, x 28 to 31 of the box, full height less the top line.
                    .X = .X + 28
                    .Y = .Y + 1
                    .Width = Me.SqWidth - 28
                    .Height = Me.SqHeight - 1
                    ' When the square up and to the right has a bottom bar, that bar and the new
                    ' right bar meet at the bottom-right corner of the square above, so a dot
                    ' fills that corner there.
                    If (Me.CurY > 0) And (Me.CurX < sqAcross) Then 'can't put a dot in a pos that doesn't exist
                        If (Me.sqGrid(CurY - 1, Me.CurX + 1).EndOf = EndWords.BarHoriz) Or _
                         (Me.sqGrid(CurY - 1, Me.CurX + 1).EndOf = EndWords.BarBoth) Then
                            Call Me.AddDot(CurY - 1, Me.CurX)
                        End If

                    End If

                    g.FillRectangle(Me.FillColour, sRect)
                    sqGrid(Me.CurY, Me.CurX).Filled = True
                    ' None becomes BarVert and BarHoriz becomes BarBoth; other values, such as
                    ' BarDot, keep their EndOf even though the strip is drawn.
                    Select Case sqGrid(Me.CurY, Me.CurX).EndOf
                        Case EndWords.None
                            sqGrid(Me.CurY, Me.CurX).EndOf = EndWords.BarVert
                        Case EndWords.BarVert
                            sqGrid(Me.CurY, Me.CurX).EndOf = EndWords.BarVert
                        Case EndWords.BarHoriz
                            sqGrid(Me.CurY, Me.CurX).EndOf = EndWords.BarBoth
                    End Select
                    ' The mirror of a right bar is the right bar of the square one column left of
                    ' the plain mirror, so the same grid line is covered on the other side; see
                    ' getSymmetry.
                    mySym = getSymmetry(EndWords.BarVert)
                    If Not mySym.X = -1 Then
                        sRect = sqGrid(mySym.Y, mySym.X).sRect
                        With sRect
                            .X = .X + 28
                            .Y = .Y + 1
                            .Width = Me.SqWidth - 28
                            .Height = Me.SqHeight - 1
                        End With
                        g.FillRectangle(Me.FillColour, sRect)
                        sqGrid(mySym.Y, mySym.X).Filled = True
                        Select Case sqGrid(mySym.Y, mySym.X).EndOf
                            Case EndWords.None
                                sqGrid(mySym.Y, mySym.X).EndOf = EndWords.BarVert
                            Case EndWords.BarVert
                                sqGrid(mySym.Y, mySym.X).EndOf = EndWords.BarVert
                            Case EndWords.BarHoriz
                                sqGrid(mySym.Y, mySym.X).EndOf = EndWords.BarBoth
                        End Select
                    End If

                Case EndWords.BarHoriz
                    If Me.CurY < Me.sqDown Then
                        .X = .X + 1
                        ' Bottom strip: with 32-pixel squares it covers y 28 to 31 of the box,
                        ' full width less the left line.
                        .Y = .Y + 28
                        .Width = Me.SqWidth - 1
                        .Height = 4
                        g.FillRectangle(Me.FillColour, sRect)
                        ' Here the check looks down and to the left: a right bar on that square
                        ' meets this bottom bar at the corner of the square to the left, which
                        ' gets the dot.
                        If (Me.CurX > 0) And (Me.CurY < Me.sqDown) Then 'check range
                            If (Me.sqGrid(CurY + 1, Me.CurX - 1).EndOf = EndWords.BarVert) Or _
                            (Me.sqGrid(CurY + 1, Me.CurX - 1).EndOf = EndWords.BarBoth) Then
                                Call Me.AddDot(CurY, Me.CurX - 1)
                            End If
                        End If


                        sqGrid(Me.CurY, Me.CurX).Filled = True 'its quicker to leave it at true
                        Select Case sqGrid(Me.CurY, Me.CurX).EndOf
                            Case EndWords.None
                                sqGrid(Me.CurY, Me.CurX).EndOf = EndWords.BarHoriz
                            Case EndWords.BarVert
                                sqGrid(Me.CurY, Me.CurX).EndOf = EndWords.BarBoth
                            Case EndWords.BarHoriz
                                sqGrid(Me.CurY, Me.CurX).EndOf = EndWords.BarHoriz
                        End Select
                        mySym = getSymmetry(EndWords.BarHoriz)
                        If (mySym.X >= 0) And (mySym.Y >= 0) Then
                            'there is a symmetrical part
                            sRect = sqGrid(mySym.Y, mySym.X).sRect
                            With sRect
                                .X = .X + 1
                                .Y = .Y + 28
                                .Width = Me.SqWidth - 1
                                .Height = 4
                            End With
                            g.FillRectangle(Me.FillColour, sRect)
                            sqGrid(mySym.Y, mySym.X).Filled = True 'its quicker to leave it at true
                            Select Case sqGrid(mySym.Y, mySym.X).EndOf
                                Case EndWords.None
                                    sqGrid(mySym.Y, mySym.X).EndOf = EndWords.BarHoriz
                                Case EndWords.BarVert
                                    sqGrid(mySym.Y, mySym.X).EndOf = EndWords.BarBoth
                                Case EndWords.BarHoriz
                                    sqGrid(mySym.Y, mySym.X).EndOf = EndWords.BarHoriz
                            End Select
                        End If
                    End If
                Case EndWords.BarBoth
                    ' Each recursive call opens and disposes its own Graphics, draws its own
                    ' mirror and updates EndOf, so the vertical pass turns None into BarVert and
                    ' the horizontal pass turns that into BarBoth.
                    AddBar(EndWords.BarVert)
                    AddBar(EndWords.BarHoriz)
                    mySym = getSymmetry(EndWords.BarBoth)
                Case EndWords.BarDot
                    AddDot(Me.CurY, Me.CurX)
            End Select
            g.Dispose()
            NeedSave = True

        End With
    End Sub
    ''' <summary>
    ''' Removes bar b from the cursor square and its mirror. Erasing one strip also clears the 4 by
    ''' 4 corner the two strips share, so when the other bar remains it is redrawn through AddBar.
    ''' The dot that AddBar placed beside the bar is removed as well.
    ''' </summary>
    Public Sub DelBar(ByVal b As EndWords)
        Dim g As Graphics
        Dim mySym As Point
        Dim myCur As New Point(CurX, CurY)
        Dim sRect As Rectangle

        g = Graphics.FromHwnd(Me.Handle)

        sRect = sqGrid(Me.CurY, Me.CurX).sRect
        With sRect
            Select Case b
                Case EndWords.BarVert
                    .X = .X + 28
                    .Y = .Y + 1
                    .Width = Me.SqWidth - 28
                    .Height = Me.SqHeight - 1
                    g.FillRectangle(Me.BackGroundColour, sRect)
                    Select Case sqGrid(Me.CurY, Me.CurX).EndOf
                        Case EndWords.BarVert
                            sqGrid(Me.CurY, Me.CurX).EndOf = EndWords.None
                            sqGrid(Me.CurY, Me.CurX).Filled = False
                        Case EndWords.BarHoriz
                            sqGrid(Me.CurY, Me.CurX).EndOf = EndWords.BarHoriz
                            AddBar(EndWords.BarHoriz)
                        ' EndOf is lowered to BarHoriz before AddBar runs, so AddBar's merge keeps
                        ' it at BarHoriz instead of restoring BarBoth. AddBar also redraws that
                        ' bar's mirror and sets NeedSave.
                        Case EndWords.BarBoth
                            sqGrid(Me.CurY, Me.CurX).EndOf = EndWords.BarHoriz
                            AddBar(EndWords.BarHoriz)
                            sqGrid(CurY, Me.CurX).Filled = False

                    End Select
                    ' AddBar put any dot for a right bar in the square above, so that is where it
                    ' is removed.
                    If Not (Me.CurY = 0) Then
                        If sqGrid(Me.CurY - 1, CurX).EndOf = EndWords.BarDot Then
                            Me.DelDot(CurY - 1, Me.CurX)
                        End If
                    End If
                    mySym = Me.getSymmetry(EndWords.BarVert)
                    If Not mySym.X = -1 Then
                        sRect = sqGrid(mySym.Y, mySym.X).sRect
                        With sRect
                            .X = .X + 28
                            .Y = .Y + 1
                            .Width = Me.SqWidth - 28
                            .Height = Me.SqHeight - 1
                        End With
                        g.FillRectangle(Me.BackGroundColour, sRect)

                        Select Case sqGrid(mySym.Y, mySym.X).EndOf
                            Case EndWords.BarVert
                                sqGrid(mySym.Y, mySym.X).EndOf = EndWords.None
                                sqGrid(mySym.Y, mySym.X).Filled = False
                            Case EndWords.BarHoriz
                                sqGrid(mySym.Y, mySym.X).EndOf = EndWords.BarHoriz
                                AddBar(EndWords.BarHoriz)
                            Case EndWords.BarBoth
                                sqGrid(mySym.Y, mySym.X).EndOf = EndWords.BarHoriz
                                ' AddBar draws at the cursor, so the cursor is moved to the mirror
                                ' square and back.
                                CurX = mySym.X
                                CurY = mySym.Y
                                AddBar(EndWords.BarHoriz)
                                CurX = myCur.X
                                CurY = myCur.Y
                                sqGrid(mySym.Y, mySym.X).Filled = False
                        End Select
                        If mySym.Y > 0 AndAlso sqGrid(mySym.Y - 1, mySym.X).EndOf = EndWords.BarDot Then
                            Me.DelDot(mySym.Y - 1, mySym.X) 'delete the dot
                        End If
                    End If
                Case EndWords.BarHoriz
                    .X = .X + 1
                    .Y = .Y + 28
                    .Width = Me.SqWidth - 1
                    .Height = 4
                    g.FillRectangle(Me.BackGroundColour, sRect)
                    sqGrid(Me.CurY, Me.CurX).Filled = False
                    ' For a lone right bar EndOf is set to None and AddBar then makes it BarVert
                    ' again and sets Filled back to True, so the cleared Filled does not stay on
                    ' squares that keep a right bar.
                    Select Case sqGrid(Me.CurY, Me.CurX).EndOf
                        Case EndWords.BarVert
                            sqGrid(Me.CurY, Me.CurX).EndOf = EndWords.None
                            AddBar(XGrid.EndWords.BarVert)
                        Case EndWords.BarHoriz
                            sqGrid(Me.CurY, Me.CurX).Filled = False
                            sqGrid(Me.CurY, Me.CurX).EndOf = EndWords.None
                        Case EndWords.BarBoth
                            sqGrid(Me.CurY, Me.CurX).EndOf = EndWords.BarVert
                            AddBar(XGrid.EndWords.BarVert)
                    End Select
                    ' A bottom bar's dot sits in the square to the left, matching where AddBar
                    ' puts it.
                    If Not (Me.CurX = 0) Then
                        If sqGrid(Me.CurY, Me.CurX - 1).EndOf = EndWords.BarDot Then
                            Me.DelDot(Me.CurY, Me.CurX - 1)
                        End If
                    End If
                    mySym = Me.getSymmetry(EndWords.BarHoriz)
                    If (Not mySym.X = -1) And (Not mySym.Y = -1) Then
                        sRect = sqGrid(mySym.Y, mySym.X).sRect
                        With sRect
                            .X = .X + 1
                            .Y = .Y + 28
                            .Width = Me.SqWidth - 1
                            .Height = 4
                        End With
                        g.FillRectangle(Me.BackGroundColour, sRect)
                        sqGrid(mySym.Y, mySym.X).Filled = False

                        Select Case sqGrid(mySym.Y, mySym.X).EndOf
                            Case EndWords.BarVert
                                sqGrid(mySym.Y, mySym.X).EndOf = EndWords.None
                                AddBar(EndWords.BarVert)
                            Case EndWords.BarHoriz
                                sqGrid(mySym.Y, mySym.X).Filled = False
                                sqGrid(mySym.Y, mySym.X).EndOf = EndWords.None
                            Case EndWords.BarBoth
                                sqGrid(mySym.Y, mySym.X).EndOf = EndWords.BarVert
                                CurX = mySym.X
                                CurY = mySym.Y
                                AddBar(EndWords.BarVert)
                                CurX = myCur.X
                                CurY = myCur.Y
                        End Select
                        If mySym.X > 0 AndAlso sqGrid(mySym.Y, mySym.X - 1).EndOf = EndWords.BarDot Then
                            Me.DelDot(mySym.Y, mySym.X - 1)
                        End If
                    End If
                Case EndWords.BarBoth
                    ' The two single-bar calls each clear their own mirror; EndOf and Filled are
                    ' then forced to None and False, because the BarBoth branches inside those
                    ' calls redraw the other bar.
                    DelBar(EndWords.BarVert)
                    DelBar(EndWords.BarHoriz)
                    sqGrid(Me.CurY, Me.CurX).EndOf = XGrid.EndWords.None
                    sqGrid(CurY, Me.CurX).Filled = False
                    mySym = getSymmetry(EndWords.BarBoth)
                    If Not mySym.X = -1 Then
                        sRect = sqGrid(mySym.Y, mySym.X).sRect
                        DelBar(EndWords.BarVert)
                        DelBar(EndWords.BarHoriz)
                        sqGrid(mySym.Y, mySym.X).EndOf = EndWords.None
                        sqGrid(mySym.Y, mySym.X).Filled = False
                    End If
            End Select
            g.Dispose()
            NeedSave = True
        End With
    End Sub
    ''' <summary>
    ''' Stops the flashing cursor and brings the square back: a block is refilled in block styles,
    ''' then the stored Letter while setting or Answer while solving is redrawn. A Char field holds
    ''' Nothing, the zero character, until a letter is stored, which is what the comparisons test.
    ''' </summary>
    Public Sub HideX()
        'removes cross from screen immeadiately
        Me.Timer1.Enabled = False

        Me.pbCross.Visible = False
        'put the letter on screen if ther is one, or a block if there is
        If ((Me.gStyle <> XGrid.GridStyle.Bars) AndAlso sqGrid(CurY, CurX).EndOf = EndWords.Block) Then
            Me.FillBlock()
        End If
        If Setting Then
            If sqGrid(Me.CurY, Me.CurX).Letter <> Nothing Then
                Me.AddLetter(Me.sqGrid(Me.CurY, Me.CurX).Letter)
            End If
        Else

            If Me.sqGrid(Me.CurY, Me.CurX).Answer <> Nothing Then
                AddLetter(Me.sqGrid(Me.CurY, Me.CurX).Answer)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Draws l at the cursor square and stores it in Letter while setting or in Answer while
    ''' solving. The text origin is a third of the way in: SqWidth / 3 is a Double, and assigning 32
    ''' / 3 = 10.67 to the Integer X rounds it, so a box at (0, 0) draws at (11, 11).
    ''' </summary>
    Public Sub AddLetter(ByVal l As String)
        Dim g As Graphics
        Dim sRect As Rectangle

        g = Graphics.FromHwnd(Me.Handle)
        Me.pbCross.Visible = False
        sRect = sqGrid(Me.CurY, Me.CurX).sRect
        With sRect
            .X = .X + Me.SqWidth / 3
            .Y = .Y + Me.SqHeight / 3

            .Width = Me.SqWidth - 3
            .Height = Me.SqHeight - 3
        End With
        g.DrawString(l, Me.Font, Me.TextColour, sRect.X, sRect.Y)
        g.Dispose()

        If Setting Then
            Me.sqGrid(CurY, CurX).Letter = l
        Else
            Me.sqGrid(CurY, CurX).Answer = l
        End If
        ' This method and FillBlock recompute GridIsFull, as DelLetter and DelBlock do while setting.
        GridIsFull = Me.IsFull
        Me.NeedSave = True


    End Sub
    ''' <summary>
    ''' HideX runs first to stop flashing and redraw the square, then the interior is painted over,
    ''' removing the letter and the number with it. A positive ClueNum is drawn again, and AddNumber
    ''' stores the parsed value back into ClueNum.
    ''' </summary>
    Public Sub DelLetter()
        Dim g As Graphics
        Dim sRect As Rectangle

        g = Graphics.FromHwnd(Me.Handle)

        sRect = sqGrid(Me.CurY, Me.CurX).sRect
        With sRect
            .X = .X + 1
            .Y = .Y + 1
            .Width = Me.SqWidth - 3
            .Height = Me.SqHeight - 3
        End With
        Me.HideX()
        g.FillRectangle(Me.BackGroundColour, sRect)
        g.Dispose()
        If sqGrid(Me.CurY, Me.CurX).ClueNum > 0 Then
            ' Str gives a leading space for positive numbers, which AddNumber trims.
            Me.AddNumber(Str(Me.sqGrid(Me.CurY, Me.CurX).ClueNum))
        End If
        If Setting Then
            Me.sqGrid(CurY, CurX).Letter = Nothing
            GridIsFull = False
            GridIsFull = Me.IsFull
        Else
            Me.sqGrid(CurY, CurX).Answer = Nothing
        End If
        Me.NeedSave = True

    End Sub

    ''' <summary>
    ''' Draws l in the top-left corner of the cursor square in the lbSmall font, always in black,
    ''' and also stores the number into ClueNum, so drawing and recording are one step: Str(7) is "
    ''' 7", trimmed to "7", and ClueNum becomes 7. Text that Val cannot read stores 0. RePaint
    ''' passes an Integer, which converts to its digits.
    ''' </summary>
    Public Sub AddNumber(ByVal l As String)
        'This adds a number to a square.
        Dim g As Graphics
        Dim sRect As Rectangle
        Dim NumFont As Font

        g = Graphics.FromHwnd(Me.Handle)
        sRect = sqGrid(Me.CurY, Me.CurX).sRect
        With sRect
            .X = .X - 1
            .Width = Me.SqWidth - 3
            .Height = Me.SqHeight - 3
            NumFont = Me.lbSmall.Font
        End With
        l = Trim(l)
        Me.sqGrid(Me.CurY, Me.CurX).ClueNum = CInt(Val(l))
        g.DrawString(l, NumFont, Brushes.Black, sRect.X, sRect.Y)
        g.Dispose()

    End Sub
    ''' <summary>
    ''' Returns the square that mirrors the cursor through the grid's centre, as (column, row), or
    ''' (-1, -1) when Symmetry is off. For blocks in a 15 by 15 grid, column 2 row 3 gives (12, 11).
    ''' In Bars style the grid line after the square is mirrored instead: a right bar on column 2
    ''' lies between columns 2 and 3, whose mirror line is between 11 and 12, the right bar of
    ''' column 11 = 15 - 2 - 2. Bottom bars shift the row likewise.
    ''' </summary>
    Friend Function getSymmetry(Optional ByVal we As EndWords = XGrid.EndWords.Block) As Point
        'this returns the new point where there is symmetry or -1,-1 if there is no symmetry
        getSymmetry.X = -1
        getSymmetry.Y = -1
        If (Not Symmetry) Then Exit Function
        ' At the far edge the shifted result is -1: a right bar on column 14 of 15 gives X = -1,
        ' which callers testing X take as no mirror.
        If gStyle = GridStyle.Bars Then
            If (we = XGrid.EndWords.BarBoth) Or (we = XGrid.EndWords.BarVert) Then
                getSymmetry.Y = sqDown - CurY - 1 'y is down
                getSymmetry.X = sqAcross - CurX - 2 'x is across

            Else
                getSymmetry.Y = sqDown - CurY - 2 'y is down
                getSymmetry.X = sqAcross - CurX - 1 'x is across
            End If
        Else
            getSymmetry.Y = sqDown - CurY - 1 'y is down
            getSymmetry.X = sqAcross - CurX - 1 'x is across
        End If


    End Function
    ''' <summary>
    ''' Resets the content of every drawn square but not sRect, BlockShown or NumShown, and draws
    ''' nothing, so the screen keeps the old grid until it is redrawn. Name is the control's own
    ''' Name property, separate from gName and Title.
    ''' </summary>
    Public Sub ClearGrid()
        Dim t As Integer
        Dim v As Integer

        For v = 0 To Me.sqDown - 1
            For t = 0 To Me.sqAcross - 1
                With Me.sqGrid(v, t)
                    .Answer = Nothing
                    .ClueNum = 0
                    .EndOf = EndWords.None 'no block
                    .Filled = False
                    .Letter = Nothing
                End With
            Next t
        Next v
        Me.Name = "New Grid"
        Me.Title = "This is where the title goes"
        Me.GridIsFull = False
        Me.NeedSave = False

    End Sub
    ''' <summary>
    ''' Asks first, with No as the default button, and clears every Answer only after Yes. The loop
    ''' leaves the cursor on the bottom-right square. The screen is not repainted here, and NeedSave
    ''' is set whichever button is chosen.
    ''' </summary>
    Public Sub ClearSolution()
        'deletes all the Answers supplied by the solver
        Dim t As Integer
        Dim v As Integer

        If MessageBox.Show("This will delete your solution" & vbCrLf & _
        "Are you sure", "Crossword", MessageBoxButtons.YesNo, _
        MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, _
        MessageBoxOptions.DefaultDesktopOnly, False) = DialogResult.Yes Then
            For v = 0 To Me.sqDown - 1
                For t = 0 To Me.sqAcross - 1
                    Me.sqGrid(v, t).Answer = Nothing
                    Me.CurX = t
                    Me.CurY = v
                Next t
            Next v

        End If
        Me.NeedSave = True


    End Sub

    ''' <summary>
    ''' Phase of the cursor flash, flipped on each Timer1 tick.
    ''' </summary>
    Dim tOnOff As Boolean
    ''' <summary>
    ''' Makes the cursor square blink: on one tick it is filled with the highlight colour, on the
    ''' next DelHiLight clears it and RePaint draws its letter, number and bar or block back. A
    ''' block in a block style is never flashed; the timer stops instead, and ProcessCmdKey
    ''' re-enables it on the next key it handles.
    ''' </summary>
    Public Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        tOnOff = Not tOnOff
        If tOnOff Then
            If ((Me.gStyle <> XGrid.GridStyle.Bars) AndAlso (sqGrid(Me.CurY, Me.CurX).EndOf = EndWords.Block)) Then
                Me.Timer1.Enabled = False
            Else
                Me.FillHiLight()
            End If
        Else
            Me.DelHiLight()
            Me.RePaint()
        End If
    End Sub
    Public Sub ShowX()

    End Sub
    ''' <summary>
    ''' Moves CurX left, starting one square before the cursor, through squares that hold a letter
    ''' and carry no end mark, and stops on the first one with neither a letter nor an ending mark,
    ''' or at column 0. In Bars style BarHoriz also counts as unmarked for that stop, since a bottom
    ''' bar does not end an across entry. Example: letters in columns 3 to 5, column 2 empty, cursor
    ''' at 6: the walk goes 5, 4, 3, 2 and stops with CurX 2.
    ''' </summary>
    Public Sub FindStartAcross()
        Me.CurX = Me.CurX - 1 'we need to back up to the one we don't fill

        If gStyle = GridStyle.Bars Then
            Do While (sqGrid(CurY, CurX).EndOf = EndWords.None) And _
            (Not (sqGrid(CurY, CurX).EndOf = EndWords.BarVert)) And _
            (Not (sqGrid(CurY, CurX).EndOf = EndWords.BarBoth)) And _
            (Not (sqGrid(CurY, CurX).Letter = Nothing)) And _
            (Me.CurX > 0)


                CurX = CurX - 1

                If (((sqGrid(CurY, CurX).EndOf = EndWords.None) Or _
                (sqGrid(CurY, CurX).EndOf = EndWords.BarHoriz)) And (sqGrid(CurY, CurX).Letter = Nothing)) Then

                    Exit Sub
                End If
            Loop

        Else
            Do While ((sqGrid(CurY, CurX).EndOf = EndWords.None) And _
            (Not (sqGrid(CurY, CurX).Letter = Nothing)) And _
            (Me.CurX > 0))

                CurX = CurX - 1
                If ((sqGrid(CurY, CurX).EndOf = EndWords.None) And (sqGrid(CurY, CurX).Letter = Nothing)) Then

                    Exit Sub
                End If
            Loop
        End If

    End Sub
    ''' <summary>
    ''' Same walk upwards in CurY, with BarVert as the mark that does not end a down entry in Bars
    ''' style.
    ''' </summary>
    Public Sub FindStartDown()
        Me.CurY = Me.CurY - 1
        If gStyle = GridStyle.Bars Then
            Do While (sqGrid(CurY, CurX).EndOf = EndWords.None) And _
                (Not (sqGrid(CurY, CurX).EndOf = EndWords.BarHoriz)) And _
                (Not (sqGrid(CurY, CurX).EndOf = EndWords.BarBoth)) And _
                (Not (sqGrid(CurY, CurX).Letter = Nothing)) And _
                (Me.CurY > 0)
                Me.CurY = Me.CurY - 1
                If ((sqGrid(CurY, CurX).EndOf = EndWords.None Or _
                sqGrid(CurY, CurX).EndOf = EndWords.BarVert) And _
                sqGrid(CurY, CurX).Letter = Nothing) Then
                    Exit Sub
                End If
            Loop

        Else
            Do While (sqGrid(CurY, CurX).EndOf = EndWords.None) And (Not (sqGrid(CurY, CurX).Letter = "")) And (Me.CurY > 0)
                Me.CurY = Me.CurY - 1
                If ((sqGrid(CurY, CurX).EndOf = EndWords.None) And (sqGrid(CurY, CurX).Letter = Nothing)) Then
                    Exit Sub
                End If
            Loop
        End If

    End Sub
    ''' <summary>
    ''' Finds the first square of the across entry holding the cursor, leaves CurX there and returns
    ''' its ClueNum, or 0 when it has none. The walk goes left to the nearest ending mark, then
    ''' steps one right past it. Example: a block at column 4 and the cursor at 7 walk 6, 5, 4 and
    ''' settle on 5. From column 0 the step back gives -1, the walk is skipped and the clamp returns
    ''' CurX to 0.
    ''' </summary>
    Public Function FindClueNumAcross() As Integer
        Dim ClueNum As Integer

        Me.CurX = Me.CurX - 1 'we need to back up to the one we don't fill
        ClueNum = 0
        If gStyle = GridStyle.Bars Then
            If Me.CurX > 0 Then
                ' In Bars style the walk stops on a square with a right bar, the last square of
                ' the previous entry, and the step right then lands on this entry's first square.
                Do Until ((Me.sqGrid(Me.CurY, Me.CurX).EndOf = EndWords.BarVert) Or _
                (Me.sqGrid(Me.CurY, Me.CurX).EndOf = EndWords.BarBoth) Or _
                Me.CurX = 0)
                    Me.CurX = Me.CurX - 1
                Loop
            End If
            If Me.CurX < 0 Then Me.CurX = 0
            If (Me.sqGrid(Me.CurY, Me.CurX).EndOf = EndWords.BarVert) Or _
            (Me.sqGrid(Me.CurY, Me.CurX).EndOf = EndWords.BarBoth) Then
                Me.CurX = Me.CurX + 1
            End If
            If gStyle = GridStyle.BlocksAlpha Then
                ClueNum = 99
            Else
                If Me.sqGrid(Me.CurY, Me.CurX).ClueNum > 0 Then
                    ClueNum = Me.sqGrid(Me.CurY, Me.CurX).ClueNum
                End If
            End If
        Else
            If Me.CurX > 0 Then
                Do Until ((Me.sqGrid(Me.CurY, Me.CurX).EndOf = EndWords.Block) Or Me.CurX = 0)
                    Me.CurX = Me.CurX - 1
                Loop
            End If
            If Me.CurX < 0 Then Me.CurX = 0

            If Me.sqGrid(Me.CurY, Me.CurX).EndOf = EndWords.Block Then
                Me.CurX = Me.CurX + 1
            End If
            ' BlocksAlpha entries are keyed by letter, so 99 is returned in place of a number.
            If gStyle = GridStyle.BlocksAlpha Then
                ClueNum = 99
            Else
                If Me.sqGrid(Me.CurY, Me.CurX).ClueNum > 0 Then
                    ClueNum = Me.sqGrid(Me.CurY, Me.CurX).ClueNum
                End If
            End If
        End If
        Return ClueNum
    End Function
    ''' <summary>
    ''' Down counterpart of FindClueNumAcross, moving CurY. The first step up is taken only when
    ''' CurY &gt; 0, so from row 0 no clamp is needed and row 0 itself is examined as the possible
    ''' start.
    ''' </summary>
    Public Function FindClueNumDown() As Integer
        Dim ClueNum As Integer

        If (Me.CurY > 0) Then CurY = Me.CurY - 1 'go up - do not find block below you.
        ClueNum = 0
        If gStyle = GridStyle.Bars Then
            If Me.CurY > 0 Then
                Do Until ((Me.sqGrid(Me.CurY, Me.CurX).EndOf = EndWords.BarHoriz) Or _
                (Me.sqGrid(Me.CurY, Me.CurX).EndOf = EndWords.BarBoth) Or _
                Me.CurY = 0)
                    Me.CurY = Me.CurY - 1
                Loop
            End If

            If Me.CurY < 0 Then
                Me.CurY = 0
            End If
            If (Me.sqGrid(Me.CurY, Me.CurX).EndOf = EndWords.BarHoriz) Or _
                (Me.sqGrid(Me.CurY, Me.CurX).EndOf = EndWords.BarBoth) Then
                Me.CurY = Me.CurY + 1
            End If
            If Me.sqGrid(Me.CurY, Me.CurX).ClueNum > 0 Then
                ClueNum = Me.sqGrid(Me.CurY, Me.CurX).ClueNum
            End If
        Else
            If Me.CurY > 0 Then
                Do Until ((Me.sqGrid(Me.CurY, Me.CurX).EndOf = EndWords.Block) Or Me.CurY = 0)
                    Me.CurY = Me.CurY - 1
                Loop
            End If
            If Me.CurY < 0 Then
                Me.CurY = 0
            End If
            If Me.sqGrid(Me.CurY, Me.CurX).EndOf = EndWords.Block Then
                Me.CurY = Me.CurY + 1
            End If
            If gStyle = GridStyle.BlocksAlpha Then
                ClueNum = 99
            Else
                If Me.sqGrid(Me.CurY, Me.CurX).ClueNum > 0 Then
                    ClueNum = Me.sqGrid(Me.CurY, Me.CurX).ClueNum
                End If
            End If
        End If

        Return ClueNum

    End Function
    ''' <summary>
    ''' Clears the previous highlight, finds the square numbered CurClue and highlights the entry
    ''' from there in CurClueDir. Each square is filled, pushed on HiLight for UnHiLightClue, and
    ''' redrawn with RePaint so its letter and number show through. The count becomes CurClueLen and
    ''' the cursor ends back on the start square, ready for PaintWord. When no square has that
    ''' number, only the old highlight is cleared.
    ''' </summary>
    Public Sub HiLightClue()
        Dim ii As Integer
        Dim ppt As Point

        Dim NewPt As Point
        Dim MyStatus As Integer
        ii = 0
        Me.UnHiLightClue()
        MyStatus = Me.FindClue()
        If (MyStatus = 1) Then 'found
            NewPt.X = CurX
            NewPt.Y = CurY
            If Me.CurClueDir = XGrid.Direction.Across Then
                If Me.gStyle = GridStyle.Bars Then
                    ' The loop stops on the square carrying the ending bar, and the block that
                    ' follows highlights and counts that square.
                    Do While (Not (Me.sqGrid(Me.CurY, Me.CurX).EndOf = EndWords.BarVert)) And _
                             (Not (Me.sqGrid(Me.CurY, Me.CurX).EndOf = EndWords.BarBoth)) And _
                        (Me.CurX < Me.sqAcross)

                        ii = ii + 1
                        Me.FillHiLight()
                        ppt.X = Me.CurX
                        ppt.Y = Me.CurY
                        Me.HiLight.Push(ppt)
                        Me.RePaint()


                        CurX = CurX + 1

                    Loop
                    If (Me.CurX < Me.sqAcross) Then
                        ii = ii + 1
                        Me.FillHiLight()
                        ppt.X = Me.CurX
                        ppt.Y = Me.CurY
                        Me.HiLight.Push(ppt)
                        Me.RePaint()
                    End If
                    If CurX = sqAcross Then CurX = CurX - 1
                    CurX = NewPt.X
                    CurY = NewPt.Y
                Else
                    ' In block styles the walk stops before the block, which is not counted: a
                    ' start at column 3 with a block at 8 highlights columns 3 to 7 and gives 5.
                    ' And evaluates both tests, so at CurX = sqAcross the square lookup reads the
                    ' spare column rather than failing.
                    While (Not (Me.sqGrid(Me.CurY, Me.CurX).EndOf = XGrid.EndWords.Block)) And _
                        (Me.CurX < Me.sqAcross)
                        Me.FillHiLight()
                        ii = ii + 1
                        ppt.X = Me.CurX
                        ppt.Y = Me.CurY
                        Me.HiLight.Push(ppt)
                        Me.RePaint()
                        CurX = CurX + 1
                    End While
                    If CurX = sqAcross Then CurX = CurX - 1
                    CurX = NewPt.X
                    CurY = NewPt.Y
                End If

            Else
                If Me.gStyle = GridStyle.Bars Then
                    ' In Bars style the square with the bottom bar is the last of the entry and is
                    ' added after the loop, as in the across case.
                    Do While (Not (Me.sqGrid(Me.CurY, Me.CurX).EndOf = EndWords.BarHoriz)) And _
                    (Not (Me.sqGrid(Me.CurY, Me.CurX).EndOf = EndWords.BarBoth)) And _
                        (Me.CurY < Me.sqDown)

                        Me.FillHiLight()
                        ii = ii + 1
                        ppt.X = Me.CurX
                        ppt.Y = Me.CurY
                        Me.HiLight.Push(ppt)
                        Me.RePaint()
                        CurY = CurY + 1
                    Loop
                    If Me.CurY < Me.sqDown Then
                        ii = ii + 1
                        Me.FillHiLight()
                        ppt.X = Me.CurX
                        ppt.Y = Me.CurY
                        Me.HiLight.Push(ppt)
                        Me.RePaint()
                    End If
                    If CurY = sqDown Then CurY = CurY - 1
                    CurX = NewPt.X
                    CurY = NewPt.Y
                Else
                    While (Not (Me.sqGrid(Me.CurY, Me.CurX).EndOf = EndWords.Block)) And _
                        (Me.CurY < Me.sqDown)

                        Me.FillHiLight()
                        ii = ii + 1
                        ppt.X = Me.CurX
                        ppt.Y = Me.CurY
                        Me.HiLight.Push(ppt)
                        Me.RePaint()
                        CurY = CurY + 1
                    End While
                    If CurY = sqDown Then CurY = Me.CurY - 1
                    CurX = NewPt.X
                    CurY = NewPt.Y

                End If
            End If
            Me.CurClueLen = ii
        End If
    End Sub
    ''' <summary>
    ''' Same highlighting as HiLightClue, but the entry start comes from FindClueAlpha, which walks
    ''' back from the cursor to the square after the nearest block, instead of from a clue number.
    ''' </summary>
    Public Sub HiLightClueAlpha()
        Dim ii As Integer
        Dim Ltr As String
        Dim ppt As Point

        Dim NewPt As Point
        ii = 0
        Me.UnHiLightClue()
        Ltr = Me.FindClueAlpha()
        If (Not Ltr = "") Then 'found a letter
            NewPt.X = CurX
            NewPt.Y = CurY
            If Me.CurClueDir = XGrid.Direction.Across Then
                If Me.gStyle = GridStyle.Bars Then
                    Do While (Not (Me.sqGrid(Me.CurY, Me.CurX).EndOf = EndWords.BarVert)) And _
                             (Not (Me.sqGrid(Me.CurY, Me.CurX).EndOf = EndWords.BarBoth)) And _
                        (Me.CurX < Me.sqAcross)

                        ii = ii + 1
                        Me.FillHiLight()
                        ppt.X = Me.CurX
                        ppt.Y = Me.CurY
                        Me.HiLight.Push(ppt)
                        Me.RePaint()


                        CurX = CurX + 1

                    Loop
                    If (Me.CurX < Me.sqAcross) Then
                        ii = ii + 1
                        Me.FillHiLight()
                        ppt.X = Me.CurX
                        ppt.Y = Me.CurY
                        Me.HiLight.Push(ppt)
                        Me.RePaint()
                    End If
                    If CurX = sqAcross Then CurX = CurX - 1
                    CurX = NewPt.X
                    CurY = NewPt.Y
                Else
                    While (Not (Me.sqGrid(Me.CurY, Me.CurX).EndOf = XGrid.EndWords.Block)) And _
                        (Me.CurX < Me.sqAcross)
                        Me.FillHiLight()
                        ii = ii + 1
                        ppt.X = Me.CurX
                        ppt.Y = Me.CurY
                        Me.HiLight.Push(ppt)
                        Me.RePaint()
                        CurX = CurX + 1
                    End While
                    If CurX = sqAcross Then CurX = CurX - 1
                    CurX = NewPt.X
                    CurY = NewPt.Y
                End If

            Else
                If Me.gStyle = GridStyle.Bars Then
                    Do While (Not (Me.sqGrid(Me.CurY, Me.CurX).EndOf = EndWords.BarHoriz)) And _
                    (Not (Me.sqGrid(Me.CurY, Me.CurX).EndOf = EndWords.BarBoth)) And _
                        (Me.CurY < Me.sqDown)

                        Me.FillHiLight()
                        ii = ii + 1
                        ppt.X = Me.CurX
                        ppt.Y = Me.CurY
                        Me.HiLight.Push(ppt)
                        Me.RePaint()
                        CurY = CurY + 1
                    Loop
                    If Me.CurY < Me.sqDown Then
                        ii = ii + 1
                        Me.FillHiLight()
                        ppt.X = Me.CurX
                        ppt.Y = Me.CurY
                        Me.HiLight.Push(ppt)
                        Me.RePaint()
                    End If
                    If CurY = sqDown Then CurY = CurY - 1
                    CurX = NewPt.X
                    CurY = NewPt.Y
                Else
                    While (Not (Me.sqGrid(Me.CurY, Me.CurX).EndOf = EndWords.Block)) And _
                        (Me.CurY < Me.sqDown)

                        Me.FillHiLight()
                        ii = ii + 1
                        ppt.X = Me.CurX
                        ppt.Y = Me.CurY
                        Me.HiLight.Push(ppt)
                        Me.RePaint()
                        CurY = CurY + 1
                    End While
                    If CurY = sqDown Then CurY = CurY - 1
                    CurX = NewPt.X
                    CurY = NewPt.Y
                End If
            End If
            Me.CurClueLen = ii
        End If
    End Sub
    ''' <summary>
    ''' Pops every highlighted square, erases its highlight and redraws its contents, leaving
    ''' HiLight empty. The cursor is saved and restored around the loop because DelHiLight and
    ''' RePaint work on the cursor square.
    ''' </summary>
    Public Sub UnHiLightClue()
        Dim ppt As Point
        Dim myOrig As Point

        myOrig.X = Me.CurX
        myOrig.Y = Me.CurY


        If Me.HiLight.Count > 0 Then
            Do While Me.HiLight.Count > 0
                ppt = Me.HiLight.Pop
                Me.CurX = ppt.X
                Me.CurY = ppt.Y
                Me.DelHiLight()
                Me.RePaint()
            Loop

        End If
        CurX = myOrig.X
        CurY = myOrig.Y
    End Sub
    ''' <summary>
    ''' Redraws the contents of the cursor square after its interior has been painted over: the
    ''' letter or answer, the clue number (in Skeleton only when NumShown), then the bar or block.
    ''' AddLetter and AddNumber store what they draw, so this rewrites those fields with their own
    ''' values, and AddLetter also recomputes GridIsFull and sets NeedSave.
    ''' </summary>
    Public Sub RePaint()

        'Repaint grid
        If Setting Then
            If Not Me.sqGrid(CurY, CurX).Letter = Nothing Then
                Me.AddLetter(Me.sqGrid(CurY, CurX).Letter)
            End If
        Else
            If Not Me.sqGrid(CurY, CurX).Answer = Nothing Then
                Me.AddLetter(Me.sqGrid(CurY, CurX).Answer)
            End If
        End If
        'restore number
        If Me.sqGrid(CurY, CurX).ClueNum > 0 Then
            If Me.gStyle <> GridStyle.Skeleton Then
                Me.AddNumber(Me.sqGrid(CurY, CurX).ClueNum)
            Else
                If Me.sqGrid(CurY, CurX).NumShown Then Me.AddNumber(Me.sqGrid(CurY, CurX).ClueNum)
            End If
        End If
        'replace Bars or blocks
        If gStyle = GridStyle.Bars Then
            Me.AddBar(Me.sqGrid(Me.CurY, Me.CurX).EndOf)
        Else
            If Me.sqGrid(CurY, CurX).EndOf = EndWords.Block Then Me.FillBlock()

        End If


    End Sub
    ''' <summary>
    ''' Scans rows top to bottom and columns left to right for the first square whose ClueNum equals
    ''' CurClue, moves the cursor there and returns 1; it returns -1 with the cursor unmoved when
    ''' none matches.
    ''' </summary>
    Private Function FindClue() As Integer
        Dim ii As Integer
        Dim i As Integer

        For ii = 0 To Me.sqDown - 1
            For i = 0 To Me.sqAcross - 1
                If Me.sqGrid(ii, i).ClueNum = Me.CurClue Then
                    Me.CurX = i
                    Me.CurY = ii

                    Return 1
                End If
            Next i
        Next ii
        Return -1
    End Function

    ''' <summary>
    ''' Walks back from the cursor along CurClueDir to the nearest block, moves the cursor to the
    ''' square after it and returns that square's Letter. Example across: cursor at column 9 and a
    ''' block at 4, the walk checks 9 down to 4 and sets CurX to 5. Column 0 is checked after the
    ''' loop, so a block there starts the entry at column 1.
    ''' </summary>
    Private Function FindClueAlpha() As String
        Dim i As Integer
        Dim ii As Integer

        If Me.CurClueDir = XGrid.Direction.Across Then
            ii = Me.CurY
            i = Me.CurX

            'go back until the start of the line
            While i >= 1
                If Me.sqGrid(ii, i).EndOf = XGrid.EndWords.Block Then
                    Me.CurX = i + 1
                    Return Me.sqGrid(Me.CurY, Me.CurX).Letter
                End If
                i -= 1
            End While
            If Me.sqGrid(ii, i).EndOf = XGrid.EndWords.Block Then
                Me.CurX = i + 1
            End If
            Return Me.sqGrid(Me.CurY, Me.CurX).Letter
        Else 'Down
            i = Me.CurX
            ii = Me.CurY

            'go back up until the beginning
            While ii >= 1
                If Me.sqGrid(ii, i).EndOf = XGrid.EndWords.Block Then
                    Me.CurY = ii + 1
                    Return Me.sqGrid(Me.CurY, Me.CurX).Letter
                End If
                ii -= 1
            End While
            If Me.sqGrid(ii, i).EndOf = XGrid.EndWords.Block Then
                Me.CurY = ii + 1
            End If
            Return Me.sqGrid(Me.CurY, Me.CurX).Letter
        End If

    End Function
    ''' <summary>
    ''' Fills the cursor square's interior in the highlight colour, inset one pixel to keep the
    ''' outline; whatever was drawn there stays covered until RePaint redraws it.
    ''' </summary>
    Public Sub FillHiLight()
        Dim sRect As Rectangle
        Dim g As Graphics


        g = Graphics.FromHwnd(Me.Handle)
        sRect = sqGrid(Me.CurY, Me.CurX).sRect
        With sRect
            .X = .X + 1
            .Y = .Y + 1
            .Width = Me.SqWidth - 1
            .Height = Me.SqHeight - 1
        End With

        g.FillRectangle(Me.HiLightColour, sRect)
        g.Dispose()
    End Sub
    ''' <summary>
    ''' Paints the same interior in the background colour, which also wipes letters, numbers and
    ''' bars; callers follow it with RePaint.
    ''' </summary>
    Public Sub DelHiLight()
        Dim sRect As Rectangle
        Dim g As Graphics


        g = Graphics.FromHwnd(Me.Handle)
        sRect = sqGrid(Me.CurY, Me.CurX).sRect
        With sRect
            .X = .X + 1
            .Y = .Y + 1
            .Width = Me.SqWidth - 1
            .Height = Me.SqHeight - 1
        End With
        g.FillRectangle(Me.BackGroundColour, sRect)
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Reads leading spaces and digits, stopping after the first space that follows a digit, then
    ''' converts what it read with Val. " 12 A" reads " 12 " and gives 12; "12A" stops at A and
    ''' gives 12; "A" reads nothing and gives 0. Mid past the end returns an empty string, which is
    ''' neither a space nor numeric, so the loop ends with the string. The Double from Val is
    ''' returned as a String.
    ''' </summary>
    Public Function StripNum(ByVal s As String) As String
        'This takes a string s and returns the number, or 0 if no number
        'any numbers are deemed to precede a letter.
        'spaces allowed between Number and Letter
        Dim ii As Integer
        Dim IsCatch As Boolean
        Dim RetStr As String
        Dim IsNumber As Boolean

        IsCatch = False 'if Number then letter return number
        IsNumber = False
        RetStr = ""
        ii = 1
        While (Mid(s, ii, 1) = " " Or IsNumeric(Mid(s, ii, 1))) And (Not IsCatch)
            If IsNumeric(Mid(s, ii, 1)) Then
                IsNumber = True

            End If
            If (IsNumber) And (Mid(s, ii, 1) = " ") Then
                IsCatch = True
            End If
            RetStr = RetStr + Mid(s, ii, 1)
            ii += 1
        End While

        Return Val(RetStr)
    End Function

    ''' <summary>
    ''' Returns the first character that is not a space, whatever it is, or an empty string when s
    ''' holds only spaces: " b" gives "b" and " 12" gives "1".
    ''' </summary>
    Public Function StripLetter(ByVal s As String) As String
        'Supplied with a string s this returns the first letter 
        'after any leading spaces
        Dim ii As Integer

        ii = 1
        Do While Mid(s, ii, 1) = " "
            ii = ii + 1
        Loop

        Return Mid(s, ii, 1)

    End Function

    ''' <summary>
    ''' True only when the cursor square lies in both an across and a down entry, by the tests of
    ''' IsInAcross and IsInDown.
    ''' </summary>
    Public Function IsInBoth() As Boolean
        If (Me.IsInAcross And Me.IsInDown) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Tells whether the cursor square is part of an across entry of two or more squares; the
    ''' square's own block is not checked. In block styles a neighbour on either side that is not a
    ''' block is enough, and edge columns look only inward. In Bars style the square qualifies
    ''' unless both its own right edge and the left neighbour's right edge carry a bar; column 0
    ''' needs only its own edge and the last column only its neighbour's. False is returned when no
    ''' case matches.
    ''' </summary>
    Public Function IsInAcross() As Boolean
        IsInAcross = False
        If Me.gStyle = GridStyle.Bars Then

            Select Case CurX
                Case 0
                    If (Me.sqGrid(CurY, CurX).EndOf <> EndWords.BarVert) And _
                        (Me.sqGrid(CurY, CurX).EndOf <> EndWords.BarBoth) Then

                        Return True
                    End If

                Case 1 To sqAcross - 2 'we can be ending a word here or later
                    If (Me.sqGrid(CurY, CurX).EndOf <> EndWords.BarVert) And _
                       (Me.sqGrid(CurY, CurX).EndOf <> EndWords.BarBoth) Then
                        Return True

                    ElseIf (Me.sqGrid(CurY, CurX - 1).EndOf <> EndWords.BarVert) And _
                       (Me.sqGrid(CurY, CurX - 1).EndOf <> EndWords.BarBoth) Then
                        Return True
                    End If
                Case Me.sqAcross - 1
                    If (Me.sqGrid(CurY, CurX - 1).EndOf <> EndWords.BarVert) And _
                       (Me.sqGrid(CurY, CurX - 1).EndOf <> EndWords.BarBoth) Then
                        Return True

                    End If
            End Select

        Else
            Select Case CurX
                Case 0
                    If Me.sqGrid(CurY, CurX + 1).EndOf <> EndWords.Block Then
                        Return True
                    End If

                Case 1 To Me.sqAcross - 2 'we can be ending a word here or later
                    If (Not Me.sqGrid(CurY, CurX - 1).EndOf = EndWords.Block) Or _
                       (Not Me.sqGrid(CurY, CurX + 1).EndOf = EndWords.Block) Then
                        Return True
                    End If
                Case Me.sqAcross - 1
                    If Me.sqGrid(CurY, CurX - 1).EndOf <> EndWords.Block Then
                        Return True
                    End If

            End Select
        End If

    End Function

    ''' <summary>
    ''' Down counterpart of IsInAcross, checking the squares above and below and using bottom bars
    ''' in place of right bars.
    ''' </summary>
    Public Function IsInDown() As Boolean
        IsInDown = False
        If Me.gStyle = GridStyle.Bars Then

            Select Case CurY
                Case 0
                    If (Me.sqGrid(CurY, CurX).EndOf <> EndWords.BarHoriz) And _
                        (Me.sqGrid(CurY, CurX).EndOf <> EndWords.BarBoth) Then

                        Return True
                    End If

                Case 1 To sqDown - 2 'we can be ending a word here or later
                    If (Me.sqGrid(CurY, CurX).EndOf <> EndWords.BarHoriz) And _
                       (Me.sqGrid(CurY, CurX).EndOf <> EndWords.BarBoth) Then
                        Return True

                    ElseIf (Me.sqGrid(CurY - 1, CurX).EndOf <> EndWords.BarHoriz) And _
                       (Me.sqGrid(CurY - 1, CurX).EndOf <> EndWords.BarBoth) Then
                        Return True
                    End If
                Case Me.sqDown - 1
                    If (Me.sqGrid(CurY - 1, CurX).EndOf <> EndWords.BarHoriz) And _
                       (Me.sqGrid(CurY - 1, CurX).EndOf <> EndWords.BarBoth) Then
                        Return True

                    End If
            End Select

        Else
            Select Case CurY
                Case 0
                    If (Me.sqGrid(CurY + 1, CurX).EndOf <> EndWords.Block) Then
                        Return True
                    End If

                Case 1 To Me.sqDown - 2 'we can be ending a word here or later
                    If (Not sqGrid(CurY - 1, CurX).EndOf = EndWords.Block) Or _
                    (Not sqGrid(CurY + 1, CurX).EndOf = EndWords.Block) Then
                        Return True
                    End If

                Case Me.sqDown - 1
                    If (Me.sqGrid(CurY - 1, CurX).EndOf <> EndWords.Block) Then
                        Return True
                    End If

            End Select
        End If
    End Function

    ''' <summary>
    ''' Counts squares holding a Letter, plus Block squares in the non-Bars styles; Bars grids count
    ''' letters only, so every square there needs a letter. After the loops i and ii are one past
    ''' their last index, so i * ii is the square count: a 15 by 15 grid is full only when the count
    ''' reaches 225.
    ''' </summary>
    Private Function IsFull() As Boolean
        Dim ii As Integer
        Dim i As Integer
        Dim CountFull As Integer
        'just check for letters and blocks
        CountFull = 0

        ' Once GridIsFull is True no recount is made, so DelLetter and DelBlock set it back to
        ' False while setting before they count again, and ClearGrid sets it to False.
        If GridIsFull Then Return True
        For ii = 0 To sqDown - 1
            For i = 0 To sqAcross - 1
                If gStyle = GridStyle.Bars Then
                    If Me.sqGrid(ii, i).Letter <> Nothing Then
                        CountFull = CountFull + 1
                    End If
                Else
                    If Me.sqGrid(ii, i).Letter <> Nothing Then
                        CountFull = CountFull + 1
                    Else
                        If Me.sqGrid(ii, i).EndOf = EndWords.Block Then
                            CountFull = CountFull + 1
                        End If
                    End If
                End If
            Next i
        Next ii
        IsFull = CountFull = i * ii 'has to be full
        Return IsFull 'that's it
    End Function

    ''' <summary>
    ''' Numbers the grid in two passes. First every entry start is marked with the placeholder -1.
    ''' Then a row-by-row scan replaces the placeholders with 1, 2, 3 and so on, so the numbers
    ''' follow reading order in both directions. GridIsFull must be True. The clue list is then
    ''' written through GenerateClues.
    ''' </summary>
    Public Sub NumberGrid()
        'This numbers the grid - the solution is not touched - if you have filled it
        'with a Word hunt, you will have to fill the gaps, NB you do not fill the
        'squares to the right or left of the edge - just any block on the edge.
        Dim NumAcross As Boolean
        Dim NumDown As Boolean
        Dim ClueNum As Integer
        Dim i As Integer
        Dim ii As Integer

        NumLetters = 0

        If Not Me.GridIsFull Then
            MessageBox.Show("Grid is not full yet sorry", "Crossword", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly, False)
            Exit Sub


        End If

        NumAcross = False
        NumDown = False
        ClueNum = 0
        If Me.gStyle <> GridStyle.Bars Then
            For ii = 0 To sqDown - 1
                ' Across starts: a None square followed by another None square while no entry is
                ' open. An open entry is closed by a Block, and the square after it can start the
                ' next one, so a row of six with a block at column 2 marks columns 0 and 3. A
                ' square that starts both an across and a down entry gets one -1 and so one
                ' number.
                For i = 0 To sqAcross - 2 'one per line - 1
                    If NumAcross = False Then
                        If (Me.sqGrid(ii, i).EndOf = EndWords.None) And _
                       (Me.sqGrid(ii, i + 1).EndOf = EndWords.None) Then
                            NumAcross = True
                            Me.sqGrid(ii, i).ClueNum = -1
                        End If
                    Else
                        If Me.sqGrid(ii, i).EndOf = EndWords.Block Then
                            NumAcross = False
                        End If
                    End If
                Next
                NumAcross = False
            Next
            For i = 0 To sqAcross - 1
                For ii = 0 To sqDown - 2

                    If NumDown = False Then
                        If (Me.sqGrid(ii, i).EndOf = EndWords.None) And _
                       (Me.sqGrid(ii + 1, i).EndOf = EndWords.None) Then
                            NumDown = True
                            Me.sqGrid(ii, i).ClueNum = -1
                        End If
                    Else
                        If Me.sqGrid(ii, i).EndOf = EndWords.Block Then
                            NumDown = False
                        End If
                    End If
                Next
                NumDown = False
            Next
        Else
            'For BARS
            For ii = 0 To sqDown - 1
                ' In Bars style a square starts an across entry when neither it nor the next
                ' square has a right bar (None or BarHoriz only); a BarVert or BarBoth square
                ' closes the open entry. Down uses the same rule with bottom bars.
                For i = 0 To sqAcross - 2 'one per line - 1
                    If NumAcross = False Then
                        If (Me.sqGrid(ii, i).EndOf = EndWords.None Or sqGrid(ii, i).EndOf = EndWords.BarHoriz) And _
                        (Me.sqGrid(ii, i + 1).EndOf = EndWords.None Or sqGrid(ii, i + 1).EndOf = EndWords.BarHoriz) Then
                            NumAcross = True
                            Me.sqGrid(ii, i).ClueNum = -1
                        End If
                    Else
                        If (Me.sqGrid(ii, i).EndOf = EndWords.BarVert Or Me.sqGrid(ii, i).EndOf = EndWords.BarBoth) Then
                            NumAcross = False
                        End If
                    End If
                Next
                NumAcross = False
            Next
            For i = 0 To sqAcross - 1
                For ii = 0 To sqDown - 2

                    If NumDown = False Then
                        If (Me.sqGrid(ii, i).EndOf = EndWords.None Or sqGrid(ii, i).EndOf = EndWords.BarVert) And _
                        (Me.sqGrid(ii + 1, i).EndOf = EndWords.None Or sqGrid(ii + 1, i).EndOf = EndWords.BarVert) Then
                            NumDown = True
                            Me.sqGrid(ii, i).ClueNum = -1
                        End If
                    Else
                        If (Me.sqGrid(ii, i).EndOf = EndWords.BarBoth Or Me.sqGrid(ii, i).EndOf = EndWords.BarHoriz) Then
                            NumDown = False
                        End If
                    End If
                Next
                NumDown = False
            Next

        End If

        ' Second pass, in reading order. In a 3 by 3 grid with no blocks the starts are (0,0),
        ' (0,1), (0,2), (1,0) and (2,0), numbered 1 to 5. AddNumber draws each number and stores
        ' it again.
        For ii = 0 To sqDown - 1
            For i = 0 To sqAcross - 1
                If Me.sqGrid(ii, i).ClueNum = -1 Then
                    ClueNum = ClueNum + 1
                    Me.sqGrid(ii, i).ClueNum = ClueNum
                    Me.CurX = i
                    Me.CurY = ii
                    Me.AddNumber(Str(ClueNum)) 'number the grid on screen

                End If
            Next
        Next
        Call Me.GenerateClues()
    End Sub

    ''' <summary>
    ''' Replaces the stored clue rows for GridNum with one row per entry, giving its number or start
    ''' letter, its direction and its length. It then marks the grid's Grid row as having clues. cDB
    ''' is opened on every call and closed at its end.
    ''' </summary>
    Private Sub GenerateClues()
        Dim LoopAcross As Integer
        Dim LoopDown As Integer
        Dim StClueNum As Integer
        Dim WasAcross As XGrid.Direction
        Dim doAcrossClue As Boolean
        Dim doDownClue As Boolean
        Dim StLetter As String
        Dim DoClue As Integer
        Dim myCommand As String
        Dim Path As String
        Dim SubStr As String
        doAcrossClue = False
        doDownClue = False
        ' An empty folder path stops here, before the database is opened, so no clue rows change.
        Path = ModuleXgrid.FindFolder("accessdb")
        If Len(Path) < 1 Then
            MessageBox.Show("Missing folder 'accessdb' - Please reinstall", "Serious error", MessageBoxButtons.OK, _
            MessageBoxIcon.Stop, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly, False)
            Exit Sub
        End If
        cDB = DAODBEngine_definst.OpenDatabase(Path & "\XWordDotNet\Xword2003.mdb", False, False, _
                                       ";PWD=YOUR_DB_PASSWORD;")
        ' Existing clue rows for this grid are deleted first, so running NumberGrid again replaces
        ' them rather than adding to them. The table follows the style: AlphaClues for
        ' BlocksAlpha, Clues otherwise.
        myCommand = "DELETE *  FROM "

        If Me.gStyle = GridStyle.BlocksAlpha Then
            SubStr = " AlphaClues"
        Else
            SubStr = " Clues"
        End If
        myCommand = myCommand & SubStr & " WHERE "
        myCommand = myCommand & SubStr & ".cxword = " & Me.GridNum
        cDB.Execute(myCommand)

        DoClue = 0 'counts through the clue length to find out length of clue
        If Not (Me.gStyle = GridStyle.Bars) Then
            If Me.gStyle <> GridStyle.BlocksAlpha Then
                WasAcross = XGrid.Direction.Across
                'Find all the clues across
                For LoopDown = 0 To Me.sqDown - 1
                    For LoopAcross = 0 To Me.sqAcross - 1
                        ' Length counting: the start sets DoClue to 1 and each following square
                        ' adds one. A block ends the entry without being counted; the last column
                        ' is counted unless it is a block. A clear row of 15 gives 1, then 13 for
                        ' columns 1 to 13, then 1 for column 14: 15. A start at 0 with a block at
                        ' column 5 gives 5.
                        If doAcrossClue = False Then
                            If (Me.sqGrid(LoopDown, LoopAcross).EndOf = EndWords.None) And _
                           (Me.sqGrid(LoopDown, LoopAcross + 1).EndOf = EndWords.None) Then
                                doAcrossClue = True
                                StClueNum = Me.sqGrid(LoopDown, LoopAcross).ClueNum
                                DoClue = 1
                            End If
                        Else
                            If (Me.sqGrid(LoopDown, LoopAcross).EndOf = EndWords.Block) Or (LoopAcross = Me.sqAcross - 1) Then
                                doAcrossClue = False
                                If (Not (Me.sqGrid(LoopDown, LoopAcross).EndOf = EndWords.Block)) And _
                                    LoopAcross = Me.sqAcross - 1 Then
                                    DoClue = DoClue + 1
                                End If
                                Me.MakeClue(StClueNum, XGrid.Direction.Across, DoClue)
                                DoClue = 0
                            Else
                                DoClue = DoClue + 1
                            End If

                        End If
                    Next LoopAcross
                    ' The open-entry flag is reset at each row end, so an entry never carries over
                    ' into the next row.
                    doAcrossClue = False
                Next LoopDown

                'find the clues down
                For LoopAcross = 0 To Me.sqAcross - 1
                    ' Same counting down each column, with the last row in place of the last
                    ' column.
                    For LoopDown = 0 To Me.sqDown - 1
                        If doDownClue = False Then
                            If (Me.sqGrid(LoopDown, LoopAcross).EndOf = EndWords.None) And _
                           (Me.sqGrid(LoopDown + 1, LoopAcross).EndOf = EndWords.None) Then
                                doDownClue = True
                                StClueNum = Me.sqGrid(LoopDown, LoopAcross).ClueNum
                                DoClue = 1
                            End If
                        Else
                            If (Me.sqGrid(LoopDown, LoopAcross).EndOf = EndWords.Block) Or (LoopDown = Me.sqDown - 1) Then
                                doDownClue = False
                                If (Not (Me.sqGrid(LoopDown, LoopAcross).EndOf = EndWords.Block)) And _
                                LoopDown = Me.sqDown - 1 Then
                                    DoClue = DoClue + 1
                                End If
                                Me.MakeClue(StClueNum, XGrid.Direction.Down, DoClue)
                                DoClue = 0
                            Else
                                DoClue = DoClue + 1
                            End If

                        End If
                    Next LoopDown
                    doDownClue = False
                Next LoopAcross
            Else 'blocks Alpha
                'find all the clues across
                WasAcross = XGrid.Direction.Across
                ' Alphabetic blocks key each entry by the Letter in its start square and write
                ' it through the String overload of MakeClue.
                StLetter = ""
                For LoopDown = 0 To Me.sqDown - 1
                    For LoopAcross = 0 To Me.sqAcross - 1
                        If doAcrossClue = False Then
                            If (Me.sqGrid(LoopDown, LoopAcross).EndOf = EndWords.None) And _
                           (Me.sqGrid(LoopDown, LoopAcross + 1).EndOf = EndWords.None) Then
                                doAcrossClue = True
                                StLetter = Me.sqGrid(LoopDown, LoopAcross).Letter
                                DoClue = 1
                            End If
                        Else
                            If (Me.sqGrid(LoopDown, LoopAcross).EndOf = EndWords.Block) Or (LoopAcross = Me.sqAcross - 1) Then
                                doAcrossClue = False
                                If (Not (Me.sqGrid(LoopDown, LoopAcross).EndOf = EndWords.Block)) And _
                                    LoopAcross = Me.sqAcross - 1 Then
                                    DoClue = DoClue + 1
                                End If
                                Me.MakeClue(StLetter, XGrid.Direction.Across, DoClue)
                                DoClue = 0
                            Else
                                DoClue = DoClue + 1
                            End If

                        End If
                    Next LoopAcross
                    doAcrossClue = False
                Next LoopDown

                'find the clues down
                StLetter = ""
                For LoopAcross = 0 To Me.sqAcross - 1
                    For LoopDown = 0 To Me.sqDown - 1
                        If doDownClue = False Then
                            If (Me.sqGrid(LoopDown, LoopAcross).EndOf = EndWords.None) And _
                           (Me.sqGrid(LoopDown + 1, LoopAcross).EndOf = EndWords.None) Then
                                doDownClue = True
                                StLetter = Me.sqGrid(LoopDown, LoopAcross).Letter
                                DoClue = 1
                            End If
                        Else
                            If (Me.sqGrid(LoopDown, LoopAcross).EndOf = EndWords.Block) Or (LoopDown = Me.sqDown - 1) Then
                                doDownClue = False
                                If (Not (Me.sqGrid(LoopDown, LoopAcross).EndOf = EndWords.Block)) And _
                                LoopDown = Me.sqDown - 1 Then
                                    DoClue = DoClue + 1

                                End If
                                Me.MakeClue(StLetter, XGrid.Direction.Down, DoClue)
                                DoClue = 0
                            Else
                                DoClue = DoClue + 1
                            End If
                        End If
                    Next LoopDown
                    doDownClue = False
                Next LoopAcross
            End If
        Else

            'For BARS
            ' across uses BarVert and BarBoth, down uses BarHoriz and BarBoth
            ' as ending bars

            'find all the clues across
            WasAcross = XGrid.Direction.Across
            For LoopDown = 0 To Me.sqDown - 1
                For LoopAcross = 0 To Me.sqAcross - 1
                    If doAcrossClue = False Then
                        If ((sqGrid(LoopDown, LoopAcross).EndOf = EndWords.None Or sqGrid(LoopDown, LoopAcross).EndOf = EndWords.BarHoriz) And _
                        (sqGrid(LoopDown, LoopAcross + 1).EndOf = EndWords.None Or sqGrid(LoopDown, LoopAcross + 1).EndOf = EndWords.BarHoriz)) Then
                            doAcrossClue = True
                            StClueNum = Me.sqGrid(LoopDown, LoopAcross).ClueNum
                            DoClue = 1
                        End If
                    Else
                        ' In Bars style the square carrying the ending bar is part of the entry
                        ' and is always counted: a start at column 0 with a right bar on column 3
                        ' gives length 4.
                        If (Me.sqGrid(LoopDown, LoopAcross).EndOf = EndWords.BarVert Or _
                        Me.sqGrid(LoopDown, LoopAcross).EndOf = EndWords.BarBoth Or _
                        LoopAcross = Me.sqAcross - 1) Then
                            doAcrossClue = False
                            DoClue = DoClue + 1
                            Me.MakeClue(StClueNum, XGrid.Direction.Across, DoClue)
                            DoClue = 0
                        Else
                            DoClue = DoClue + 1
                        End If

                    End If
                Next LoopAcross
                doAcrossClue = False
            Next LoopDown

            'find the clues down
            For LoopAcross = 0 To Me.sqAcross - 1
                For LoopDown = 0 To Me.sqDown - 1
                    If doDownClue = False Then
                        If ((sqGrid(LoopDown, LoopAcross).EndOf = EndWords.None Or _
                            sqGrid(LoopDown, LoopAcross).EndOf = EndWords.BarVert) And _
                        (sqGrid(LoopDown + 1, LoopAcross).EndOf = EndWords.None Or _
                        sqGrid(LoopDown + 1, LoopAcross).EndOf = EndWords.BarVert)) Then
                            doDownClue = True
                            StClueNum = Me.sqGrid(LoopDown, LoopAcross).ClueNum
                            DoClue = 1
                        End If
                    Else
                        If (sqGrid(LoopDown, LoopAcross).EndOf = EndWords.BarHoriz Or _
                         sqGrid(LoopDown, LoopAcross).EndOf = EndWords.BarBoth Or _
                         LoopDown = Me.sqDown - 1) Then
                            doDownClue = False
                            DoClue = DoClue + 1
                            Me.MakeClue(StClueNum, XGrid.Direction.Down, DoClue)
                            DoClue = 0
                        Else
                            DoClue = DoClue + 1
                        End If

                    End If
                Next LoopDown
                doDownClue = False
            Next LoopAcross

        End If

        'now we have some blocks at the end of the puzzle - renumber them
        For LoopDown = 0 To Me.sqDown - 1
            ' NumberGrid replaces its -1 placeholders before calling, so this pass only changes
            ' squares that still hold -1. Numbering continues from the current value of DoClue.
            For LoopAcross = 0 To Me.sqAcross - 1
                If Me.sqGrid(LoopDown, LoopAcross).ClueNum = -1 Then
                    DoClue = DoClue + 1
                    Me.sqGrid(LoopDown, LoopAcross).ClueNum = DoClue
                    Me.CurX = LoopAcross
                    Me.CurY = LoopDown
                    Me.AddNumber(Str(DoClue))
                End If
            Next
        Next
        ' The Grid row for this grid is then marked as having clues through a DAO edit and update,
        ' and the database is closed, which ends the window in which MakeClue can write.
        SubStr = "SELECT gClues from Grid WHERE gXword=" & Me.GridNum
        MySet = cDB.OpenRecordset(SubStr)
        With MySet
            .Edit()
            .Fields("gclues").Value = True
            .Update()
        End With
        MySet.Close()
        cDB.Close()
    End Sub
    ''' <summary>
    ''' Inserts one Clues row for GridNum holding A or D, the number c, the length l and a
    ''' placeholder clue text of the number and length in brackets: c 12 and l 5 give " 12 (5)". The
    ''' values are joined into the SQL text, with doubled quotes producing the quote marks around
    ''' the text values.
    ''' </summary>
    Private Sub MakeClue(ByVal c As Integer, ByVal d As Direction, ByVal l As Integer)
        'This adds a clue to the clue table.
        'c is the starting clue number
        'd is the direction
        'l is the word length of the clue
        Dim TheClue As String
        Dim AD As String
        Dim myCommand As String

        If d = XGrid.Direction.Across Then
            AD = "A"
        Else
            AD = "D"
        End If
        TheClue = Str(c) & " (" & Trim(Str(l)) & ")" 'last param is word count
        myCommand = "INSERT INTO Clues (cXword,cAD,cNum,cCLUE,cLength)"
        myCommand = myCommand & " VALUES (" & Me.GridNum & ",""" & AD & """," & CStr(c) & ",""" & _
                                TheClue & """," & Str(l) & ")"
        cDB.Execute(myCommand)

    End Sub
    ''' <summary>
    ''' Inserts one AlphaClues row. The letter and clue text go in as DAO query parameters, declared
    ''' in the PARAMETERS clause, instead of being joined into the SQL. The QueryDef has an empty
    ''' name, so it is temporary and not saved in the database. Letter B with length 7 gives the
    ''' text "B (7)".
    ''' </summary>
    Private Sub MakeClue(ByVal c As String, ByVal d As Direction, ByVal l As Integer)
        'This adds an Alpha clue directly to the table.
        'c is the starting letter clue number
        'd is the direction
        'l is the word length of the clue
        Dim TheClue As String
        Dim AD As String
        Dim myCommand As String
        Dim qd As DAO.QueryDef

        If d = XGrid.Direction.Across Then
            AD = "A"
        Else
            AD = "D"
        End If
        TheClue = c & " (" & Trim(Str(l)) & ")" 'last param is word count
        myCommand = "PARAMETERS pLetter Text, pClue Text; INSERT INTO AlphaClues (cXword,cLetter,cClue,cLength,cAD)"
        myCommand = myCommand & " VALUES (" & Me.GridNum & ", pLetter, pClue," & Str(l) & ",'" & AD & "')"
        qd = cDB.CreateQueryDef("", myCommand)
        qd.Parameters("pLetter").Value = c
        qd.Parameters("pClue").Value = TheClue
        qd.Execute()
        qd.Close()
    End Sub
    ''' <summary>
    ''' Writes the word from the cursor square in CurClueDir, one AddLetter per square, for exactly
    ''' CurClueLen squares, after upper-casing it. HiLightClue leaves the cursor on the start square
    ''' and sets CurClueLen, so it is the call to make first. The cursor ends one square past the
    ''' entry.
    ''' </summary>
    Public Sub PaintWord(ByVal w As String)
        Dim Loop1 As Integer
        Dim Loop2 As Integer

        'ensure we have the word in upper case letters
        w = UCase(w)
        If Me.CurClueDir = XGrid.Direction.Across Then
            For Loop1 = 1 To Me.CurClueLen
                Me.AddLetter(Mid(w, Loop1, 1))
                Me.CurX += 1
            Next
        Else
            For Loop2 = 1 To Me.CurClueLen
                Me.AddLetter(Mid(w, Loop2, 1))
                Me.CurY = Me.CurY + 1
            Next
        End If


    End Sub
    ''' <summary>
    ''' Counts squares with a stored Letter into NumLetters; blocks and solver answers are not
    ''' counted.
    ''' </summary>
    Public Sub CountLetters()
        'This just counts the number of letters in the grid - it may be useful
        'when you are trying to work out whether the grid is close to being full
        Dim ii As Integer
        Dim i As Integer
        NumLetters = 0
        For ii = 0 To sqDown - 1
            For i = 0 To sqAcross - 1
                If sqGrid(ii, i).Letter <> Nothing Then
                    NumLetters += 1
                End If

            Next i
        Next ii

    End Sub

    ''' <summary>
    ''' True when any square, including the spare row and column reached by the inclusive bounds,
    ''' holds an Answer between A and Z.
    ''' </summary>
    Public Function AnyAnswers() As Boolean
        Dim ii As Integer
        Dim i As Integer

        For ii = 0 To sqDown
            For i = 0 To sqAcross
                If sqGrid(ii, i).Answer >= "A" And sqGrid(ii, i).Answer <= "Z" Then
                    Return True
                End If
            Next i
        Next ii
        Return False
    End Function

    ''' <summary>
    ''' Turns every square with no end mark and no letter into a block through FillBlock, so each
    ''' new block also fills its mirror when Symmetry is on. A letter counts from A to lower-case z
    ''' for Letter while setting, and from A to Z for Answer while solving. Bars grids are refused
    ''' with a message.
    ''' </summary>
    Public Sub FillRestBlocks()
        'fill all squares which have no entries, but make sure there is a block where
        'xword would put one automatially

        Dim ii As Integer
        Dim i As Integer
        Dim CanFill As Integer 'if cell filled with letter or number
        If gStyle = GridStyle.Bars Then
            MessageBox.Show("That function is only available for Block Style Grids", "Crossword", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly, False)
            Exit Sub
        End If
        For ii = 0 To sqDown - 1
            For i = 0 To sqAcross - 1
                CanFill = 0
                If Setting Then 'are you loading a grid or a solution of a grid?
                    If sqGrid(ii, i).Letter >= "A" And sqGrid(ii, i).Letter <= "z" Then
                        CanFill = 1
                    End If
                Else
                    If sqGrid(ii, i).Answer >= "A" And sqGrid(ii, i).Answer <= "Z" Then
                        CanFill = 1
                    End If
                End If

                ' FillBlock works on the cursor, so the cursor is moved to each square and ends on
                ' the last one filled.
                If sqGrid(ii, i).EndOf = EndWords.None And CanFill = 0 Then
                    Me.CurX = i
                    Me.CurY = ii
                    Me.FillBlock()

                End If
            Next i
        Next ii

    End Sub

End Class
