' Stand-in for Microsoft DAO, the object library of the Jet engine, with only the members that the
' program and the XGrid control call. The Access databases are SQLite files here, reached through
' System.Data.Odbc and the SQLite3 ODBC driver; the Jet SQL the callers write is turned into
' SQLite's before it runs.
Imports System.Data.Odbc
Imports System.Text.RegularExpressions

Namespace DAO

    Public Class DBEngine
        ''' <summary>
        ''' Opens the database file that the Windows path names (mapped as the FileSystemObject
        ''' maps drive C). A missing file is an error, as in DAO. The connect string's password is
        ''' not used by SQLite.
        ''' </summary>
        Public Function OpenDatabase(ByVal Name As String, Optional ByVal Exclusive As Object = False,
                                     Optional ByVal [ReadOnly] As Object = False, Optional ByVal Connect As Object = "") As Database
            ' Exclusive and ReadOnly never reach the connection string in this stub, so the file
            ' is opened the same way either way, where DAO opens a read-only database when
            ' ReadOnly is True.
            Dim FileName As String = Scripting.FileSystemObject.MapPath(Name)
            If Not IO.File.Exists(FileName) Then
                Throw New IO.FileNotFoundException("Could not find file '" & Name & "'.", FileName)
            End If
            Dim Conn As New OdbcConnection("Driver=SQLite3;Database=" & FileName)
            Conn.Open()
            Return New Database(Conn)
        End Function
    End Class

    Public Class Database
        Friend ReadOnly Connection As OdbcConnection

        Friend Sub New(ByVal Conn As OdbcConnection)
            Connection = Conn
        End Sub

        Public Sub Execute(ByVal Query As String)
            CreateQueryDef("", Query).Execute()
        End Sub

        Public Function OpenRecordset(ByVal Query As String) As Recordset
            Return CreateQueryDef("", Query).OpenRecordset()
        End Function

        ''' <summary>
        ''' Name is ignored and nothing is kept in a QueryDefs collection, where DAO saves a
        ''' querydef with a non-empty name in the database.
        ''' </summary>
        Public Function CreateQueryDef(ByVal Name As String, ByVal SQLText As String) As QueryDef
            Return New QueryDef(Me, SQLText)
        End Function

        Public Sub Close()
            Connection.Close()
        End Sub
    End Class

    Public Class Parameter
        Public Value As Object
    End Class

    Public Class QueryDef
        Private ReadOnly Db As Database
        Private ReadOnly SqlText As String
        ''' <summary>The parameters named in the SQL, in the order their markers stand.</summary>
        Private ReadOnly Order As New List(Of String)
        Public ReadOnly Parameters As New Dictionary(Of String, Parameter)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(ByVal Owner As Database, ByVal JetSql As String)
            Db = Owner
            Dim s As String = JetSql
            Dim m As Match = Regex.Match(s, "^\s*PARAMETERS\s+([^;]*);\s*", RegexOptions.IgnoreCase)
            If m.Success Then
                For Each Decl As String In m.Groups(1).Value.Split(","c)
                    Parameters(Decl.Trim().Split(" "c)(0)) = New Parameter
                Next
                s = s.Substring(m.Length)
            End If
            ' Jet's wildcards inside LIKE '...' become SQLite's.
            s = Regex.Replace(s, "(LIKE\s+')((?:[^']|'')*)'", Function(x) x.Groups(1).Value & x.Groups(2).Value.Replace("?"c, "_"c).Replace("*"c, "%"c) & "'", RegexOptions.IgnoreCase)
            ' Outside string literals: DELETE *, numeric table names and the parameter names.
            Dim Parts() As String = Regex.Split(s, "('(?:[^']|'')*'|""(?:[^""]|"""")*"")")
            For i As Integer = 0 To Parts.Length - 1 Step 2
                Dim p As String = Regex.Replace(Parts(i), "\bDELETE\s+\*", "DELETE", RegexOptions.IgnoreCase)
                p = Regex.Replace(p, "\b(FROM|INTO|UPDATE|JOIN)\s+(\d+)\b", "$1 [$2]", RegexOptions.IgnoreCase)
                Parts(i) = Regex.Replace(p, "\[(\w+)\]|\b(\w+)\b",
                    Function(x)
                        Dim n As String = x.Groups(1).Value & x.Groups(2).Value
                        If Not Parameters.ContainsKey(n) Then Return x.Value
                        Order.Add(n)
                        Return "?"
                    End Function)
            Next
            SqlText = String.Join("", Parts)
        End Sub

        Friend Function Command(ByVal Sql As String, ByVal Values As IEnumerable(Of Object)) As OdbcCommand
            Dim Cmd As New OdbcCommand(Sql, Db.Connection)
            For Each v As Object In Values
                If v Is Nothing Then v = DBNull.Value
                If TypeOf v Is [Enum] Then v = Convert.ToInt32(v)
                Cmd.Parameters.Add(New OdbcParameter("", v))
            Next
            Return Cmd
        End Function

        Private Function Values() As List(Of Object)
            Return Order.ConvertAll(Function(n) Parameters(n).Value)
        End Function

        Public Sub Execute()
            Command(SqlText, Values()).ExecuteNonQuery()
        End Sub

        Public Function OpenRecordset() As Recordset
            Return New Recordset(Me, SqlText, Values())
        End Function

        Public Sub Close()
        End Sub
    End Class

    Public Class Field
        Private ReadOnly Owner As Recordset
        Private ReadOnly Name As String

        Friend Sub New(ByVal Rs As Recordset, ByVal FieldName As String)
            Owner = Rs
            Name = FieldName
        End Sub

        Public Property Value() As Object
            Get
                Return Owner.GetValue(Name)
            End Get
            Set(ByVal v As Object)
                Owner.Pending(Name) = v
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A snapshot of the rows a SELECT returns, each with its SQLite rowid, so that Edit, Update
    ''' and Delete write to the row of the table it was read from.
    ''' </summary>
    Public Class Recordset
        Private ReadOnly Query As QueryDef
        Private ReadOnly Table As String
        Private ReadOnly Names As New List(Of String)
        Private ReadOnly Rows As New List(Of Object())
        Private Position As Integer
        Private Adding As Boolean
        Friend ReadOnly Pending As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(ByVal Qd As QueryDef, ByVal Sql As String, ByVal Values As List(Of Object))
            Query = Qd
            Table = Regex.Match(Sql, "\bFROM\s+(\[\w+\]|\w+)", RegexOptions.IgnoreCase).Groups(1).Value
            Sql = New Regex("\s+FROM\s", RegexOptions.IgnoreCase).Replace(Sql, ", rowid AS DAO_RowId FROM ", 1)
            Using Reader As OdbcDataReader = Query.Command(Sql, Values).ExecuteReader()
                For i As Integer = 0 To Reader.FieldCount - 1
                    Names.Add(Reader.GetName(i))
                Next
                While Reader.Read()
                    Dim Row(Reader.FieldCount - 1) As Object
                    Reader.GetValues(Row)
                    Rows.Add(Row)
                End While
            End Using
        End Sub

        ''' <summary>
        ''' The count covers every row at once, where a DAO dynaset counts only the rows visited so
        ''' far until MoveLast.
        ''' </summary>
        Public ReadOnly Property RecordCount() As Integer
            Get
                Return Rows.Count
            End Get
        End Property

        Public ReadOnly Property EOF() As Boolean
            Get
                Return Position >= Rows.Count
            End Get
        End Property

        Public Sub MoveFirst()
            If Rows.Count = 0 Then Throw New InvalidOperationException("No current record.")
            Position = 0
        End Sub

        ''' <summary>
        ''' This never fails, where DAO raises an error on MoveNext when EOF is already True. Here
        ''' Position just goes past the end.
        ''' </summary>
        Public Sub MoveNext()
            Position += 1
        End Sub

        Public ReadOnly Property Fields(ByVal Index As Object) As Field
            Get
                If TypeOf Index Is String Then Return New Field(Me, CStr(Index))
                Return New Field(Me, Names(CInt(Index)))
            End Get
        End Property

        Friend Function GetValue(ByVal Name As String) As Object
            If Pending.ContainsKey(Name) Then Return Pending(Name)
            Dim i As Integer = Names.FindIndex(Function(n) String.Equals(n, Name, StringComparison.OrdinalIgnoreCase))
            If i < 0 Then Throw New ArgumentException("Item not found in this collection: " & Name)
            If Adding Then Return DBNull.Value
            Return Rows(Position)(i)
        End Function

        Private Function RowId() As Object
            If EOF Then Throw New InvalidOperationException("No current record.")
            Return Rows(Position)(Names.Count - 1)
        End Function

        Public Sub AddNew()
            Pending.Clear()
            Adding = True
        End Sub

        Public Sub Edit()
            RowId()
            Pending.Clear()
            Adding = False
        End Sub

        ''' <summary>
        ''' With neither AddNew nor Edit called first, this still tries to update the current row,
        ''' where DAO raises an error.
        ''' </summary>
        Public Sub Update()
            Dim Cols As New List(Of String)(Pending.Keys)
            Dim Values As New List(Of Object)(Pending.Values)
            Dim Sql As String
            If Adding Then
                Sql = "INSERT INTO " & Table & " (" & String.Join(",", Cols) & ") VALUES (" &
                      String.Join(",", Cols.ConvertAll(Function(c) "?")) & ")"
            Else
                Sql = "UPDATE " & Table & " SET " & String.Join(",", Cols.ConvertAll(Function(c) c & "=?")) & " WHERE rowid=?"
                Values.Add(RowId())
                For Each c As String In Cols
                    Dim i As Integer = Names.FindIndex(Function(n) String.Equals(n, c, StringComparison.OrdinalIgnoreCase))
                    If i >= 0 Then Rows(Position)(i) = Pending(c)
                Next
            End If
            Query.Command(Sql, Values).ExecuteNonQuery()
            Pending.Clear()
            Adding = False
        End Sub

        ''' <summary>
        ''' The row stays in the snapshot and can still be read, where DAO leaves a deleted current
        ''' record unreadable.
        ''' </summary>
        Public Sub Delete()
            Query.Command("DELETE FROM " & Table & " WHERE rowid=?", New Object() {RowId()}).ExecuteNonQuery()
        End Sub

        ''' <summary>Lets the rows go; the recordset has no current record after.</summary>
        Public Sub Close()
            Rows.Clear()
        End Sub
    End Class

End Namespace
