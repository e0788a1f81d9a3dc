Imports WindowsControlLibrary1
Imports WindowsControlLibrary1.XGrid

Public Class frmMain
    Public NumIcons As Integer = 37
    ''' <summary>The grid numbers that frmBatchPrint marks for printing.</summary>
    Public BatchP As New Stack
    ''' <summary>False until a grid is made or opened: only the Files icons are offered.</summary>
    Private HasGrid As Boolean = False

    ''' <summary>
    ''' The toolbar: the index of each icon that has a job, and its tooltip. Each button is named
    ''' "B" and the index and takes the image of that index from il1.
    ''' </summary>
    Private ReadOnly Icons() As String = {"01 New grid", "02 Open a grid to set", "03 Open a grid to solve", _
        "04 Delete grids", "06 Dictionary", "09 Options", "10 Exit"}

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
            .Font = New FontConverter().ConvertFromInvariantString(MySet.Fields("FontString").Value)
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
            andSet(Files, Files)
        ElseIf Not Setting Then
            andSet(Files, IIf(curGrid.gStyle = GridStyle.Skeleton, SolveSkeleton, Solve))
        Else
            andSet(Files, IIf(curGrid.gStyle = GridStyle.Bars, MELVOFENBars, MELVOFENBlock))
        End If
        If HasGrid And curGrid.GridIsFull Then andSet(CurSet, IIf(Setting, SetFullSetting, SetFullSolving))
        For Each b As ToolStripItem In ToolStrip1.Items
            b.Enabled = CurSet(CInt(b.Name.Substring(1)))
        Next
    End Sub

    Private Sub Icon_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        CurOpt = sender.Name
        Select Case CurOpt
            Case "B01"
                ShowOver(frmGridType)
                With curGrid
                    .Setting = True
                    .GridIsFull = False
                    .Clues = False
                    .NeedSave = False
                End With
                HasGrid = True
                lbClues.Items.Clear()
                ShowGrid()
            Case "B02" : OpenGrid(True)
            Case "B03" : OpenGrid(False)
            Case "B04" : ShowOver(frmDelete)
            Case "B06" : ShowOver(frmDictionary)
            Case "B09"
                ShowOver(frmOptions)
                curGrid.Invalidate()
            Case "B10" : Me.Close()
        End Select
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
        ShowOver(frmLoad)
        If Not curGrid.NeedSave Then
            curGrid.Setting = WasSetting
            curGrid.NeedSave = WasNeedSave
            Exit Sub
        End If
        ReadLetters()
        HasGrid = True
        ShowGrid()
        ListClues()
    End Sub

    Private Function OpenQuery(ByVal Sql As String, ByVal Value As Integer) As DAO.Recordset
        Dim Query As DAO.QueryDef = cDB.CreateQueryDef("", "PARAMETERS pValue Long; " & Sql)
        Query.Parameters("pValue").Value = Value
        Return Query.OpenRecordset()
    End Function

    ''' <summary>Reads the Letters rows of curGrid.GridNum into curGrid.sqGrid.</summary>
    Public Sub ReadLetters()
        MySet = OpenQuery("SELECT * FROM Letters WHERE lXword=pValue", curGrid.GridNum)
        Do Until MySet.EOF
            With curGrid.sqGrid(MySet.Fields("lY").Value, MySet.Fields("lX").Value)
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

    ''' <summary>Lists the grid's clue rows, across then down, on the Clues tab.</summary>
    Public Sub ListClues()
        lbClues.Items.Clear()
        If curGrid.gStyle = GridStyle.BlocksAlpha Then
            MySet = OpenQuery("SELECT cLetter, cAD, cClue FROM AlphaClues WHERE cXword=pValue ORDER BY cAD, cLetter", curGrid.GridNum)
        Else
            MySet = OpenQuery("SELECT cNum, cAD, cClue FROM Clues WHERE cXword=pValue ORDER BY cAD, cNum", curGrid.GridNum)
        End If
        Do Until MySet.EOF
            lbClues.Items.Add(MySet.Fields(0).Value & " " & MySet.Fields(1).Value & "  " & MySet.Fields(2).Value)
            MySet.MoveNext()
        Loop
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
