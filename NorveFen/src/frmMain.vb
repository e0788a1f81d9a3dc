Imports WindowsControlLibrary1
Imports WindowsControlLibrary1.XGrid

Public Class frmMain
    Public NumIcons As Integer = 37
    ''' <summary>The grid numbers that frmBatchPrint marks for printing.</summary>
    Public BatchP As New Stack
    ''' <summary>False until a grid is made or opened: only the Files icons are offered.</summary>
    Private HasGrid As Boolean = False
    ''' <summary>cNum, cAD and cClue of each line of lbClues.</summary>
    Private ClueRows As New List(Of Object())
    ''' <summary>The square last clicked, so that a second click turns the entry's direction.</summary>
    Private LastX As Integer = -1, LastY As Integer = -1
    ''' <summary>The cursor square before a click, which a click outside the squares keeps.</summary>
    Private Before As Point

    ''' <summary>
    ''' The toolbar: the index of each icon that has a job, and its tooltip. Each button is named
    ''' "B" and the index and takes the image of that index from il1.
    ''' </summary>
    Private ReadOnly Icons() As String = {"00 Save", "01 New grid", "02 Open a grid to set", "03 Open a grid to solve", _
        "04 Delete grids", "05 Batch print", "06 Dictionary", "07 Print", "08 Clear the solution", "09 Options", "10 Exit", _
        "11 Fill the rest with blocks", "13 Anagrams", "14 Block", "15 Bar on the right", "16 Bar at the bottom", _
        "17 Bars right and bottom", "19 Help", "20 Remove block", "21 Remove bar on the right", _
        "22 Remove bar at the bottom", "23 Remove bars right and bottom", "24 Pattern search", _
        "26 Write the clue text", "27 Puzzle info", "28 Number the grid", "35 Clear the grid"}

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Path As String = ModuleXgrid.FindFolder("accessdb")
        If Len(Path) < 1 Then
            MessageBox.Show("Missing folder 'accessdb' - Please reinstall", "Serious error", MessageBoxButtons.OK, _
            MessageBoxIcon.Stop, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly, False)
            Me.Close()
            Exit Sub
        End If
        wDB = DAODBEngine_definst.OpenDatabase(Path & "\XWordDotNet\Words.mdb", False, False, ";PWD=YOUR_DB_PASSWORD;")
        pDB = DAODBEngine_definst.OpenDatabase(Path & "\XWordDotNet\Phrases.mdb", False, False, ";PWD=YOUR_DB_PASSWORD;")
        cDB = DAODBEngine_definst.OpenDatabase(Path & "\XWordDotNet\Xword2003.mdb", False, False, ";PWD=YOUR_DB_PASSWORD;")
        HelpName = Path & "\XWordDotNet\NorveFen.chm"

        ' The grid gets pens and brushes of its own, since frmOptions changes their Color and the
        ' control's defaults are shared system brushes.
        MySet = cDB.OpenRecordset("SELECT * FROM Control")
        With curGrid
            .LineColour = New Pen(Color.FromArgb(MySet.Fields("LineColour").Value))
            .FillColour = New SolidBrush(Color.FromArgb(MySet.Fields("BlockColour").Value))
            .TextColour = New SolidBrush(Color.FromArgb(MySet.Fields("TextColour").Value))
            .HiLightColour = New SolidBrush(Color.FromArgb(MySet.Fields("HighlightColour").Value))
            .BackGroundColour = New SolidBrush(Color.FromArgb(MySet.Fields("sqColour").Value))
            .BackColor = .BackGroundColour.Color
            ' FontString is frmOptions' "name, size in points,style=Regular" or "...,style=Bold".
            Dim FontParts() As String = Split(MySet.Fields("FontString").Value, ",")
            .Font = New Font(Trim(FontParts(0)), CSng(Val(FontParts(1))), If(FontParts(2) = "style=Bold", FontStyle.Bold, FontStyle.Regular))
        End With
        NextGrid = MySet.Fields("NextGrid").Value
        SetArrays()

        For Each Icon As String In Icons
            ToolStrip1.Items.Add(New ToolStripButton(Nothing, Nothing, AddressOf Icon_Click, "B" & Icon.Substring(0, 2)) With { _
                .ImageIndex = CInt(Icon.Substring(0, 2)), .ToolTipText = Icon.Substring(3), _
                .DisplayStyle = ToolStripItemDisplayStyle.Image})
        Next
        SetIcons()
    End Sub

    ''' <summary>
    ''' CurSet is the Files icons Or those of the grid's mode, then Or the full grid's icons once
    ''' the grid is full; each button is enabled from it.
    ''' </summary>
    Public Sub SetIcons()
        Setting = curGrid.Setting
        SetArrays()
        If Not HasGrid Then
            OrSet(Files, Files)
        ElseIf Not Setting Then
            OrSet(Files, IIf(curGrid.gStyle = GridStyle.Skeleton, SolveSkeleton, Solve))
        Else
            OrSet(Files, IIf(curGrid.gStyle = GridStyle.Bars, MELVOFENBars, MELVOFENBlock))
        End If
        ' Until there is a grid, the control takes no click and no key.
        curGrid.Enabled = HasGrid
        If HasGrid And curGrid.GridIsFull Then OrSet(CurSet, IIf(Setting, SetFullSetting, SetFullSolving))
        ' Numbering marks the grid's row, so it is offered once the grid is saved.
        For Each b As ToolStripItem In ToolStrip1.Items
            b.Enabled = CurSet(CInt(b.Name.Substring(1))) And Not (b.Name = "B28" And curGrid.GridNum = 0)
        Next
    End Sub

    Private Sub Icon_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        CurOpt = sender.Name
        With curGrid
            Select Case CurOpt
                Case "B00" : ShowOver(frmSave)
                Case "B01"
                    ' Nothing draws the grid while frmGridType sets its size ahead of its squares;
                    ' a new grid types across.
                    HasGrid = False
                    ToFirstSquare()
                    .CurClueDir = Direction.Across
                    ShowOver(frmGridType)
                    .Setting = True
                    .GridIsFull = False
                    .Clues = False
                    .NeedSave = False
                    HasGrid = True
                    lbClues.Items.Clear()
                    ShowGrid()
                Case "B02" : OpenGrid(True)
                Case "B03" : OpenGrid(False)
                Case "B04" : ShowOver(frmDelete)
                Case "B05"
                    ShowOver(frmBatchPrint)
                    Dim Grids As New List(Of XGrid)
                    For Each Num As Integer In BatchP
                        Grids.Add(LoadGrid(Num))
                    Next
                    If Grids.Count > 0 Then PrintGrids(Grids)
                Case "B06" : ShowOver(frmDictionary)
                Case "B07" : PrintGrids(New List(Of XGrid)(New XGrid() {curGrid}))
                Case "B08"
                    .ClearSolution()
                    ShowGrid()
                Case "B09"
                    ShowOver(frmOptions)
                    .Invalidate()
                Case "B10"
                    Me.Close()
                    Exit Sub
                Case "B11" : .FillRestBlocks()
                Case "B13", "B24"
                    ' Both work on the highlighted entry from its first square; an anagram
                    ' chosen is written there.
                    Dim x As Integer = .CurX, y As Integer = .CurY
                    If .Clues Then ToEntryStart()
                    Anag = ""
                    ShowOver(If(CurOpt = "B13", CType(frmAnagrams, Form), frmSearch))
                    If Anag <> "" Then .PaintWord(Anag)
                    .CurX = x
                    .CurY = y
                    ShowGrid()
                Case "B14" : .FillBlock()
                Case "B15" : .AddBar(EndWords.BarVert)
                Case "B16" : .AddBar(EndWords.BarHoriz)
                Case "B17" : .AddBar(EndWords.BarBoth)
                Case "B19" : ShowHelp()
                Case "B20" : .DelBlock()
                Case "B21" : .DelBar(EndWords.BarVert)
                Case "B22" : .DelBar(EndWords.BarHoriz)
                Case "B23" : .DelBar(EndWords.BarBoth)
                Case "B26" : WriteClue()
                Case "B27"
                    If .Setting Then
                        .Title = InputBox("Title", "Puzzle info", .Title)
                        .Preamble = InputBox("Preamble", "Puzzle info", .Preamble)
                        .NeedSave = True
                    Else
                        MessageBox.Show(.Preamble, .Title)
                    End If
                Case "B28"
                    .NumberGrid()
                    .Clues = True
                    ListClues()
                Case "B35"
                    .ClearGrid()
                    .GridIsFull = False
                    .Clues = False
                    ShowGrid()
            End Select
        End With
        SetIcons()
    End Sub

    ''' <summary>
    ''' Shows a dialog over the main window. Mono leaves the main window disabled when a dialog
    ''' disposes itself instead of closing, so it is enabled again.
    ''' </summary>
    Private Sub ShowOver(ByVal Dialog As Form)
        Dialog.ShowDialog(Me)
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' frmLoad lists the grids to set or to solve by curGrid.Setting; a picked grid is marked
    ''' NeedSave, and is then read from its Letters rows and drawn.
    ''' </summary>
    Private Sub OpenGrid(ByVal ToSet As Boolean)
        Dim WasSetting As Boolean = curGrid.Setting
        Dim WasNeedSave As Boolean = curGrid.NeedSave
        curGrid.Setting = ToSet
        curGrid.NeedSave = False
        NumBlocks = -1
        ToFirstSquare()
        ShowOver(frmLoad)
        If Not curGrid.NeedSave Then
            curGrid.Setting = WasSetting
            curGrid.NeedSave = WasNeedSave
            Exit Sub
        End If
        ReadLetters(curGrid)
        ' frmLoad sets NumBlocks only when it makes a new skeleton.
        If NumBlocks >= 0 Then ShowSkeleton()
        HasGrid = True
        ShowGrid()
        ListClues()
    End Sub

    ''' <summary>
    ''' Before a dialog gives the grid other squares, the cursor stops flashing and goes to the first
    ''' square, which a grid of any size has.
    ''' </summary>
    Private Sub ToFirstSquare()
        curGrid.Timer1.Enabled = False
        curGrid.CurX = 0
        curGrid.CurY = 0
    End Sub

    ''' <summary>
    ''' A click puts the cursor on the square, where it flashes. Once the grid is numbered the
    ''' entry through the square is highlighted, across or down; a second click on a square in
    ''' both turns the direction.
    ''' </summary>
    Private Sub curGrid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles curGrid.MouseDown
        Before = New Point(curGrid.CurX, curGrid.CurY)
    End Sub

    Private Sub curGrid_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles curGrid.MouseClick
        With curGrid
            If .CurX < 0 Then
                .CurX = Before.X
                .CurY = Before.Y
                Exit Sub
            End If
            .Focus()
            If .Clues Then
                Dim x As Integer = .CurX, y As Integer = .CurY
                If .IsInBoth() And x = LastX And y = LastY Then
                    .CurClueDir = IIf(.CurClueDir = Direction.Across, Direction.Down, Direction.Across)
                ElseIf .IsInAcross() Then
                    .CurClueDir = Direction.Across
                ElseIf .IsInDown() Then
                    .CurClueDir = Direction.Down
                End If
                LastX = x
                LastY = y
                If .CurClueDir = Direction.Across Then .CurClue = .FindClueNumAcross() Else .CurClue = .FindClueNumDown()
                ToEntryStart()
                .CurX = x
                .CurY = y
            End If
            .Timer1.Enabled = True
        End With
    End Sub

    ''' <summary>Highlights the current entry, which puts the cursor on its first square.</summary>
    Private Sub ToEntryStart()
        If curGrid.gStyle = GridStyle.BlocksAlpha Then curGrid.HiLightClueAlpha() Else curGrid.HiLightClue()
    End Sub

    ''' <summary>A typed letter is written at the cursor, which moves on along the entry.</summary>
    Private Sub curGrid_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles curGrid.KeyPress
        With curGrid
            If Not Char.IsLetter(e.KeyChar) Or .CurX < 0 Then Exit Sub
            ' The square is blanked, takes the letter, then gets its number and bars back.
            .Timer1.Enabled = False
            .DelHiLight()
            .AddLetter(UCase(e.KeyChar))
            .RePaint()
            If .CurClueDir = Direction.Across And .CurX < .sqAcross - 1 Then .CurX += 1
            If .CurClueDir = Direction.Down And .CurY < .sqDown - 1 Then .CurY += 1
            .Timer1.Enabled = True
        End With
        SetIcons()
    End Sub

    Private Sub curGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles curGrid.KeyDown
        If (e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete) And curGrid.CurX >= 0 Then
            curGrid.DelLetter()
            SetIcons()
        End If
    End Sub

    Private Function OpenQuery(ByVal Sql As String, ByVal Value As Integer) As DAO.Recordset
        Dim Query As DAO.QueryDef = cDB.CreateQueryDef("", "PARAMETERS pValue Long; " & Sql)
        Query.Parameters("pValue").Value = Value
        Return Query.OpenRecordset()
    End Function

    ''' <summary>Reads the Letters rows of the grid's GridNum into its sqGrid.</summary>
    Public Sub ReadLetters(ByVal g As XGrid)
        MySet = OpenQuery("SELECT * FROM Letters WHERE lXword=pValue", g.GridNum)
        Do Until MySet.EOF
            With g.sqGrid(MySet.Fields("lY").Value, MySet.Fields("lX").Value)
                .Letter = MySet.Fields("lLetter").Value & ""
                .Answer = MySet.Fields("lSolved").Value & ""
                .EndOf = Val(MySet.Fields("lBlock").Value & "")
                .ClueNum = Val(MySet.Fields("lNum").Value & "")
                .BlockShown = MySet.Fields("lBlockShown").Value
                .NumShown = MySet.Fields("lNumShown").Value
            End With
            MySet.MoveNext()
        Loop
    End Sub

    ''' <summary>
    ''' A new skeleton shows the solver NumBlocks of its blocks and NumNumbers of its numbers,
    ''' picked at random, and stores which in its Letters rows. The other blocks are not drawn
    ''' until the solver places them.
    ''' </summary>
    Private Sub ShowSkeleton()
        Dim Blocks As New List(Of Point), Numbers As New List(Of Point)
        With curGrid
            For y As Integer = 0 To .sqDown - 1
                For x As Integer = 0 To .sqAcross - 1
                    If .sqGrid(y, x).EndOf = EndWords.Block Then
                        .sqGrid(y, x).EndOf = EndWords.BlockNotShown
                        Blocks.Add(New Point(x, y))
                    End If
                    If .sqGrid(y, x).ClueNum > 0 Then Numbers.Add(New Point(x, y))
                Next
            Next
            Randomize()
            For i As Integer = 1 To Math.Min(NumBlocks, Blocks.Count)
                Dim p As Point = Blocks(Int(Rnd() * Blocks.Count))
                Blocks.Remove(p)
                .sqGrid(p.Y, p.X).EndOf = EndWords.Block
                .sqGrid(p.Y, p.X).BlockShown = True
            Next
            For i As Integer = 1 To Math.Min(NumNumbers, Numbers.Count)
                Dim p As Point = Numbers(Int(Rnd() * Numbers.Count))
                Numbers.Remove(p)
                .sqGrid(p.Y, p.X).NumShown = True
            Next
            Dim qd As DAO.QueryDef = cDB.CreateQueryDef("", "PARAMETERS pBlock Long, pBlockShown Bit, pNumShown Bit, pXword Long, pY Long, pX Long; " & _
                "UPDATE Letters SET lBlock=pBlock, lBlockShown=pBlockShown, lNumShown=pNumShown WHERE lXword=pXword AND lY=pY AND lX=pX")
            For y As Integer = 0 To .sqDown - 1
                For x As Integer = 0 To .sqAcross - 1
                    qd.Parameters("pBlock").Value = .sqGrid(y, x).EndOf
                    qd.Parameters("pBlockShown").Value = .sqGrid(y, x).BlockShown
                    qd.Parameters("pNumShown").Value = .sqGrid(y, x).NumShown
                    qd.Parameters("pXword").Value = .GridNum
                    qd.Parameters("pY").Value = y
                    qd.Parameters("pX").Value = x
                    qd.Execute()
                Next
            Next
        End With
    End Sub

    ''' <summary>
    ''' A double-clicked search result is written where the search was made, a phrase without its
    ''' spaces.
    ''' </summary>
    Private Sub lbResults_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbResults.DoubleClick
        If lbResults.SelectedIndex < 0 Then Exit Sub
        Dim Word As String = StripSpaces(lbResults.SelectedItem)
        With curGrid
            .CurX = SearchX
            .CurY = SearchY
            .CurClueDir = SearchDir
            .CurClueLen = Len(Word)
            .PaintWord(Word)
            .CurX = SearchX
            .CurY = SearchY
        End With
        ShowGrid()
    End Sub

    ''' <summary>Lists the grid's clue rows, across then down, on the Clues tab.</summary>
    Public Sub ListClues()
        lbClues.Items.Clear()
        ClueRows = ReadClues(curGrid)
        For Each c As Object() In ClueRows
            lbClues.Items.Add(IIf(ClueTable(curGrid) = "Clues", c(0) & " ", "") & c(1) & "  " & c(2))
        Next
    End Sub

    ''' <summary>The grid's clue rows, across then down: cNum, cAD and cClue of each.</summary>
    Private Function ReadClues(ByVal g As XGrid) As List(Of Object())
        ReadClues = New List(Of Object())
        MySet = OpenQuery("SELECT cNum, cAD, cClue FROM " & ClueTable(g) & " WHERE cXword=pValue ORDER BY cAD, cNum", g.GridNum)
        Do Until MySet.EOF
            ReadClues.Add(New Object() {MySet.Fields("cNum").Value, MySet.Fields("cAD").Value, MySet.Fields("cClue").Value & ""})
            MySet.MoveNext()
        Loop
    End Function

    ''' <summary>The clue rows' table: AlphaClues for alphabetic grids.</summary>
    Private Function ClueTable(ByVal g As XGrid) As String
        Return IIf(g.gStyle = GridStyle.BlocksAlpha, "AlphaClues", "Clues")
    End Function

    Private Sub lbClues_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbClues.SelectedIndexChanged
        If lbClues.SelectedIndex >= 0 Then txtClue.Text = ClueRows(lbClues.SelectedIndex)(2)
    End Sub

    ''' <summary>The pen: the text under the Clues list becomes the selected clue's text.</summary>
    Private Sub WriteClue()
        Dim i As Integer = lbClues.SelectedIndex
        If i < 0 Then Exit Sub
        Dim qd As DAO.QueryDef = cDB.CreateQueryDef("", "PARAMETERS pClue Text, pXword Long, pAD Text, pNum Long; UPDATE " & _
            ClueTable(curGrid) & " SET cClue=pClue WHERE cXword=pXword AND cAD=pAD AND cNum=pNum")
        qd.Parameters("pClue").Value = txtClue.Text
        qd.Parameters("pXword").Value = curGrid.GridNum
        qd.Parameters("pAD").Value = ClueRows(i)(1)
        qd.Parameters("pNum").Value = ClueRows(i)(0)
        qd.Execute()
        ListClues()
        lbClues.SelectedIndex = i
    End Sub

    ''' <summary>Sizes the control to the grid, clears it and draws the grid.</summary>
    Public Sub ShowGrid()
        curGrid.SetSize()
        curGrid.Cls()
        DrawGrid()
        SetIcons()
    End Sub

    ''' <summary>
    ''' Draws the squares, then every square's content through the control's RePaint. The cursor
    ''' and NeedSave are left as they were.
    ''' </summary>
    Public Sub DrawGrid()
        With curGrid
            Dim x As Integer = .CurX, y As Integer = .CurY, ns As Boolean = .NeedSave
            .Draw()
            For i As Integer = 0 To .sqDown - 1
                For i2 As Integer = 0 To .sqAcross - 1
                    .CurY = i
                    .CurX = i2
                    .RePaint()
                Next
            Next
            .CurX = x
            .CurY = y
            .NeedSave = ns
        End With
    End Sub

    ''' <summary>XGrid keeps nothing on screen, so a repaint draws the grid again.</summary>
    Private Sub curGrid_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles curGrid.Paint
        If HasGrid Then DrawGrid()
    End Sub

    Private Sub frmMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then ShowHelp()
    End Sub

    ''' <summary>
    ''' Help is the HTML Help of Windows (hhctrl.ocx); where that DLL is missing the program says so
    ''' and goes on.
    ''' </summary>
    Private Sub ShowHelp()
        Try
            ShowHtmlHelp(HelpName, HelpStr)
        Catch ex As DllNotFoundException
            MessageBox.Show("Help needs hhctrl.ocx, the HTML Help of Windows", "Crossword")
        End Try
    End Sub

    ''' <summary>A grid read from the database, its Grid row and its Letters rows, for printing.</summary>
    Private Function LoadGrid(ByVal Num As Integer) As XGrid
        Dim g As New XGrid
        MySet = OpenQuery("SELECT * FROM Grid WHERE gXword=pValue", Num)
        g.GridNum = Num
        g.sqAcross = MySet.Fields("gX").Value
        g.sqDown = MySet.Fields("gY").Value
        g.gStyle = MySet.Fields("gType").Value
        g.Title = MySet.Fields("gTitle").Value & ""
        g.Preamble = MySet.Fields("gPreamble").Value & ""
        g.Setting = curGrid.Setting
        ReadLetters(g)
        Return g
    End Function

    ''' <summary>The grids being printed, one a page, and the index of the next page.</summary>
    Private Pages As List(Of XGrid)
    Private PageNum As Integer

    ''' <summary>Shows the pages of the grids in the print preview.</summary>
    Private Sub PrintGrids(ByVal Grids As List(Of XGrid))
        Dim Doc As New Printing.PrintDocument
        Pages = Grids
        AddHandler Doc.BeginPrint, Sub() PageNum = 0
        AddHandler Doc.PrintPage, AddressOf PrintPage
        ppr = New PrintPreview5.Preview
        ppr.Document = Doc
        ShowOver(ppr)
    End Sub

    ''' <summary>
    ''' A page: the title and preamble, the grid drawn from its squares (blocks, bars, numbers,
    ''' and the letters while setting or the answers while solving), then its clues, across
    ''' beside down.
    ''' </summary>
    Private Sub PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim g As XGrid = Pages(PageNum)
        Dim r As Rectangle = e.MarginBounds
        Dim TitleFont As New Font("Arial", 14, FontStyle.Bold), TextFont As New Font("Arial", 9), NumFont As New Font("Arial", 6)
        Dim y As Integer = r.Top
        e.Graphics.DrawString(g.Title, TitleFont, Brushes.Black, r.Left, y)
        y += TitleFont.GetHeight(e.Graphics) + 4
        e.Graphics.DrawString(g.Preamble, TextFont, Brushes.Black, New RectangleF(r.Left, y, r.Width, r.Height))
        y += e.Graphics.MeasureString(g.Preamble, TextFont, r.Width).Height + 8
        Dim Sq As Integer = Math.Min(24, r.Width \ g.sqAcross)
        For i As Integer = 0 To g.sqDown - 1
            For i2 As Integer = 0 To g.sqAcross - 1
                Dim Box As New Rectangle(r.Left + i2 * Sq, y + i * Sq, Sq, Sq)
                With g.sqGrid(i, i2)
                    If .EndOf = EndWords.Block Then e.Graphics.FillRectangle(Brushes.Black, Box)
                    e.Graphics.DrawRectangle(Pens.Black, Box)
                    If .EndOf = EndWords.BarVert Or .EndOf = EndWords.BarBoth Then e.Graphics.FillRectangle(Brushes.Black, Box.Right - 2, Box.Top, 3, Sq)
                    If .EndOf = EndWords.BarHoriz Or .EndOf = EndWords.BarBoth Then e.Graphics.FillRectangle(Brushes.Black, Box.Left, Box.Bottom - 2, Sq, 3)
                    If .ClueNum > 0 And (g.gStyle <> GridStyle.Skeleton Or .NumShown) Then
                        e.Graphics.DrawString(.ClueNum, NumFont, Brushes.Black, Box.Left + 1, Box.Top)
                    End If
                    Dim Ltr As Char = IIf(g.Setting, .Letter, .Answer)
                    If Ltr <> Nothing And .EndOf <> EndWords.Block Then
                        e.Graphics.DrawString(Ltr, TextFont, Brushes.Black, Box.Left + Sq \ 3, Box.Top + Sq \ 3)
                    End If
                End With
            Next
        Next
        y += g.sqDown * Sq + 12
        Dim Col As Integer = r.Left
        Dim Clues As List(Of Object()) = ReadClues(g)
        For Each AD As String In New String() {"A", "D"}
            Dim Lines As String = IIf(AD = "A", "Across", "Down")
            For Each c As Object() In Clues
                If c(1) = AD Then Lines &= vbCrLf & IIf(ClueTable(g) = "Clues", c(0) & " ", "") & c(2)
            Next
            e.Graphics.DrawString(Lines, TextFont, Brushes.Black, New RectangleF(Col, y, r.Width \ 2 - 8, r.Bottom - y))
            Col += r.Width \ 2
        Next
        PageNum += 1
        e.HasMorePages = PageNum < Pages.Count
    End Sub

    ''' <summary>NextGrid becomes one more than the highest grid number, and is stored in Control.</summary>
    Public Sub UpdateNext()
        MySet = cDB.OpenRecordset("SELECT MAX(gXword) FROM Grid")
        NextGrid = Val(MySet.Fields(0).Value & "") + 1
        MySet = cDB.OpenRecordset("SELECT NextGrid FROM Control")
        MySet.Edit()
        MySet.Fields("NextGrid").Value = NextGrid
        MySet.Update()
    End Sub
End Class
