''' <summary>
''' The control's typed DataSet, with no tables of its own; frmAnagrams places one.
''' </summary>
Partial Public Class dsXGrid
    Inherits Global.System.Data.DataSet

    Public Sub New()
        MyBase.New("dsXGrid")
    End Sub
End Class
