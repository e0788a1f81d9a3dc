' Stand-in for Scripting.FileSystemObject, the Windows Script Runtime's file system object that
' Module FindFolder makes with CreateObject. There is one fixed drive, C, whose root is the folder
' the program was started from (the current directory).
Imports System.IO
Imports System.Runtime.InteropServices

Namespace Scripting

    <ProgId("Scripting.FileSystemObject")>
    Public Class FileSystemObject

        Public ReadOnly Property Drives() As Drive()
            Get
                Return New Drive() {New Drive}
            End Get
        End Property

        Public Function FolderExists(ByVal FolderSpec As String) As Boolean
            Return Directory.Exists(MapPath(FolderSpec))
        End Function

        ''' <summary>
        ''' Maps a Windows path on drive C (a drive letter, backslashes) to the file on this
        ''' machine: "C:\accessdb\x.mdb" is accessdb/x.mdb under the current directory.
        ''' </summary>
        Public Shared Function MapPath(ByVal WinPath As String) As String
            Dim p As String = WinPath
            If p.Length >= 2 AndAlso p(1) = ":"c Then p = p.Substring(2)
            p = p.Replace("\"c, "/"c).TrimStart("/"c)
            Return Path.Combine(Directory.GetCurrentDirectory(), p)
        End Function
    End Class

    Public Class Drive
        Public ReadOnly Property DriveType() As Integer
            Get
                Return 2
            End Get
        End Property

        Public ReadOnly Property DriveLetter() As String
            Get
                Return "C"
            End Get
        End Property

        Public ReadOnly Property ShareName() As String
            Get
                Return ""
            End Get
        End Property
    End Class

End Namespace
