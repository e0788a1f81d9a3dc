' Lets the user find, add and delete dictionary entries, looking words up in wDB and phrases in
' pDB, in a table named after the entry's letter count. Each button handler calls WordOK first,
' then OpenQuery, and works on the shared recordset MySet. IsPhrase decides which database is used
' for Find and Add. Delete always uses the word database.
Imports System.Windows.Forms.Form
Public Class frmDictionary
    ''' <summary>
    ''' Set to the entry text only after a successful find or word add.
    ''' </summary>
    Dim Old As String

    Private Sub frmDictionary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Position(Me)
        ToolStrip1.ImageList = frmMain.il1
        Dim ImageIndex As Integer
        ' Gives the first four toolbar items images from frmMain.il1, picking the image index for
        ' each item in the Select.
        For Button As Integer = 0 To 3
            Select Case Button
                Case 0 : ImageIndex = 24
                Case 1 : ImageIndex = 49
                Case 2 : ImageIndex = 52
                Case 3 : ImageIndex = 34
            End Select
            With Me.ToolStrip1.Items(Button)
                .Image = frmMain.il1.Images(ImageIndex)
                .DisplayStyle = ToolStripItemDisplayStyle.Image
            End With
        Next Button
    End Sub

    ''' <summary>
    ''' Builds an unnamed temporary QueryDef with one text parameter, so the user's text is passed
    ''' as a value rather than spliced into the SQL. Only the table name, which is a number, is
    ''' concatenated by the callers.
    ''' </summary>
    Private Function OpenQuery(ByVal Db As DAO.Database, ByVal Sql As String, ByVal Value As String) As DAO.Recordset
        Dim Query As DAO.QueryDef = Db.CreateQueryDef("", "PARAMETERS pValue Text; " & Sql)
        Query.Parameters("pValue").Value = Value
        Return Query.OpenRecordset()
    End Function

    Private Sub cmdFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFind.Click
        Dim Sql As String
        Dim Phrase As String
        If WordOK() = False Then Exit Sub
        If IsPhrase(txtWord.Text) = False Then
            ' The table is chosen by length, so "apple" is looked up in table 5. WordOK keeps this
            ' between 3 and 27.
            Sql = "select word from " & Len(txtWord.Text) _
              & " where word=[pValue]"
            MySet = OpenQuery(wDB, Sql, txtWord.Text)
            If MySet.RecordCount < 1 Then
                MsgBox(txtWord.Text & " was not found in the dictionary")
                SelectAll()
                lbFoundOK.Visible = False
                Exit Sub
            End If
            Old = txtWord.Text
            lbFoundOK.Text = "The word " & Old & " was found OK"
            lbFoundOK.Visible = True
        Else
            ' Phrases are stored as Add stores them, in lower case without punctuation or spaces,
            ' so the table is chosen by letter count: "Ice cream!" becomes "icecream", table 8.
            Phrase = StripSpaces(StripPunc(LCase(txtWord.Text)))
            Sql = "select phrase from " & Len(Phrase) _
              & " where phrase=[pValue]"
            MySet = OpenQuery(pDB, Sql, Phrase)
            If MySet.RecordCount < 1 Then
                MsgBox(txtWord.Text & " was not found in the dictionary")
                SelectAll()
                lbFoundOK.Visible = False
                Exit Sub
            End If
            Old = txtWord.Text
            lbFoundOK.Text = "The phrase " & Old & " was found OK"
            lbFoundOK.Visible = True
        End If
    End Sub
    Public Sub SelectAll()
        txtWord.SelectionStart = 0
        txtWord.SelectionLength = Len(txtWord.Text)
    End Sub
    ''' <summary>
    ''' Each failure shows its message and returns False, so callers just exit. The length checked
    ''' here includes any spaces and punctuation, so "ab c" passes as 4 characters.
    ''' </summary>
    Function WordOK() As Boolean
        WordOK = False
        If txtWord.Text = "" Then
            MsgBox("Please enter word first")
            Exit Function
        End If
        If Len(txtWord.Text) < 3 Then
            MsgBox("Minimum length of word is 3 letters")
            SelectAll()
            Exit Function
        End If
        If Len(txtWord.Text) > 27 Then
            MsgBox("Maximum length of word is 27 letters")
            SelectAll()
            Exit Function
        End If
        Return True
    End Function

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Dim Sql As String
        Dim Phrase As String
        Dim SpVal As Object
        If WordOK() = False Then Exit Sub
        If IsPhrase(txtWord.Text) = False Then
            Sql = "select * from " & Len(txtWord.Text) _
              & " where word=[pValue]"
            MySet = OpenQuery(wDB, Sql, txtWord.Text)
            ' A word that already exists is not added twice.
            If MySet.RecordCount > 0 Then
                MsgBox(txtWord.Text & " is already in the dictionary")
                SelectAll()
                lbFoundOK.Visible = False
                Exit Sub
            End If
            Old = txtWord.Text
            With MySet
                .AddNew()
                .Fields("word").Value = Old
                ' Sorted keeps SortStr of the entry next to it, and phrases get the same column.
                .Fields("Sorted").Value = SortStr(Old)
                .Update()
            End With
            lbFoundOK.Text = "The word " & txtWord.Text & " was added OK"
            lbFoundOK.Visible = True
        Else
            Phrase = LCase(txtWord.Text)
            Phrase = StripPunc(Phrase)
            ' SpVal starts at 0 and goes to CreatePhrase with Phrase. Whatever both hold after
            ' that call is what gets stored.
            SpVal = 0
            CreatePhrase(Phrase, SpVal)
            ' This second length check applies to the stripped phrase, not the raw text WordOK
            ' saw. For example, "a b c d e" passes WordOK but is rejected here.
            If Len(Phrase) >= 8 And Len(Phrase) <= 27 Then
                Sql = "SELECT * from " & Len(Phrase) _
                  & " WHERE phrase=[pValue]"
                MySet = OpenQuery(pDB, Sql, Phrase)
                With MySet
                    ' If the phrase is already present, nothing is written and no message or label
                    ' change is shown.
                    If .RecordCount = 0 Then
                        .AddNew()
                        .Fields("phrase").Value = Phrase
                        .Fields("spval").Value = SpVal
                        .Fields("Sorted").Value = SortStr(Phrase)
                        .Update()
                    End If
                End With
            Else
                MsgBox("Total number of characteres (excluding spaces) must by >=8 and <=27")
            End If
        End If
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim Sql As String
        If WordOK() = False Then Exit Sub
        ' The table is picked from the raw text length, and the query searches the word column of
        ' wDB.
        Sql = "select word from " & Len(txtWord.Text) _
          & " where word=[pValue]"
        MySet = OpenQuery(wDB, Sql, txtWord.Text)
        If MySet.RecordCount < 1 Then
            MsgBox(txtWord.Text & " was not found  in the dictionary")
            SelectAll()
            lbFoundOK.Visible = False
            Exit Sub
        End If
        ' Nothing is removed unless the user answers Yes. Delete then removes the recordset's
        ' current record, the first match.
        If MsgBox("This will delete " & txtWord.Text _
          & " - Are you sure ?", MsgBoxStyle.YesNo _
          Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            With MySet
                .Delete()
            End With
            lbFoundOK.Text = "The word " & txtWord.Text & " was deleted OK"
            lbFoundOK.Visible = True
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Disposing the form closes it.
        Me.Dispose()
    End Sub
End Class
