Imports System.IO

''' <summary>
''' Makes fresh databases from the shipped schema in a temporary folder, which becomes the current
''' directory (drive C of the FileSystemObject and DAO stand-ins).
''' </summary>
Public Module TestDb
    Public ReadOnly Schema As String = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(GetType(TestDb).Assembly.Location), "../../../../NorveFen/accessdb/XWordDotNet"))

    Public Function NewFolder() As String
        Dim Root As String = Path.Combine(Path.GetTempPath(), "xw" & Guid.NewGuid().ToString("N"))
        Dim Dbs As String = Path.Combine(Root, "accessdb", "XWordDotNet")
        Directory.CreateDirectory(Dbs)
        For Each Name As String In New String() {"Xword2003", "Words", "Phrases"}
            Dim p As Process = Process.Start(New ProcessStartInfo("sqlite3", """" & Path.Combine(Dbs, Name & ".mdb") & """ "".read '" & Path.Combine(Schema, Name & ".sql") & "'""") With {.UseShellExecute = False})
            p.WaitForExit()
        Next
        Directory.SetCurrentDirectory(Root)
        Return Root
    End Function

    ''' <summary>Runs SQL on a database of the current folder and returns its rows.</summary>
    Public Function Query(ByVal Sql As String, Optional ByVal Name As String = "Xword2003") As DataTable
        Dim Table As New DataTable
        Using Conn As New Odbc.OdbcConnection("Driver=SQLite3;Database=accessdb/XWordDotNet/" & Name & ".mdb")
            Call New Odbc.OdbcDataAdapter(Sql, Conn).Fill(Table)
        End Using
        Return Table
    End Function
End Module
