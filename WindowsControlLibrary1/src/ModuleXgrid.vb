''' <summary>
''' What the XGrid control and the program share: the DAO engine of this assembly and the search
''' for the database folder.
''' </summary>
Public Module ModuleXgrid

    ''' <summary>
    ''' One DAO engine instance, shared by every caller in this assembly.
    ''' </summary>
    Friend DAODBEngine_definst As DAO.DBEngine = New DAO.DBEngine

    ''' <summary>
    ''' Searches drives in the order FileSystemObject lists them and returns the first root-level
    ''' match. Returns an empty string when no drive holds the folder.
    ''' </summary>
    Public Function FindFolder(ByVal f As String) As String

        Dim fso As Object
        Dim dr As Object

        fso = CreateObject("Scripting.FileSystemObject")
        For Each dr In fso.Drives
            Select Case dr.DriveType
                Case 1, 2
                    If fso.FolderExists(dr.DriveLetter & ":\" & f) Then Return dr.DriveLetter & ":\" & f
                Case 3
                    ' A network drive yields its share path instead of the drive letter.
                    If fso.FolderExists(dr.DriveLetter & ":\" & f) Then Return dr.ShareName & "\" & f
            End Select
        Next
        Return ""
    End Function

End Module
