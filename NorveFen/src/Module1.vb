' Holds the program's shared state and a set of helper routines. The shared state includes the
' global databases, grid state, and a group of 38-entry Boolean tables; each Set routine fills one
' table with a fixed pattern of indexes, and OrSet merges two tables into CurSet. CreatePhrase
' strips the spaces from an answer and records their positions as bits of a number, ReturnPhrase
' rebuilds the spaced form from the letters and that number, and CountSpaces counts the bits, so
' all three must use the same 27-position scheme. Several Set routines read
' frmMain.curGrid.Setting, and all of them clear entries up to frmMain.NumIcons, so SetArrays
' needs frmMain and its current grid to exist first. Mean, Median and Mode reduce an array to one
' value and return 0 for an empty array.
Imports DAO
Imports PrintPreview5
Imports WindowsControlLibrary1.XGrid
Imports WindowsControlLibrary1.XGrid.Direction
Imports System.IO

Module Module1

    Enum enumAverageType As Integer
        Mean = 0
        Median = 1
        Mode = 2
    End Enum

    Enum DrType As Integer
        removeable = 1 ' Disk can be removed from the drive.
        Fixed = 2 ' Disk cannot be removed from the drive.
        Remote = 3 ' Drive is a remote (network) drive.
        CDRom = 4 ' Drive is a CD-ROM drive.
        RamDisk = 5 ' Drive is a RAM disk.
    End Enum


    Structure GridRec
        Dim int1 As Integer
        Dim int2 As Integer
        Dim int3 As Integer
        Dim int4 As Integer
        Dim str1 As String
        Dim str2 As String
        Dim Boo1 As Boolean
        Dim Boo2 As Boolean
    End Structure

    Public CrossOn As Boolean
    Public SearchX As Integer, SearchY As Integer
    Public NewGrid As Integer
    Public NextGrid As Integer
    Public MyCurDir As Direction
    Public SearchDir As Direction
    Public NeedsPaint As Boolean = False
    Public NeedGridPaint As Boolean = False
    Public StartIT As Short, EndIT As Short
    Public wp As String
    Public spCH As String
    Public Anag As String

    ' this is the main Database 
    Public wDB As Database
    ' this is used to extract from this: an entire puzzle, and all puzzles
    Public pDB As Database
    Public cDB As Database
    Public MySet As Recordset
    Public NeedsUpdate As Boolean = False
    ''' <summary>
    ''' Each flag table is declared with upper bound 37, so it has 38 entries, indexes 0 to 37;
    ''' SetAllOff and OrSet walk them only up to frmMain.NumIcons.
    ''' </summary>
    Public Files(37) As Boolean
    Public NewRec As Boolean = False
    Public ppr As Preview
    Public GoingAcross As Boolean = False

    Public Setting As Boolean
    Public MELVOFENBlock(37) As Boolean
    Public MELVOFENBars(37) As Boolean
    Public SetFullSetting(37) As Boolean
    Public SetFullSolving(37) As Boolean
    Public Solve(37) As Boolean
    Public SolveSkeleton(37) As Boolean
    Public Info(37) As Boolean
    Public CurSet(37) As Boolean
    Public CurOpt As String

    Public NumBlocks As Integer
    Public NumNumbers As Integer

    ''' <summary>
    ''' Clears entries 0 through frmMain.NumIcons of a, so every Set routine starts from all False
    ''' before turning on its own indexes; any entries above NumIcons keep whatever they held.
    ''' </summary>
    Sub SetAllOff(ByVal a As Array)
        Dim i As Integer
        For i = 0 To frmMain.NumIcons

            a(i) = False

        Next
    End Sub

    Sub SetMELVOFENBlock()
        SetAllOff(MELVOFENBlock)
        MELVOFENBlock(0) = True
        MELVOFENBlock(7) = True
        MELVOFENBlock(11) = True
        MELVOFENBlock(12) = True
        MELVOFENBlock(13) = True
        MELVOFENBlock(14) = True
        MELVOFENBlock(19) = True
        MELVOFENBlock(20) = True
        MELVOFENBlock(24) = True
        MELVOFENBlock(35) = True

    End Sub

    Sub SetMELVOFENBars()
        SetAllOff(MELVOFENBars)
        MELVOFENBars(0) = True
        MELVOFENBars(7) = True
        MELVOFENBars(11) = True
        MELVOFENBars(12) = True
        MELVOFENBars(13) = True
        MELVOFENBars(15) = True
        MELVOFENBars(16) = True
        MELVOFENBars(17) = True
        MELVOFENBars(19) = True
        MELVOFENBars(21) = True
        MELVOFENBars(22) = True
        MELVOFENBars(23) = True
        MELVOFENBars(24) = True


    End Sub

    ''' <summary>
    ''' Indexes 18, 26 and 28 follow the current grid's Setting flag while 27 is always on, so
    ''' frmMain.curGrid must exist before this runs.
    ''' </summary>
    Sub SetSetFullSetting()
        SetAllOff(SetFullSetting)
        SetFullSetting(18) = frmMain.curGrid.Setting  ' parrot
        SetFullSetting(26) = frmMain.curGrid.Setting  ' pen
        SetFullSetting(27) = True ' puzzle info
        SetFullSetting(28) = frmMain.curGrid.Setting ' new puzzle

    End Sub

    ''' <summary>
    ''' Indexes 26 and 27 take opposite values: when the grid is in setting mode 26 is on and 27
    ''' off, and otherwise the reverse.
    ''' </summary>
    Sub SetSetFullSolving()
        SetAllOff(SetFullSolving)
        SetFullSolving(26) = frmMain.curGrid.Setting 'pen
        SetFullSolving(27) = Not frmMain.curGrid.Setting ' puz info

    End Sub

    Sub SetSolve()
        SetAllOff(Solve)
        Solve(0) = True
        Solve(7) = True
        Solve(8) = True
        Solve(13) = True
        Solve(19) = True
        Solve(24) = True
        Solve(27) = True
        Solve(29) = True

    End Sub

    Sub SetSolveSkeleton()
        SetAllOff(SolveSkeleton)
        SolveSkeleton(0) = True
        SolveSkeleton(7) = True
        SolveSkeleton(8) = True
        SolveSkeleton(11) = True
        SolveSkeleton(12) = True
        SolveSkeleton(13) = True
        SolveSkeleton(14) = True
        SolveSkeleton(19) = True
        SolveSkeleton(20) = True
        SolveSkeleton(24) = True
        SolveSkeleton(27) = True
        SolveSkeleton(29) = True

    End Sub

    Sub SetInfo()
        SetAllOff(Info)
        ' Turns on indexes 30 through 36 except 35, six entries in all.
        For i = 30 To 36
            If Not i = 35 Then  ' drop down
                Info(i) = True
            End If
        Next
    End Sub

    Sub SetFiles()
        SetAllOff(Files)
        For i = 1 To 7
            Files(i) = True
        Next
        Files(9) = True
        Files(10) = True

    End Sub

    ''' <summary>
    ''' Writes the element-wise Or of a and b into the shared CurSet, overwriting its entries 0
    ''' through frmMain.NumIcons; a and b are only read.
    ''' </summary>
    Sub OrSet(ByVal a As Array, ByVal b As Array)
        Dim i As Integer
        For i = 0 To frmMain.NumIcons

            CurSet(i) = a(i) Or b(i)

        Next

    End Sub

    ''' <summary>
    ''' Rebuilds every flag table; the two Full tables read frmMain.curGrid.Setting, so running this
    ''' again after that flag changes refreshes them.
    ''' </summary>
    Sub SetArrays()

        SetFiles()
        SetMELVOFENBlock()
        SetMELVOFENBars()

        SetSetFullSolving()
        SetSetFullSetting()
        SetSolve()
        SetSolveSkeleton()
        SetInfo()

    End Sub

    ''' <summary>
    ''' Centres f over frmMain by placing its midpoint on frmMain's midpoint; the halves are Double
    ''' results rounded when stored in Integers, so a width of 301 gives 150.5, which rounds to the
    ''' even 150.
    ''' </summary>
    Public Sub Position(ByVal f As Form)

        Dim hw As Integer
        Dim vw As Integer
        Dim hp As Integer
        Dim vp As Integer

        hw = f.Width / 2
        vw = f.Height / 2
        hp = frmMain.Left + frmMain.Width / 2
        vp = frmMain.Top + frmMain.Height / 2
        f.Left = hp - hw
        f.Top = vp - vw
    End Sub

    ''' <summary>
    ''' Selection sort of the characters of s: each pass finds the smallest character from position
    ''' i onward, swaps it into place in words (index 0 unused), then rebuilds s from words so the
    ''' next scan sees the swap. For "CAB" the passes give "ACB" then "ABC"; an empty string comes
    ''' back empty. Character order follows the file's Option Compare setting.
    ''' </summary>
    Public Function SortStr(ByVal s As String) As String
        Dim minch As String, min As Integer, temp As String
        Dim i, j, k As Integer
        Dim words(Len(s)) As String

        For k = 1 To Len(s)
            words(k) = Mid(s, k, 1)
        Next
        For i = 1 To Len(s)
            minch = Mid(s, i, 1)
            min = i
            For j = i + 1 To Len(s)
                temp = Mid(s, j, 1)
                If temp < minch Then
                    minch = temp
                    min = j
                End If
            Next
            temp = words(min)
            minch = words(i)
            words(i) = temp
            words(min) = minch
            s = ""
            For j = 1 To UBound(words)
                s = s & words(j)
            Next
        Next
        SortStr = s
    End Function

    ''' <summary>
    ''' Declared without a return type, so the kept characters come back as a String inside an
    ''' Object.
    ''' </summary>
    Public Function StripPunc(ByVal s As String)
        Dim Out As String, i As Integer, temp As String

        ' strips punctuation from a string of letters The phrase
        ' argument must be a string of letters (A-Z) and spaces
        ' currently, the routine is setup to act on the
        ' "S.A.T." and "S.Africa" antonyms

        Out = ""
        For i = 1 To Len(s)
            temp = Mid(s, i, 1)

            ' Anything outside a to z and A to Z, other than a space, is dropped.
            If (temp >= "a" And temp <= "z") Or (temp >= "A" And temp <= "Z") Or temp = " " Then
                Out = Out & temp
            End If
        Next i
        StripPunc = Out


    End Function

    ''' <summary>
    ''' Removes the spaces from s in place and returns in z a number marking where they were: a
    ''' space at 1-based position j adds 2^(27-j) when s has at most 27 characters, otherwise
    ''' 2^(Len(s)-j). For "AB CD" the space at position 3 gives z = 2^24 = 16777216 and s becomes
    ''' "ABCD"; a string without spaces gives z = 0.
    ''' </summary>
    Public Sub CreatePhrase(ByRef s As String, ByRef z As Integer)

        Dim siz, t, j, g As Integer, tp As String
        Dim Out As String
        Dim pow As Double

        Out = ""
        siz = Len(s)
        z = 0
        For j = 1 To siz
            tp = Mid(s, j, 1)
            If tp <> " " Then
                Out = Out & tp
            Else

                g = siz
                ' The base of 27 must match the one ReturnPhrase uses, or rebuilt spaces land in
                ' the wrong places.
                If g <= 27 Then
                    t = 27 - j
                Else
                    t = siz - j
                End If
                pow = 2 ^ (t)
                z = z + pow

            End If

        Next
        s = Out
    End Sub

    Public Function IsPhrase(ByVal p As String) As Boolean
        Dim i As Integer

        'return TRUE if there is a space in the phrase
        ' indicating a multi-word answer
        ' otherwise, return FALSE.
        i = InStr(p, " ", CompareMethod.Text)
        IsPhrase = (i > 0)
    End Function

    ''' <summary>
    ''' Does the same space removal as CreatePhrase but records no positions.
    ''' </summary>
    Public Function StripSpaces(ByVal s As String) As String
        Dim i As Integer, Out As String

        Out = ""
        For i = 1 To Len(s)
            If Mid(s, i, 1) <> " " Then
                Out = Out & Mid(s, i, 1)
            End If
        Next
        StripSpaces = Out
    End Function


    Public Function ReturnPhrase(ByVal sp As Integer, ByVal spval As Long, ByVal p As String, ByVal I As String) As String
        Dim Out As String
        Dim ctr, ph As Integer
        Dim pow As Double

        ' creates phrase from "spaceval" and "spaceind" and the word in the box
        ' returns appropriate string
        ' "I" is current input character

        Out = ""
        ctr = 1
        ph = 1
        If Len(p) + sp > 27 Then
            sp = Len(p) + sp
        Else
            sp = 27
        End If

        Do While ph <= Len(p)
            pow = 2 ^ (sp - ctr)
            If spval >= pow Then
                Out = Out & I
                spval = spval - pow
            Else
                Out = Out & Mid(p, ph, 1)
                ph += 1
            End If
            ctr = ctr + 1
        Loop
        ReturnPhrase = Out

    End Function

    ''' <summary>
    ''' Counts set bits by greedily subtracting powers of two from 2^54 down to 2^1; 2^0 is never
    ''' tested because the loop stops when t reaches 0. For x = 2^24 + 2^20 the result is 2.
    ''' </summary>
    Public Function CountSpaces(ByVal x As Long) As Integer
        Dim t As Integer, p As Integer, pow

        t = 54
        p = 0
        Do While t > 0 And x > 0
            pow = 2 ^ (t)
            If x >= pow Then
                x = x - pow
                p = p + 1
            End If
            t = t - 1
        Loop
        CountSpaces = p
    End Function

    ''' <summary>
    ''' Sums into a Decimal and divides by the count; the conversion to Integer rounds to nearest
    ''' with ties to even, so {1, 2} gives 2 and {1, 2, 3, 4} gives 2.
    ''' </summary>
    Public Function Mean(ByVal DecimalArray As Integer()) As Integer
        Dim intIndex As Integer
        Dim decTotals As Decimal
        Dim decElements As Decimal

        decElements = DecimalArray.GetLength(0)
        If decElements = 0 Then Return 0

        For intIndex = 0 To DecimalArray.GetUpperBound(0)
            decTotals += DecimalArray(intIndex)
        Next intIndex
        Return CType(decTotals / decElements, Integer)
    End Function

    ''' <summary>
    ''' Sorts the caller's array in place, because the array object is shared even when passed
    ''' ByVal. An odd count returns the middle element, so {5, 1, 3} gives 3. An even count averages
    ''' the two middle elements and rounds ties to even, so {1, 2, 3, 4} gives 2.5, stored as 2.
    ''' </summary>
    Public Function Median(ByVal DecimalArray As Integer()) As Integer
        Dim intElements As Integer

        intElements = DecimalArray.GetLength(0)
        If intElements = 0 Then Return 0

        Array.Sort(DecimalArray)

        If intElements Mod 2 = 0 Then
            Return CType((DecimalArray(intElements / 2 - 1) + DecimalArray(intElements / 2)) / 2, Integer)
        Else
            Return DecimalArray(intElements \ 2)
        End If
    End Function

    ''' <summary>
    ''' Also sorts the caller's array in place. decTemp collects each distinct value in sorted
    ''' order, and intModeIndex points at the one with the longest run. A run must be strictly
    ''' longer to take the lead, so ties go to the smallest value: {3, 1, 3, 2, 1} sorts to {1, 1,
    ''' 2, 3, 3}, the runs are 2, 1 and 2, and the result is 1.
    ''' </summary>
    Public Function Mode(ByVal DecimalArray As Decimal()) As Decimal
        Dim intIndex As Integer
        Dim decCurr, decMode As Decimal
        Dim intCurrCnt, intModeCnt, intModeIndex As Integer
        Dim decTemp() As Decimal

        If DecimalArray.GetLength(0) = 0 Then Return 0

        Array.Sort(DecimalArray)

        decCurr = DecimalArray(0)
        intModeIndex = 0
        intModeCnt = 0

        ReDim decTemp(0)
        decTemp(0) = decCurr

        ' intCurrCnt starts at 0 and the first element equals decCurr, so the first pass counts it
        ' as a run of 1.
        For intIndex = 0 To DecimalArray.GetUpperBound(0)
            If decCurr = DecimalArray(intIndex) Then
                intCurrCnt += 1
                If intCurrCnt > intModeCnt Then
                    intModeCnt = intCurrCnt
                    intModeIndex = decTemp.GetUpperBound(0)
                End If
            Else
                ReDim Preserve decTemp(decTemp.GetUpperBound(0) + 1)
                decCurr = DecimalArray(intIndex)
                decTemp(decTemp.GetUpperBound(0)) = decCurr
                intCurrCnt = 1
            End If
        Next intIndex
        Return decTemp(intModeIndex)

    End Function
End Module
