Imports System.Data.Odbc

Namespace dsMELVOFENTableAdapters

    ''' <summary>
    ''' What the table adapters of dsMELVOFEN share: one data adapter on a connection through
    ''' My.Settings.ConnectionStringMELVOFEN.
    ''' </summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
    Partial Public MustInherit Class TableAdapterBase
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Each adapter instance owns its own connection built from the settings string;
        ''' Adapter.Fill opens and closes it when it is closed, and DeleteGrid opens it explicitly.
        ''' </summary>
        Protected ReadOnly Connection As New OdbcConnection(My.Settings.ConnectionStringMELVOFEN)
        Protected ReadOnly Adapter As New OdbcDataAdapter

        ''' <summary>
        ''' True by default, so each fill empties the table first; set to False, a fill adds its
        ''' rows to those already there.
        ''' </summary>
        Private _clearBeforeFill As Boolean = True
        Public Property ClearBeforeFill() As Boolean
            Get
                Return _clearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                _clearBeforeFill = value
            End Set
        End Property

        ''' <summary>
        ''' ODBC binds by position, so parameters are added unnamed in the order of Values and the
        ''' n-th value fills the n-th "?"; for example, Command("... WHERE gXword=?", 5) binds 5.
        ''' </summary>
        Protected Function Command(ByVal Sql As String, ByVal ParamArray Values() As Object) As OdbcCommand
            Dim Cmd As New OdbcCommand(Sql, Connection)
            For Each v As Object In Values
                Cmd.Parameters.Add(New OdbcParameter("", v))
            Next
            Return Cmd
        End Function

        ''' <summary>
        ''' Returns the number of rows that Fill added or refreshed.
        ''' </summary>
        Protected Function FillBy(ByVal dataTable As DataTable, ByVal Sql As String, ByVal ParamArray Values() As Object) As Integer
            If ClearBeforeFill Then dataTable.Clear()
            ' The shared SelectCommand is replaced on every call, so the adapter keeps only the
            ' last query.
            Adapter.SelectCommand = Command(Sql, Values)
            Return Adapter.Fill(dataTable)
        End Function
    End Class

    Partial Public Class GridTableAdapter
        Inherits TableAdapterBase

        ''' <summary>
        ''' The order of this array is the parameter order: the insert and update placeholders and
        ''' their parameters are all built from it, so the n-th "?" matches the n-th column.
        ''' </summary>
        Private Shared ReadOnly Columns() As String = {"gXword", "gX", "gY", "gType", "gTitle", "gPreamble", _
            "gName", "gClues", "gSymmetry", "gScore", "gAlpha", "gIsFull"}

        Public Sub New()
            ' With 12 columns, INSERT gets 12 "?" and UPDATE gets 12 "column=?" plus the WHERE
            ' "?", which makes 13 in all.
            Adapter.InsertCommand = Command("INSERT INTO Grid (" & String.Join(",", Columns) & ") VALUES (" & _
                                            String.Join(",", Array.ConvertAll(Columns, Function(c) "?")) & ")")
            Adapter.UpdateCommand = Command("UPDATE Grid SET " & String.Join(",", Array.ConvertAll(Columns, Function(c) c & "=?")) & _
                                            " WHERE gXword=?")
            For Each c As String In Columns
                Adapter.InsertCommand.Parameters.Add(New OdbcParameter With {.SourceColumn = c})
                Adapter.UpdateCommand.Parameters.Add(New OdbcParameter With {.SourceColumn = c})
            Next
            ' The 13th update parameter takes the row's original key, so a row whose gXword was
            ' edited still updates the row it was read from.
            Adapter.UpdateCommand.Parameters.Add(New OdbcParameter With {.SourceColumn = "gXword", .SourceVersion = DataRowVersion.Original})
            Adapter.DeleteCommand = Command("DELETE FROM Grid WHERE gXword=?")
            ' Deleted rows have no current version, so the key comes from the original one.
            Adapter.DeleteCommand.Parameters.Add(New OdbcParameter With {.SourceColumn = "gXword", .SourceVersion = DataRowVersion.Original})
        End Sub

        Public Overridable Function Fill(ByVal dataTable As dsMELVOFEN.GridDataTable) As Integer
            Return FillBy(dataTable, "SELECT * FROM Grid ORDER BY gXword")
        End Function

        ''' <summary>The grids ready to solve: full and numbered.</summary>
        Public Overridable Function FillBySolving(ByVal dataTable As dsMELVOFEN.GridDataTable) As Integer
            ' Only rows where both flags are nonzero are kept.
            Return FillBy(dataTable, "SELECT * FROM Grid WHERE gIsFull <> 0 AND gClues <> 0 ORDER BY gXword")
        End Function

        Public Overridable Function FillByCurrent(ByVal dataTable As dsMELVOFEN.GridDataTable, ByVal gXword As Integer) As Integer
            Return FillBy(dataTable, "SELECT * FROM Grid WHERE gXword=?", gXword)
        End Function

        Public Overridable Function FillByTop(ByVal dataTable As dsMELVOFEN.GridDataTable) As Integer
            ' On an empty table MAX gives NULL, nothing matches, and the fill returns 0.
            Return FillBy(dataTable, "SELECT * FROM Grid WHERE gXword=(SELECT MAX(gXword) FROM Grid)")
        End Function

        Public Overridable Function Update(ByVal dataTable As dsMELVOFEN.GridDataTable) As Integer
            Return Adapter.Update(dataTable)
        End Function

        Public Overridable Function DeleteGrid(ByVal gXword As Integer) As Integer
            Dim Cmd As OdbcCommand = Command("DELETE FROM Grid WHERE gXword=?", gXword)
            ' ExecuteNonQuery needs an open connection, and Finally closes it even when the delete
            ' throws. The return is the number of rows removed. Rows already in a filled table
            ' stay there.
            Connection.Open()
            Try
                Return Cmd.ExecuteNonQuery()
            Finally
                Connection.Close()
            End Try
        End Function
    End Class

    Partial Public Class ControlTableAdapter
        Inherits TableAdapterBase

        Public Overridable Function Fill(ByVal dataTable As dsMELVOFEN.ControlDataTable) As Integer
            ' There is no ORDER BY, so rows come in whatever order the database returns them.
            Return FillBy(dataTable, "SELECT * FROM Control")
        End Function
    End Class

    Partial Public Class CluesTableAdapter
        Inherits TableAdapterBase
    End Class

    Partial Public Class LettersTableAdapter
        Inherits TableAdapterBase
    End Class

End Namespace
