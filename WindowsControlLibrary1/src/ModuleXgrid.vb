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
        Dim drvs As Object
        Dim dr As Object
        Dim temp As String

        fso = CreateObject("Scripting.FileSystemObject")
        drvs = fso.Drives
        temp = ""
        For Each dr In drvs
            Select Case dr.DriveType
                Case 1
                    If fso.FolderExists(dr.DriveLetter & ":\" & f) Then
                        temp = dr.DriveLetter & ":\" & f
                        FindFolder = temp
                        Exit Function
                    End If
                Case 2
                    If fso.FolderExists(dr.DriveLetter & ":\" & f) Then
                        temp = dr.DriveLetter & ":\" & f
                        FindFolder = temp
                        Exit Function
                    End If
                Case 3
                    If fso.FolderExists(dr.DriveLetter & ":\" & f) Then
                        ' A network drive yields its share path instead of the drive letter.
                        temp = dr.ShareName & "\" & f
                        FindFolder = temp
                        Exit Function
                    End If
            End Select
        Next
        FindFolder = temp
    End Function

End Module
