''' <summary>
''' The typed DataSet of Words.mdb, with no tables of its own; frmAnagrams places one.
''' </summary>
Partial Public Class dsWords
    Inherits Global.System.Data.DataSet

    Public Sub New()
        MyBase.New("dsWords")
    End Sub
End Class
