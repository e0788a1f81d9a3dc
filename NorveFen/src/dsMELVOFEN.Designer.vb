Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsMELVOFEN"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class dsMELVOFEN
    Inherits Global.System.Data.DataSet
    
    Private tableAlphaClues As AlphaCluesDataTable
    
    Private tableClues As CluesDataTable
    
    Private tableControl As ControlDataTable
    
    Private tableGrid As GridDataTable
    
    Private tableLetters As LettersDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("AlphaClues")) Is Nothing) Then
                MyBase.Tables.Add(New AlphaCluesDataTable(ds.Tables("AlphaClues")))
            End If
            If (Not (ds.Tables("Clues")) Is Nothing) Then
                MyBase.Tables.Add(New CluesDataTable(ds.Tables("Clues")))
            End If
            If (Not (ds.Tables("Control")) Is Nothing) Then
                MyBase.Tables.Add(New ControlDataTable(ds.Tables("Control")))
            End If
            If (Not (ds.Tables("Grid")) Is Nothing) Then
                MyBase.Tables.Add(New GridDataTable(ds.Tables("Grid")))
            End If
            If (Not (ds.Tables("Letters")) Is Nothing) Then
                MyBase.Tables.Add(New LettersDataTable(ds.Tables("Letters")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AlphaClues() As AlphaCluesDataTable
        Get
            Return Me.tableAlphaClues
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Clues() As CluesDataTable
        Get
            Return Me.tableClues
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Control() As ControlDataTable
        Get
            Return Me.tableControl
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Grid() As GridDataTable
        Get
            Return Me.tableGrid
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Letters() As LettersDataTable
        Get
            Return Me.tableLetters
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsMELVOFEN = CType(MyBase.Clone,dsMELVOFEN)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("AlphaClues")) Is Nothing) Then
                MyBase.Tables.Add(New AlphaCluesDataTable(ds.Tables("AlphaClues")))
            End If
            If (Not (ds.Tables("Clues")) Is Nothing) Then
                MyBase.Tables.Add(New CluesDataTable(ds.Tables("Clues")))
            End If
            If (Not (ds.Tables("Control")) Is Nothing) Then
                MyBase.Tables.Add(New ControlDataTable(ds.Tables("Control")))
            End If
            If (Not (ds.Tables("Grid")) Is Nothing) Then
                MyBase.Tables.Add(New GridDataTable(ds.Tables("Grid")))
            End If
            If (Not (ds.Tables("Letters")) Is Nothing) Then
                MyBase.Tables.Add(New LettersDataTable(ds.Tables("Letters")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableAlphaClues = CType(MyBase.Tables("AlphaClues"),AlphaCluesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAlphaClues) Is Nothing) Then
                Me.tableAlphaClues.InitVars
            End If
        End If
        Me.tableClues = CType(MyBase.Tables("Clues"),CluesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableClues) Is Nothing) Then
                Me.tableClues.InitVars
            End If
        End If
        Me.tableControl = CType(MyBase.Tables("Control"),ControlDataTable)
        If (initTable = true) Then
            If (Not (Me.tableControl) Is Nothing) Then
                Me.tableControl.InitVars
            End If
        End If
        Me.tableGrid = CType(MyBase.Tables("Grid"),GridDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGrid) Is Nothing) Then
                Me.tableGrid.InitVars
            End If
        End If
        Me.tableLetters = CType(MyBase.Tables("Letters"),LettersDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLetters) Is Nothing) Then
                Me.tableLetters.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsMELVOFEN"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsMELVOFEN.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableAlphaClues = New AlphaCluesDataTable()
        MyBase.Tables.Add(Me.tableAlphaClues)
        Me.tableClues = New CluesDataTable()
        MyBase.Tables.Add(Me.tableClues)
        Me.tableControl = New ControlDataTable()
        MyBase.Tables.Add(Me.tableControl)
        Me.tableGrid = New GridDataTable()
        MyBase.Tables.Add(Me.tableGrid)
        Me.tableLetters = New LettersDataTable()
        MyBase.Tables.Add(Me.tableLetters)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAlphaClues() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeClues() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeControl() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeGrid() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLetters() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsMELVOFEN = New dsMELVOFEN()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        xs.Add(ds.GetSchemaSerializable)
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function
    
    Public Delegate Sub AlphaCluesRowChangeEventHandler(ByVal sender As Object, ByVal e As AlphaCluesRowChangeEvent)
    
    Public Delegate Sub CluesRowChangeEventHandler(ByVal sender As Object, ByVal e As CluesRowChangeEvent)
    
    Public Delegate Sub ControlRowChangeEventHandler(ByVal sender As Object, ByVal e As ControlRowChangeEvent)
    
    Public Delegate Sub GridRowChangeEventHandler(ByVal sender As Object, ByVal e As GridRowChangeEvent)
    
    Public Delegate Sub LettersRowChangeEventHandler(ByVal sender As Object, ByVal e As LettersRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AlphaCluesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columncXword As Global.System.Data.DataColumn
        
        Private columncLetter As Global.System.Data.DataColumn
        
        Private columncNum As Global.System.Data.DataColumn
        
        Private columncClue As Global.System.Data.DataColumn
        
        Private columncStart As Global.System.Data.DataColumn
        
        Private columncLength As Global.System.Data.DataColumn
        
        Private columncAD As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "AlphaClues"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cXwordColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncXword
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cLetterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncLetter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cClueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncClue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cStartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncStart
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cLengthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncLength
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cADColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncAD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As AlphaCluesRow
            Get
                Return CType(Me.Rows(index),AlphaCluesRow)
            End Get
        End Property
        
        Public Event AlphaCluesRowChanging As AlphaCluesRowChangeEventHandler
        
        Public Event AlphaCluesRowChanged As AlphaCluesRowChangeEventHandler
        
        Public Event AlphaCluesRowDeleting As AlphaCluesRowChangeEventHandler
        
        Public Event AlphaCluesRowDeleted As AlphaCluesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddAlphaCluesRow(ByVal row As AlphaCluesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddAlphaCluesRow(ByVal cXword As Integer, ByVal cLetter As String, ByVal cClue As String, ByVal cStart As Integer, ByVal cLength As Integer, ByVal cAD As String) As AlphaCluesRow
            Dim rowAlphaCluesRow As AlphaCluesRow = CType(Me.NewRow,AlphaCluesRow)
            Dim columnValuesArray() As Object = New Object() {cXword, cLetter, Nothing, cClue, cStart, cLength, cAD}
            rowAlphaCluesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAlphaCluesRow)
            Return rowAlphaCluesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBycXwordcLettercNum(ByVal cXword As Integer, ByVal cLetter As String, ByVal cNum As Integer) As AlphaCluesRow
            Return CType(Me.Rows.Find(New Object() {cXword, cLetter, cNum}),AlphaCluesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AlphaCluesDataTable = CType(MyBase.Clone,AlphaCluesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AlphaCluesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncXword = MyBase.Columns("cXword")
            Me.columncLetter = MyBase.Columns("cLetter")
            Me.columncNum = MyBase.Columns("cNum")
            Me.columncClue = MyBase.Columns("cClue")
            Me.columncStart = MyBase.Columns("cStart")
            Me.columncLength = MyBase.Columns("cLength")
            Me.columncAD = MyBase.Columns("cAD")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncXword = New Global.System.Data.DataColumn("cXword", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncXword)
            Me.columncLetter = New Global.System.Data.DataColumn("cLetter", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncLetter)
            Me.columncNum = New Global.System.Data.DataColumn("cNum", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncNum)
            Me.columncClue = New Global.System.Data.DataColumn("cClue", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncClue)
            Me.columncStart = New Global.System.Data.DataColumn("cStart", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncStart)
            Me.columncLength = New Global.System.Data.DataColumn("cLength", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncLength)
            Me.columncAD = New Global.System.Data.DataColumn("cAD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncAD)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columncXword, Me.columncLetter, Me.columncNum}, true))
            Me.columncXword.AllowDBNull = false
            Me.columncLetter.AllowDBNull = false
            Me.columncLetter.MaxLength = 1
            Me.columncNum.AutoIncrement = true
            Me.columncNum.AllowDBNull = false
            Me.columncNum.ReadOnly = true
            Me.columncClue.MaxLength = 255
            Me.columncAD.MaxLength = 1
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewAlphaCluesRow() As AlphaCluesRow
            Return CType(Me.NewRow,AlphaCluesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AlphaCluesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AlphaCluesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AlphaCluesRowChangedEvent) Is Nothing) Then
                RaiseEvent AlphaCluesRowChanged(Me, New AlphaCluesRowChangeEvent(CType(e.Row,AlphaCluesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AlphaCluesRowChangingEvent) Is Nothing) Then
                RaiseEvent AlphaCluesRowChanging(Me, New AlphaCluesRowChangeEvent(CType(e.Row,AlphaCluesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AlphaCluesRowDeletedEvent) Is Nothing) Then
                RaiseEvent AlphaCluesRowDeleted(Me, New AlphaCluesRowChangeEvent(CType(e.Row,AlphaCluesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AlphaCluesRowDeletingEvent) Is Nothing) Then
                RaiseEvent AlphaCluesRowDeleting(Me, New AlphaCluesRowChangeEvent(CType(e.Row,AlphaCluesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveAlphaCluesRow(ByVal row As AlphaCluesRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsMELVOFEN = New dsMELVOFEN()
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "AlphaCluesDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class CluesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columncXword As Global.System.Data.DataColumn
        
        Private columncAD As Global.System.Data.DataColumn
        
        Private columncNum As Global.System.Data.DataColumn
        
        Private columncClue As Global.System.Data.DataColumn
        
        Private columncStart As Global.System.Data.DataColumn
        
        Private columncLength As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Clues"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cXwordColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncXword
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cADColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncAD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cClueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncClue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cStartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncStart
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cLengthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncLength
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As CluesRow
            Get
                Return CType(Me.Rows(index),CluesRow)
            End Get
        End Property
        
        Public Event CluesRowChanging As CluesRowChangeEventHandler
        
        Public Event CluesRowChanged As CluesRowChangeEventHandler
        
        Public Event CluesRowDeleting As CluesRowChangeEventHandler
        
        Public Event CluesRowDeleted As CluesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCluesRow(ByVal row As CluesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCluesRow(ByVal cXword As Integer, ByVal cAD As String, ByVal cNum As Integer, ByVal cClue As String, ByVal cStart As Integer, ByVal cLength As Integer) As CluesRow
            Dim rowCluesRow As CluesRow = CType(Me.NewRow,CluesRow)
            Dim columnValuesArray() As Object = New Object() {cXword, cAD, cNum, cClue, cStart, cLength}
            rowCluesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCluesRow)
            Return rowCluesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBycXwordcADcNum(ByVal cXword As Integer, ByVal cAD As String, ByVal cNum As Integer) As CluesRow
            Return CType(Me.Rows.Find(New Object() {cXword, cAD, cNum}),CluesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CluesDataTable = CType(MyBase.Clone,CluesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CluesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncXword = MyBase.Columns("cXword")
            Me.columncAD = MyBase.Columns("cAD")
            Me.columncNum = MyBase.Columns("cNum")
            Me.columncClue = MyBase.Columns("cClue")
            Me.columncStart = MyBase.Columns("cStart")
            Me.columncLength = MyBase.Columns("cLength")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncXword = New Global.System.Data.DataColumn("cXword", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncXword)
            Me.columncAD = New Global.System.Data.DataColumn("cAD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncAD)
            Me.columncNum = New Global.System.Data.DataColumn("cNum", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncNum)
            Me.columncClue = New Global.System.Data.DataColumn("cClue", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncClue)
            Me.columncStart = New Global.System.Data.DataColumn("cStart", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncStart)
            Me.columncLength = New Global.System.Data.DataColumn("cLength", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncLength)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columncXword, Me.columncAD, Me.columncNum}, true))
            Me.columncXword.AllowDBNull = false
            Me.columncAD.AllowDBNull = false
            Me.columncAD.MaxLength = 1
            Me.columncNum.AllowDBNull = false
            Me.columncClue.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCluesRow() As CluesRow
            Return CType(Me.NewRow,CluesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CluesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CluesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CluesRowChangedEvent) Is Nothing) Then
                RaiseEvent CluesRowChanged(Me, New CluesRowChangeEvent(CType(e.Row,CluesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CluesRowChangingEvent) Is Nothing) Then
                RaiseEvent CluesRowChanging(Me, New CluesRowChangeEvent(CType(e.Row,CluesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CluesRowDeletedEvent) Is Nothing) Then
                RaiseEvent CluesRowDeleted(Me, New CluesRowChangeEvent(CType(e.Row,CluesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CluesRowDeletingEvent) Is Nothing) Then
                RaiseEvent CluesRowDeleting(Me, New CluesRowChangeEvent(CType(e.Row,CluesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCluesRow(ByVal row As CluesRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsMELVOFEN = New dsMELVOFEN()
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "CluesDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ControlDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnsqSize As Global.System.Data.DataColumn
        
        Private columnLineColour As Global.System.Data.DataColumn
        
        Private columnBlockColour As Global.System.Data.DataColumn
        
        Private columnTextColour As Global.System.Data.DataColumn
        
        Private columnHighlightColour As Global.System.Data.DataColumn
        
        Private columnsqColour As Global.System.Data.DataColumn
        
        Private columnNextGrid As Global.System.Data.DataColumn
        
        Private columnHFont As Global.System.Data.DataColumn
        
        Private columnFontString As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Control"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sqSizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsqSize
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LineColourColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLineColour
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BlockColourColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBlockColour
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TextColourColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTextColour
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HighlightColourColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHighlightColour
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sqColourColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsqColour
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NextGridColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNextGrid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HFontColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHFont
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FontStringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFontString
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ControlRow
            Get
                Return CType(Me.Rows(index),ControlRow)
            End Get
        End Property
        
        Public Event ControlRowChanging As ControlRowChangeEventHandler
        
        Public Event ControlRowChanged As ControlRowChangeEventHandler
        
        Public Event ControlRowDeleting As ControlRowChangeEventHandler
        
        Public Event ControlRowDeleted As ControlRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddControlRow(ByVal row As ControlRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddControlRow(ByVal sqSize As Integer, ByVal LineColour As Integer, ByVal BlockColour As Integer, ByVal TextColour As Integer, ByVal HighlightColour As Integer, ByVal sqColour As Integer, ByVal NextGrid As Integer, ByVal HFont As Integer, ByVal FontString As String) As ControlRow
            Dim rowControlRow As ControlRow = CType(Me.NewRow,ControlRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, sqSize, LineColour, BlockColour, TextColour, HighlightColour, sqColour, NextGrid, HFont, FontString}
            rowControlRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowControlRow)
            Return rowControlRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As ControlRow
            Return CType(Me.Rows.Find(New Object() {ID}),ControlRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ControlDataTable = CType(MyBase.Clone,ControlDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ControlDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnsqSize = MyBase.Columns("sqSize")
            Me.columnLineColour = MyBase.Columns("LineColour")
            Me.columnBlockColour = MyBase.Columns("BlockColour")
            Me.columnTextColour = MyBase.Columns("TextColour")
            Me.columnHighlightColour = MyBase.Columns("HighlightColour")
            Me.columnsqColour = MyBase.Columns("sqColour")
            Me.columnNextGrid = MyBase.Columns("NextGrid")
            Me.columnHFont = MyBase.Columns("HFont")
            Me.columnFontString = MyBase.Columns("FontString")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnsqSize = New Global.System.Data.DataColumn("sqSize", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsqSize)
            Me.columnLineColour = New Global.System.Data.DataColumn("LineColour", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLineColour)
            Me.columnBlockColour = New Global.System.Data.DataColumn("BlockColour", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBlockColour)
            Me.columnTextColour = New Global.System.Data.DataColumn("TextColour", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTextColour)
            Me.columnHighlightColour = New Global.System.Data.DataColumn("HighlightColour", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHighlightColour)
            Me.columnsqColour = New Global.System.Data.DataColumn("sqColour", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsqColour)
            Me.columnNextGrid = New Global.System.Data.DataColumn("NextGrid", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNextGrid)
            Me.columnHFont = New Global.System.Data.DataColumn("HFont", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHFont)
            Me.columnFontString = New Global.System.Data.DataColumn("FontString", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFontString)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
            Me.columnFontString.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewControlRow() As ControlRow
            Return CType(Me.NewRow,ControlRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ControlRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ControlRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ControlRowChangedEvent) Is Nothing) Then
                RaiseEvent ControlRowChanged(Me, New ControlRowChangeEvent(CType(e.Row,ControlRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ControlRowChangingEvent) Is Nothing) Then
                RaiseEvent ControlRowChanging(Me, New ControlRowChangeEvent(CType(e.Row,ControlRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ControlRowDeletedEvent) Is Nothing) Then
                RaiseEvent ControlRowDeleted(Me, New ControlRowChangeEvent(CType(e.Row,ControlRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ControlRowDeletingEvent) Is Nothing) Then
                RaiseEvent ControlRowDeleting(Me, New ControlRowChangeEvent(CType(e.Row,ControlRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveControlRow(ByVal row As ControlRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsMELVOFEN = New dsMELVOFEN()
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ControlDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class GridDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columngXword As Global.System.Data.DataColumn
        
        Private columngX As Global.System.Data.DataColumn
        
        Private columngY As Global.System.Data.DataColumn
        
        Private columngType As Global.System.Data.DataColumn
        
        Private columngTitle As Global.System.Data.DataColumn
        
        Private columngPreamble As Global.System.Data.DataColumn
        
        Private columngName As Global.System.Data.DataColumn
        
        Private columngClues As Global.System.Data.DataColumn
        
        Private columngSymmetry As Global.System.Data.DataColumn
        
        Private columngScore As Global.System.Data.DataColumn
        
        Private columngAlpha As Global.System.Data.DataColumn
        
        Private columngIsFull As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Grid"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property gXwordColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngXword
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property gXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngX
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property gYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property gTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property gTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngTitle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property gPreambleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngPreamble
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property gNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property gCluesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngClues
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property gSymmetryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngSymmetry
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property gScoreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngScore
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property gAlphaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngAlpha
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property gIsFullColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngIsFull
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As GridRow
            Get
                Return CType(Me.Rows(index),GridRow)
            End Get
        End Property
        
        Public Event GridRowChanging As GridRowChangeEventHandler
        
        Public Event GridRowChanged As GridRowChangeEventHandler
        
        Public Event GridRowDeleting As GridRowChangeEventHandler
        
        Public Event GridRowDeleted As GridRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddGridRow(ByVal row As GridRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddGridRow(ByVal gXword As Integer, ByVal gX As Integer, ByVal gY As Integer, ByVal gType As Integer, ByVal gTitle As String, ByVal gPreamble As String, ByVal gName As String, ByVal gClues As Boolean, ByVal gSymmetry As Boolean, ByVal gScore As Boolean, ByVal gAlpha As Boolean, ByVal gIsFull As Boolean) As GridRow
            Dim rowGridRow As GridRow = CType(Me.NewRow,GridRow)
            Dim columnValuesArray() As Object = New Object() {gXword, gX, gY, gType, gTitle, gPreamble, gName, gClues, gSymmetry, gScore, gAlpha, gIsFull}
            rowGridRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowGridRow)
            Return rowGridRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBygXword(ByVal gXword As Integer) As GridRow
            Return CType(Me.Rows.Find(New Object() {gXword}),GridRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As GridDataTable = CType(MyBase.Clone,GridDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New GridDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columngXword = MyBase.Columns("gXword")
            Me.columngX = MyBase.Columns("gX")
            Me.columngY = MyBase.Columns("gY")
            Me.columngType = MyBase.Columns("gType")
            Me.columngTitle = MyBase.Columns("gTitle")
            Me.columngPreamble = MyBase.Columns("gPreamble")
            Me.columngName = MyBase.Columns("gName")
            Me.columngClues = MyBase.Columns("gClues")
            Me.columngSymmetry = MyBase.Columns("gSymmetry")
            Me.columngScore = MyBase.Columns("gScore")
            Me.columngAlpha = MyBase.Columns("gAlpha")
            Me.columngIsFull = MyBase.Columns("gIsFull")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columngXword = New Global.System.Data.DataColumn("gXword", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngXword)
            Me.columngX = New Global.System.Data.DataColumn("gX", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngX)
            Me.columngY = New Global.System.Data.DataColumn("gY", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngY)
            Me.columngType = New Global.System.Data.DataColumn("gType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngType)
            Me.columngTitle = New Global.System.Data.DataColumn("gTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngTitle)
            Me.columngPreamble = New Global.System.Data.DataColumn("gPreamble", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngPreamble)
            Me.columngName = New Global.System.Data.DataColumn("gName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngName)
            Me.columngClues = New Global.System.Data.DataColumn("gClues", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngClues)
            Me.columngSymmetry = New Global.System.Data.DataColumn("gSymmetry", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngSymmetry)
            Me.columngScore = New Global.System.Data.DataColumn("gScore", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngScore)
            Me.columngAlpha = New Global.System.Data.DataColumn("gAlpha", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngAlpha)
            Me.columngIsFull = New Global.System.Data.DataColumn("gIsFull", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngIsFull)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columngXword}, true))
            Me.columngXword.AllowDBNull = false
            Me.columngXword.Unique = true
            Me.columngXword.DefaultValue = CType(0,Integer)
            Me.columngTitle.MaxLength = 50
            Me.columngPreamble.MaxLength = 1073741823
            Me.columngName.MaxLength = 50
            Me.columngClues.AllowDBNull = false
            Me.columngSymmetry.AllowDBNull = false
            Me.columngScore.AllowDBNull = false
            Me.columngAlpha.AllowDBNull = false
            Me.columngIsFull.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewGridRow() As GridRow
            Return CType(Me.NewRow,GridRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New GridRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(GridRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.GridRowChangedEvent) Is Nothing) Then
                RaiseEvent GridRowChanged(Me, New GridRowChangeEvent(CType(e.Row,GridRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.GridRowChangingEvent) Is Nothing) Then
                RaiseEvent GridRowChanging(Me, New GridRowChangeEvent(CType(e.Row,GridRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.GridRowDeletedEvent) Is Nothing) Then
                RaiseEvent GridRowDeleted(Me, New GridRowChangeEvent(CType(e.Row,GridRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.GridRowDeletingEvent) Is Nothing) Then
                RaiseEvent GridRowDeleting(Me, New GridRowChangeEvent(CType(e.Row,GridRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveGridRow(ByVal row As GridRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsMELVOFEN = New dsMELVOFEN()
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "GridDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class LettersDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnlXword As Global.System.Data.DataColumn
        
        Private columnlY As Global.System.Data.DataColumn
        
        Private columnlX As Global.System.Data.DataColumn
        
        Private columnlLetter As Global.System.Data.DataColumn
        
        Private columnlNum As Global.System.Data.DataColumn
        
        Private columnlBlock As Global.System.Data.DataColumn
        
        Private columnlSolved As Global.System.Data.DataColumn
        
        Private columnlBlockShown As Global.System.Data.DataColumn
        
        Private columnlNumShown As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Letters"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lXwordColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlXword
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlX
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lLetterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlLetter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lBlockColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlBlock
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lSolvedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlSolved
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lBlockShownColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlBlockShown
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lNumShownColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlNumShown
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As LettersRow
            Get
                Return CType(Me.Rows(index),LettersRow)
            End Get
        End Property
        
        Public Event LettersRowChanging As LettersRowChangeEventHandler
        
        Public Event LettersRowChanged As LettersRowChangeEventHandler
        
        Public Event LettersRowDeleting As LettersRowChangeEventHandler
        
        Public Event LettersRowDeleted As LettersRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLettersRow(ByVal row As LettersRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLettersRow(ByVal lXword As Integer, ByVal lY As Integer, ByVal lX As Integer, ByVal lLetter As String, ByVal lNum As Integer, ByVal lBlock As Integer, ByVal lSolved As String, ByVal lBlockShown As Boolean, ByVal lNumShown As Boolean) As LettersRow
            Dim rowLettersRow As LettersRow = CType(Me.NewRow,LettersRow)
            Dim columnValuesArray() As Object = New Object() {lXword, lY, lX, lLetter, lNum, lBlock, lSolved, lBlockShown, lNumShown}
            rowLettersRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLettersRow)
            Return rowLettersRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBylXwordlYlX(ByVal lXword As Integer, ByVal lY As Integer, ByVal lX As Integer) As LettersRow
            Return CType(Me.Rows.Find(New Object() {lXword, lY, lX}),LettersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LettersDataTable = CType(MyBase.Clone,LettersDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LettersDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnlXword = MyBase.Columns("lXword")
            Me.columnlY = MyBase.Columns("lY")
            Me.columnlX = MyBase.Columns("lX")
            Me.columnlLetter = MyBase.Columns("lLetter")
            Me.columnlNum = MyBase.Columns("lNum")
            Me.columnlBlock = MyBase.Columns("lBlock")
            Me.columnlSolved = MyBase.Columns("lSolved")
            Me.columnlBlockShown = MyBase.Columns("lBlockShown")
            Me.columnlNumShown = MyBase.Columns("lNumShown")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnlXword = New Global.System.Data.DataColumn("lXword", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlXword)
            Me.columnlY = New Global.System.Data.DataColumn("lY", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlY)
            Me.columnlX = New Global.System.Data.DataColumn("lX", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlX)
            Me.columnlLetter = New Global.System.Data.DataColumn("lLetter", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlLetter)
            Me.columnlNum = New Global.System.Data.DataColumn("lNum", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlNum)
            Me.columnlBlock = New Global.System.Data.DataColumn("lBlock", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlBlock)
            Me.columnlSolved = New Global.System.Data.DataColumn("lSolved", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlSolved)
            Me.columnlBlockShown = New Global.System.Data.DataColumn("lBlockShown", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlBlockShown)
            Me.columnlNumShown = New Global.System.Data.DataColumn("lNumShown", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlNumShown)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnlXword, Me.columnlY, Me.columnlX}, true))
            Me.columnlXword.AllowDBNull = false
            Me.columnlY.AllowDBNull = false
            Me.columnlX.AllowDBNull = false
            Me.columnlLetter.MaxLength = 1
            Me.columnlSolved.MaxLength = 1
            Me.columnlBlockShown.AllowDBNull = false
            Me.columnlNumShown.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewLettersRow() As LettersRow
            Return CType(Me.NewRow,LettersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LettersRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LettersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.LettersRowChangedEvent) Is Nothing) Then
                RaiseEvent LettersRowChanged(Me, New LettersRowChangeEvent(CType(e.Row,LettersRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.LettersRowChangingEvent) Is Nothing) Then
                RaiseEvent LettersRowChanging(Me, New LettersRowChangeEvent(CType(e.Row,LettersRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.LettersRowDeletedEvent) Is Nothing) Then
                RaiseEvent LettersRowDeleted(Me, New LettersRowChangeEvent(CType(e.Row,LettersRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.LettersRowDeletingEvent) Is Nothing) Then
                RaiseEvent LettersRowDeleting(Me, New LettersRowChangeEvent(CType(e.Row,LettersRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveLettersRow(ByVal row As LettersRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsMELVOFEN = New dsMELVOFEN()
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "LettersDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class AlphaCluesRow
        Inherits Global.System.Data.DataRow
        
        Private tableAlphaClues As AlphaCluesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAlphaClues = CType(Me.Table,AlphaCluesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cXword() As Integer
            Get
                Return CType(Me(Me.tableAlphaClues.cXwordColumn),Integer)
            End Get
            Set
                Me(Me.tableAlphaClues.cXwordColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cLetter() As String
            Get
                Return CType(Me(Me.tableAlphaClues.cLetterColumn),String)
            End Get
            Set
                Me(Me.tableAlphaClues.cLetterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cNum() As Integer
            Get
                Return CType(Me(Me.tableAlphaClues.cNumColumn),Integer)
            End Get
            Set
                Me(Me.tableAlphaClues.cNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cClue() As String
            Get
                Try 
                    Return CType(Me(Me.tableAlphaClues.cClueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cClue' in table 'AlphaClues' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAlphaClues.cClueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cStart() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAlphaClues.cStartColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cStart' in table 'AlphaClues' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAlphaClues.cStartColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cLength() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAlphaClues.cLengthColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cLength' in table 'AlphaClues' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAlphaClues.cLengthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cAD() As String
            Get
                Try 
                    Return CType(Me(Me.tableAlphaClues.cADColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cAD' in table 'AlphaClues' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAlphaClues.cADColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscClueNull() As Boolean
            Return Me.IsNull(Me.tableAlphaClues.cClueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcClueNull()
            Me(Me.tableAlphaClues.cClueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscStartNull() As Boolean
            Return Me.IsNull(Me.tableAlphaClues.cStartColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcStartNull()
            Me(Me.tableAlphaClues.cStartColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscLengthNull() As Boolean
            Return Me.IsNull(Me.tableAlphaClues.cLengthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcLengthNull()
            Me(Me.tableAlphaClues.cLengthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscADNull() As Boolean
            Return Me.IsNull(Me.tableAlphaClues.cADColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcADNull()
            Me(Me.tableAlphaClues.cADColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class CluesRow
        Inherits Global.System.Data.DataRow
        
        Private tableClues As CluesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableClues = CType(Me.Table,CluesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cXword() As Integer
            Get
                Return CType(Me(Me.tableClues.cXwordColumn),Integer)
            End Get
            Set
                Me(Me.tableClues.cXwordColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cAD() As String
            Get
                Return CType(Me(Me.tableClues.cADColumn),String)
            End Get
            Set
                Me(Me.tableClues.cADColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cNum() As Integer
            Get
                Return CType(Me(Me.tableClues.cNumColumn),Integer)
            End Get
            Set
                Me(Me.tableClues.cNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cClue() As String
            Get
                Try 
                    Return CType(Me(Me.tableClues.cClueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cClue' in table 'Clues' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClues.cClueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cStart() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableClues.cStartColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cStart' in table 'Clues' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClues.cStartColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cLength() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableClues.cLengthColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cLength' in table 'Clues' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClues.cLengthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscClueNull() As Boolean
            Return Me.IsNull(Me.tableClues.cClueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcClueNull()
            Me(Me.tableClues.cClueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscStartNull() As Boolean
            Return Me.IsNull(Me.tableClues.cStartColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcStartNull()
            Me(Me.tableClues.cStartColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscLengthNull() As Boolean
            Return Me.IsNull(Me.tableClues.cLengthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcLengthNull()
            Me(Me.tableClues.cLengthColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ControlRow
        Inherits Global.System.Data.DataRow
        
        Private tableControl As ControlDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableControl = CType(Me.Table,ControlDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableControl.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableControl.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sqSize() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableControl.sqSizeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sqSize' in table 'Control' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableControl.sqSizeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LineColour() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableControl.LineColourColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LineColour' in table 'Control' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableControl.LineColourColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BlockColour() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableControl.BlockColourColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BlockColour' in table 'Control' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableControl.BlockColourColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TextColour() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableControl.TextColourColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TextColour' in table 'Control' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableControl.TextColourColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HighlightColour() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableControl.HighlightColourColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HighlightColour' in table 'Control' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableControl.HighlightColourColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sqColour() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableControl.sqColourColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sqColour' in table 'Control' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableControl.sqColourColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NextGrid() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableControl.NextGridColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NextGrid' in table 'Control' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableControl.NextGridColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HFont() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableControl.HFontColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HFont' in table 'Control' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableControl.HFontColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FontString() As String
            Get
                Try 
                    Return CType(Me(Me.tableControl.FontStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FontString' in table 'Control' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableControl.FontStringColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssqSizeNull() As Boolean
            Return Me.IsNull(Me.tableControl.sqSizeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsqSizeNull()
            Me(Me.tableControl.sqSizeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLineColourNull() As Boolean
            Return Me.IsNull(Me.tableControl.LineColourColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLineColourNull()
            Me(Me.tableControl.LineColourColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBlockColourNull() As Boolean
            Return Me.IsNull(Me.tableControl.BlockColourColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBlockColourNull()
            Me(Me.tableControl.BlockColourColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTextColourNull() As Boolean
            Return Me.IsNull(Me.tableControl.TextColourColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTextColourNull()
            Me(Me.tableControl.TextColourColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHighlightColourNull() As Boolean
            Return Me.IsNull(Me.tableControl.HighlightColourColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHighlightColourNull()
            Me(Me.tableControl.HighlightColourColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssqColourNull() As Boolean
            Return Me.IsNull(Me.tableControl.sqColourColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsqColourNull()
            Me(Me.tableControl.sqColourColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNextGridNull() As Boolean
            Return Me.IsNull(Me.tableControl.NextGridColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNextGridNull()
            Me(Me.tableControl.NextGridColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHFontNull() As Boolean
            Return Me.IsNull(Me.tableControl.HFontColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHFontNull()
            Me(Me.tableControl.HFontColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFontStringNull() As Boolean
            Return Me.IsNull(Me.tableControl.FontStringColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFontStringNull()
            Me(Me.tableControl.FontStringColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class GridRow
        Inherits Global.System.Data.DataRow
        
        Private tableGrid As GridDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGrid = CType(Me.Table,GridDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property gXword() As Integer
            Get
                Return CType(Me(Me.tableGrid.gXwordColumn),Integer)
            End Get
            Set
                Me(Me.tableGrid.gXwordColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property gX() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGrid.gXColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gX' in table 'Grid' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGrid.gXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property gY() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGrid.gYColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gY' in table 'Grid' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGrid.gYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property gType() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGrid.gTypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gType' in table 'Grid' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGrid.gTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property gTitle() As String
            Get
                Try 
                    Return CType(Me(Me.tableGrid.gTitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gTitle' in table 'Grid' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGrid.gTitleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property gPreamble() As String
            Get
                Try 
                    Return CType(Me(Me.tableGrid.gPreambleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gPreamble' in table 'Grid' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGrid.gPreambleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property gName() As String
            Get
                Try 
                    Return CType(Me(Me.tableGrid.gNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gName' in table 'Grid' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGrid.gNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property gClues() As Boolean
            Get
                Return CType(Me(Me.tableGrid.gCluesColumn),Boolean)
            End Get
            Set
                Me(Me.tableGrid.gCluesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property gSymmetry() As Boolean
            Get
                Return CType(Me(Me.tableGrid.gSymmetryColumn),Boolean)
            End Get
            Set
                Me(Me.tableGrid.gSymmetryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property gScore() As Boolean
            Get
                Return CType(Me(Me.tableGrid.gScoreColumn),Boolean)
            End Get
            Set
                Me(Me.tableGrid.gScoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property gAlpha() As Boolean
            Get
                Return CType(Me(Me.tableGrid.gAlphaColumn),Boolean)
            End Get
            Set
                Me(Me.tableGrid.gAlphaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property gIsFull() As Boolean
            Get
                Return CType(Me(Me.tableGrid.gIsFullColumn),Boolean)
            End Get
            Set
                Me(Me.tableGrid.gIsFullColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsgXNull() As Boolean
            Return Me.IsNull(Me.tableGrid.gXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetgXNull()
            Me(Me.tableGrid.gXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsgYNull() As Boolean
            Return Me.IsNull(Me.tableGrid.gYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetgYNull()
            Me(Me.tableGrid.gYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsgTypeNull() As Boolean
            Return Me.IsNull(Me.tableGrid.gTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetgTypeNull()
            Me(Me.tableGrid.gTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsgTitleNull() As Boolean
            Return Me.IsNull(Me.tableGrid.gTitleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetgTitleNull()
            Me(Me.tableGrid.gTitleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsgPreambleNull() As Boolean
            Return Me.IsNull(Me.tableGrid.gPreambleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetgPreambleNull()
            Me(Me.tableGrid.gPreambleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsgNameNull() As Boolean
            Return Me.IsNull(Me.tableGrid.gNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetgNameNull()
            Me(Me.tableGrid.gNameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class LettersRow
        Inherits Global.System.Data.DataRow
        
        Private tableLetters As LettersDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLetters = CType(Me.Table,LettersDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lXword() As Integer
            Get
                Return CType(Me(Me.tableLetters.lXwordColumn),Integer)
            End Get
            Set
                Me(Me.tableLetters.lXwordColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lY() As Integer
            Get
                Return CType(Me(Me.tableLetters.lYColumn),Integer)
            End Get
            Set
                Me(Me.tableLetters.lYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lX() As Integer
            Get
                Return CType(Me(Me.tableLetters.lXColumn),Integer)
            End Get
            Set
                Me(Me.tableLetters.lXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lLetter() As String
            Get
                Try 
                    Return CType(Me(Me.tableLetters.lLetterColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lLetter' in table 'Letters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLetters.lLetterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lNum() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLetters.lNumColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lNum' in table 'Letters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLetters.lNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lBlock() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLetters.lBlockColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lBlock' in table 'Letters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLetters.lBlockColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lSolved() As String
            Get
                Try 
                    Return CType(Me(Me.tableLetters.lSolvedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lSolved' in table 'Letters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLetters.lSolvedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lBlockShown() As Boolean
            Get
                Return CType(Me(Me.tableLetters.lBlockShownColumn),Boolean)
            End Get
            Set
                Me(Me.tableLetters.lBlockShownColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lNumShown() As Boolean
            Get
                Return CType(Me(Me.tableLetters.lNumShownColumn),Boolean)
            End Get
            Set
                Me(Me.tableLetters.lNumShownColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslLetterNull() As Boolean
            Return Me.IsNull(Me.tableLetters.lLetterColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlLetterNull()
            Me(Me.tableLetters.lLetterColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslNumNull() As Boolean
            Return Me.IsNull(Me.tableLetters.lNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlNumNull()
            Me(Me.tableLetters.lNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslBlockNull() As Boolean
            Return Me.IsNull(Me.tableLetters.lBlockColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlBlockNull()
            Me(Me.tableLetters.lBlockColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslSolvedNull() As Boolean
            Return Me.IsNull(Me.tableLetters.lSolvedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlSolvedNull()
            Me(Me.tableLetters.lSolvedColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class AlphaCluesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AlphaCluesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As AlphaCluesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As AlphaCluesRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CluesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As CluesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As CluesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As CluesRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ControlRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ControlRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ControlRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ControlRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class GridRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As GridRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As GridRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As GridRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LettersRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As LettersRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As LettersRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As LettersRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
