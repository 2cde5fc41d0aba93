' Holds the blacklist settings in a strongly typed DataSet with one table, BlackListSettings,
' which has two string columns, "Black List Server" and "Server Domain". The outer class builds
' that table in InitClass and caches it in tableBlackListSettings. InitVars fetches the table
' again by name after cloning, after deserialization, after XML reads and whenever a table is
' removed. The nested table class caches its two DataColumn objects the same way. It builds typed
' rows through NewRowFromBuilder and re-raises the base row events as typed events that carry a
' BlackListSettingsRowChangeEvent. Shared schema-provider methods on both the dataset and the
' table give XML serializers a schema type, and they add the dataset schema to the caller's schema
' set unless a byte-identical copy is already there.
Option Strict Off
Option Explicit On

<System.Serializable(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.ComponentModel.ToolboxItem(True), _
 System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"), _
 System.Xml.Serialization.XmlRootAttribute("NR4DataSet1"), _
 System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
Public Class NR4DataSet1
    Inherits DataSet

    ''' <summary>
    ''' Cached table that the typed accessors read. It must be refreshed through InitVars whenever
    ''' Tables changes, or it keeps pointing at a table that is no longer in the dataset.
    ''' </summary>
    Private tableBlackListSettings As BlackListSettingsDataTable

    ''' <summary>
    ''' Backing field for the overridden SchemaSerializationMode. With IncludeSchema, serialized
    ''' output carries the schema, and the deserializing constructor and ReadXmlSerializable rebuild
    ''' the typed table from it.
    ''' </summary>
    Private _schemaSerializationMode As System.Data.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New()
        ' InitClass runs between BeginInit and EndInit, so the table and the dataset settings are
        ' applied as one initialization.
        Me.BeginInit()
        Me.InitClass()
        ' The handler is attached after InitClass, so adding the table there does not reach
        ' SchemaChanged.
        Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        ' Passing False tells the base constructor not to build the schema itself; the branches
        ' below set it up instead.
        MyBase.New(info, context, False)
        ' Binary streams only re-cache the table. InitVars(False) skips the table's own InitVars,
        ' which the table's serialization constructor already runs.
        If (Me.IsBinarySerialized(info, context)) Then
            Me.InitVars(False)
            Dim schemaChangedHandler1 As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' XML streams store the schema as a string under the "XmlSchema" key, and both branches
        ' below parse it from there.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(System.String)), String)
        ' With IncludeSchema, the schema is first read into a plain DataSet, so the
        ' BlackListSettings table can be swapped for a typed table before any columns or rows
        ' arrive.
        If (Me.DetermineSchemaSerializationMode(info, context) = System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As DataSet = New DataSet()
            ds.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("BlackListSettings")) Is Nothing) Then
                ' This copy constructor brings over only the table name and table-level settings,
                ' not columns. The Merge below adds the columns.
                MyBase.Tables.Add(New BlackListSettingsDataTable(ds.Tables("BlackListSettings")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge with MissingSchemaAction.Add adds every column and table the schema defines
            ' that is not present yet; preserveChanges False lets incoming values win.
            Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
            ' Must follow Merge, because the cached column references can only be fetched once
            ' Merge has created those columns.
            Me.InitVars()
        Else
            Me.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
        End If
        ' Row data is restored only after the schema exists, because it fills tables that are
        ' already defined.
        Me.GetSerializationData(info, context)
        ' Handlers are attached last, so tables added during deserialization do not trigger
        ' InitVars.
        Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property BlackListSettings() As BlackListSettingsDataTable
        Get
            ' Can be Nothing when a deserialized or read schema lacked a BlackListSettings table.
            Return Me.tableBlackListSettings
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     System.ComponentModel.BrowsableAttribute(True), System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property SchemaSerializationMode() As System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set(value As System.Data.SchemaSerializationMode)
            Me._schemaSerializationMode = value
        End Set
    End Property
    <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Function Clone() As DataSet
        ' The base Clone copies the schema into a new instance of this type but does not set its
        ' private cache, so InitVars points the copy at its own table. The mode is copied
        ' explicitly so the clone keeps a non-default setting.
        Dim cln As NR4DataSet1 = CType(MyBase.Clone, NR4DataSet1)
        cln.InitVars()
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        ' Returning False keeps the designer from writing the Tables and Relations collections.
        Return False
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As System.Xml.XmlReader)
        ' For IncludeSchema input, Reset clears the current tables. The incoming schema and data
        ' then go through a plain DataSet and are merged into a fresh typed table, as in the
        ' deserializing constructor.
        If (Me.DetermineSchemaSerializationMode(reader) = System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset()
            Dim ds As DataSet = New DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("BlackListSettings")) Is Nothing) Then
                MyBase.Tables.Add(New BlackListSettingsDataTable(ds.Tables("BlackListSettings")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            ' For ExcludeSchema input, the XML fills the existing typed table directly, and
            ' InitVars then re-caches it.
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
        ' The schema is written to memory and parsed back into an XmlSchema object. Position is
        ' reset to 0 so the reader starts at the first byte written.
        Dim stream As System.IO.MemoryStream = New System.IO.MemoryStream()
        Me.WriteXmlSchema(New System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return System.Xml.Schema.XmlSchema.Read(New System.Xml.XmlTextReader(stream), Nothing)
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' The name lookup gives Nothing when no table has that name. A table of another type with
        ' that name would make the cast throw.
        Me.tableBlackListSettings = CType(MyBase.Tables("BlackListSettings"), BlackListSettingsDataTable)
        ' Callers pass False when the table's columns are already cached, as in the binary
        ' deserialization path.
        If (initTable = True) Then
            If (Not (Me.tableBlackListSettings) Is Nothing) Then
                Me.tableBlackListSettings.InitVars()
            End If
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub InitClass()
        ' These identity settings feed the schema providers below, which read Namespace from a new
        ' instance.
        Me.DataSetName = "NR4DataSet1"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/NR4DataSet1.xsd"
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        ' The same object is cached and added, so the field and Tables agree from the start.
        Me.tableBlackListSettings = New BlackListSettingsDataTable()
        MyBase.Tables.Add(Me.tableBlackListSettings)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeBlackListSettings() As Boolean
        ' Returning False keeps the designer from writing BlackListSettings as a separate property
        ' value.
        Return False
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
        ' Only removals refresh the cache, and InitVars sets it to Nothing once the table is gone.
        ' A table added later is picked up only when InitVars runs again.
        If (e.Action = System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
        Dim ds As NR4DataSet1 = New NR4DataSet1()
        Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
        Dim any As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' A schema already registered for the target namespace counts as a duplicate only if it
        ' writes out to exactly the same bytes.
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
            Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
            Try
                Dim schema As System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current, System.Xml.Schema.XmlSchema)
                    ' s2 is emptied and reused for each candidate. s1 holds the dataset schema
                    ' written once.
                    s2.SetLength(0)
                    schema.Write(s2)
                    ' Streams of different length cannot match, so the byte loop runs only on
                    ' equal lengths.
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0

                        ' ReadByte advances before the comparison. For two 500-byte streams that
                        ' differ at byte index 120, the loop exits with Position 121, not 500, so
                        ' the next candidate is tried.
                        Do While ((s1.Position <> s1.Length) _
                                    AndAlso (s1.ReadByte = s2.ReadByte))


                        Loop
                        ' Reaching the end of s1 means every byte matched, so the type is returned
                        ' without adding the schema again.
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If

                Loop
            Finally
                ' The Finally block closes both streams, including on the early Return from inside
                ' the loop.
                If (Not (s1) Is Nothing) Then
                    s1.Close()
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close()
                End If
            End Try
        End If
        ' Reached when no schema has the namespace or no candidate matched byte for byte.
        xs.Add(dsSchema)
        Return type
    End Function

    ''' <summary>
    ''' Signature shared by the four typed row events on the table.
    ''' </summary>
    Public Delegate Sub BlackListSettingsRowChangeEventHandler(ByVal sender As Object, ByVal e As BlackListSettingsRowChangeEvent)

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public Class BlackListSettingsDataTable
        Inherits TypedTableBase(Of BlackListSettingsRow)

        ''' <summary>
        ''' Column caches that the typed properties and the row accessors read; InitVars fills them
        ''' by column name.
        ''' </summary>
        Private columnBlack_List_Server As DataColumn

        Private columnServer_Domain As DataColumn

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            ' TableName is set before InitClass and must equal the name the dataset looks up in
            ' InitVars.
            Me.TableName = "BlackListSettings"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only when they differ from the
            ' source's dataset, so otherwise this table inherits them from the dataset it joins.
            ' The source table must belong to a DataSet, since its DataSet is read without a
            ' check.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their string form, which is the culture name.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            ' MinimumCapacity is copied so the table reserves the same initial row space as the
            ' source.
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            ' The base constructor restores the columns, and InitVars then caches them by name.
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Black_List_ServerColumn() As DataColumn
            Get
                Return Me.columnBlack_List_Server
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Server_DomainColumn() As DataColumn
            Get
                Return Me.columnServer_Domain
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As BlackListSettingsRow
            Get
                ' An index outside the row range makes Rows throw. The cast holds because rows are
                ' created through NewRowFromBuilder.
                Return CType(Me.Rows(index), BlackListSettingsRow)
            End Get
        End Property

        ''' <summary>
        ''' The overrides below raise each event only when a handler is attached.
        ''' </summary>
        Public Event BlackListSettingsRowChanging As BlackListSettingsRowChangeEventHandler

        Public Event BlackListSettingsRowChanged As BlackListSettingsRowChangeEventHandler

        Public Event BlackListSettingsRowDeleting As BlackListSettingsRowChangeEventHandler

        Public Event BlackListSettingsRowDeleted As BlackListSettingsRowChangeEventHandler

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddBlackListSettingsRow(ByVal row As BlackListSettingsRow)
            Me.Rows.Add(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddBlackListSettingsRow(ByVal Black_List_Server As String, ByVal Server_Domain As String) As BlackListSettingsRow
            ' NewRow goes through NewRowFromBuilder, so the row is typed before values are set.
            Dim rowBlackListSettingsRow As BlackListSettingsRow = CType(Me.NewRow, BlackListSettingsRow)
            ' The value order follows the column order from InitClass: the first argument fills
            ' "Black List Server" and the second fills "Server Domain".
            Dim columnValuesArray() As Object = New Object() {Black_List_Server, Server_Domain}
            ' Assigning ItemArray checks each value against its column, so a string longer than
            ' 65536 characters throws here and the row is not added.
            rowBlackListSettingsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowBlackListSettingsRow)
            Return rowBlackListSettingsRow
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As DataTable
            ' The copy gets new DataColumn objects, so InitVars points its caches at those columns
            ' instead of the original's.
            Dim cln As BlackListSettingsDataTable = CType(MyBase.Clone, BlackListSettingsDataTable)
            cln.InitVars()
            Return cln
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As DataTable
            ' The base class uses this to create typed instances, for example when cloning.
            Return New BlackListSettingsDataTable()
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            ' Lookups by name give Nothing if a schema lacked the column, and the typed row
            ' properties would then fail.
            Me.columnBlack_List_Server = MyBase.Columns("Black List Server")
            Me.columnServer_Domain = MyBase.Columns("Server Domain")
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnBlack_List_Server = New DataColumn("Black List Server", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBlack_List_Server)
            Me.columnServer_Domain = New DataColumn("Server Domain", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServer_Domain)
            ' MaxLength caps the number of characters a value in each column can hold.
            Me.columnBlack_List_Server.MaxLength = 65536
            Me.columnServer_Domain.MaxLength = 65536
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewBlackListSettingsRow() As BlackListSettingsRow
            Return CType(Me.NewRow, BlackListSettingsRow)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' Each row this table builds comes through here, which is what makes the casts to
            ' BlackListSettingsRow valid.
            Return New BlackListSettingsRow(builder)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As System.Type
            ' Tells the base table which row type to expect.
            Return GetType(BlackListSettingsRow)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            ' The base event fires first, so plain RowChanged handlers run before the typed ones.
            ' The event args are only allocated when a typed handler exists.
            MyBase.OnRowChanged(e)
            ' BlackListSettingsRowChangedEvent is the backing delegate field that Visual Basic
            ' creates for the event; it is Nothing when no handler is attached.
            If (Not (Me.BlackListSettingsRowChangedEvent) Is Nothing) Then
                RaiseEvent BlackListSettingsRowChanged(Me, New BlackListSettingsRowChangeEvent(CType(e.Row, BlackListSettingsRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.BlackListSettingsRowChangingEvent) Is Nothing) Then
                ' Raised before the change is committed, carrying the same row and action as the
                ' base event.
                RaiseEvent BlackListSettingsRowChanging(Me, New BlackListSettingsRowChangeEvent(CType(e.Row, BlackListSettingsRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.BlackListSettingsRowDeletedEvent) Is Nothing) Then
                ' By the time this fires the row is marked deleted, so reading its typed
                ' properties may throw.
                RaiseEvent BlackListSettingsRowDeleted(Me, New BlackListSettingsRowChangeEvent(CType(e.Row, BlackListSettingsRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.BlackListSettingsRowDeletingEvent) Is Nothing) Then
                RaiseEvent BlackListSettingsRowDeleting(Me, New BlackListSettingsRowChangeEvent(CType(e.Row, BlackListSettingsRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveBlackListSettingsRow(ByVal row As BlackListSettingsRow)
            ' Rows.Remove takes the row out of the table at once, instead of marking it deleted as
            ' DataRow.Delete would.
            Me.Rows.Remove(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
            Dim ds As NR4DataSet1 = New NR4DataSet1()
            Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue is how XmlSchemaAny expresses an unbounded MaxOccurs.
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "BlackListSettingsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The schema comes from a new dataset, so it reflects the schema built in InitClass
            ' rather than any live instance.
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Try
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            ' Same byte-by-byte comparison as in GetTypedDataSetSchema: the loop
                            ' stops at the first mismatch, and a match is proven only when s1 is
                            ' read to its end.
                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            ' Reached when no schema has the namespace or no candidate matched byte for byte.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class BlackListSettingsRow
        Inherits DataRow

        ''' <summary>
        ''' Typed handle to the owning table, so the properties can reach its cached columns.
        ''' </summary>
        Private tableBlackListSettings As BlackListSettingsDataTable

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' The base constructor takes Table from the builder, and the cast holds because this
            ' table's NewRowFromBuilder is the only caller shown.
            Me.tableBlackListSettings = CType(Me.Table, BlackListSettingsDataTable)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Black_List_Server() As String
            Get
                Try
                    ' A DBNull value fails the cast to String, and the InvalidCastException is
                    ' rethrown as StrongTypingException naming the column. Callers should check
                    ' IsBlack_List_ServerNull first.
                    Return CType(Me(Me.tableBlackListSettings.Black_List_ServerColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Black List Server' in table 'BlackListSettings' is DBNull.", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableBlackListSettings.Black_List_ServerColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Server_Domain() As String
            Get
                Try
                    ' Same DBNull rule as Black_List_Server; check IsServer_DomainNull before
                    ' reading.
                    Return CType(Me(Me.tableBlackListSettings.Server_DomainColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Server Domain' in table 'BlackListSettings' is DBNull.", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableBlackListSettings.Server_DomainColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBlack_List_ServerNull() As Boolean
            ' Lets callers test for DBNull without triggering the exception in the getter.
            Return Me.IsNull(Me.tableBlackListSettings.Black_List_ServerColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBlack_List_ServerNull()
            ' After this, the getter throws until a string is assigned again.
            Me(Me.tableBlackListSettings.Black_List_ServerColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsServer_DomainNull() As Boolean
            Return Me.IsNull(Me.tableBlackListSettings.Server_DomainColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetServer_DomainNull()
            ' After this, Server_Domain throws on read until a string is assigned again.
            Me(Me.tableBlackListSettings.Server_DomainColumn) = System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class BlackListSettingsRowChangeEvent
        Inherits EventArgs

        ''' <summary>
        ''' The row that fired the event; the table passes the same row as the base event.
        ''' </summary>
        Private eventRow As BlackListSettingsRow

        ''' <summary>
        ''' The action reported by the base event, such as Add, Change or Delete.
        ''' </summary>
        Private eventAction As DataRowAction

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As BlackListSettingsRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As BlackListSettingsRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
