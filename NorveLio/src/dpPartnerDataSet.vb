' Defines a strongly typed ADO.NET DataSet that holds a single PARTNER table with an integer
' IDPARTNER column and a string NAZIVPARTNER column. The outer set builds or rebuilds the table,
' and the nested table class defines the columns and raises typed row events. The nested row class
' reads and writes the two fields by column. Every path that rebuilds tables, such as XML reading,
' deserialization and cloning, ends in InitVars, which rebinds the cached table and column fields
' to the objects that now sit in the Tables collection.
Option Strict Off
Option Explicit On

<Serializable()> _
Public Class dpPartnerDataSet
    Inherits DataSet
    ''' <summary>
    ''' Cached typed reference to the PARTNER table, set by InitClass or rebound by InitVars; it is
    ''' Nothing after a rebuild whose incoming data had no PARTNER table.
    ''' </summary>
    Private tablePARTNER As PARTNERDataTable

    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property PARTNER() As PARTNERDataTable
        Get
            Return Me.tablePARTNER
        End Get
    End Property

    Public Sub New()
        MyBase.New()
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Writes the current schema into a memory stream and parses it back as an XmlSchema object.
    ''' </summary>
    Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
        Dim stream As New System.IO.MemoryStream
        WriteXmlSchema(CType(New System.Xml.XmlTextWriter(stream, Nothing),  _
            System.Xml.XmlWriter))
        ' The writer leaves the stream at its end, so it is rewound here; without this the reader
        ' would start at the end and find no schema.
        stream.Position = 0
        Return System.Xml.Schema.XmlSchema.Read(CType(New System.Xml.XmlTextReader(stream),  _
            System.Xml.XmlReader), Nothing)
    End Function

    ''' <summary>
    ''' Reset empties the set first, so tables created by InitClass are not duplicated by the
    ''' incoming ones.
    ''' </summary>
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As System.Xml.XmlReader)
        Me.Reset()
        Dim ds As DataSet = New DataSet
        ds.ReadXml(reader)
        If Not ds.Tables("PARTNER") Is Nothing Then
            ' The typed copy takes only table-level settings, and its columns arrive with the
            ' Merge below.
            Me.Tables.Add(New PARTNERDataTable(ds.Tables("PARTNER")))
        End If
        Me.DataSetName = ds.DataSetName
        Me.Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Me.Locale = ds.Locale
        Me.CaseSensitive = ds.CaseSensitive
        Me.EnforceConstraints = ds.EnforceConstraints
        ' Merge with preserveChanges False and MissingSchemaAction.Add brings in the columns and
        ' rows of the plain set. InitVars must run after it, or the column fields would stay
        ' Nothing.
        Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
        Me.InitVars()
    End Sub

    ''' <summary>
    ''' Deserialization constructor. When the serialized "XmlSchema" entry holds a string, the table
    ''' is rebuilt from that schema instead of from InitClass, and GetSerializationData then loads
    ''' the serialized data.
    ''' </summary>
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New()
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(System.String)),  _
            String)
        If (Not (strSchema) Is Nothing) Then
            Dim ds As DataSet = New DataSet
            ds.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
            If Not ds.Tables("PARTNER") Is Nothing Then
                Me.Tables.Add(New PARTNERDataTable(ds.Tables("PARTNER")))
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
            ' With no schema string, the fixed layout from InitClass is used.
            Me.InitClass()
        End If
        Me.GetSerializationData(info, context)
    End Sub

    ''' <summary>
    ''' Builds the default layout and attaches descriptive extended properties. These are stored as
    ''' plain strings, and nothing in this class reads them back.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = "dpPartnerDataSet"
        Me.Namespace = "http://www.tempuri.org/dpPartner"
        Me.tablePARTNER = New PARTNERDataTable
        Me.Tables.Add(Me.tablePARTNER)
        Me.ExtendedProperties.Add("DataAdapterName", "dpPartnerDataAdapter")
        Me.ExtendedProperties.Add("Vallevan.PermissionBaseId", "2059")
        Me.ExtendedProperties.Add("DataSetName", "dpPartnerDataSet")
        Me.ExtendedProperties.Add("DataAdapterInterfaceName", "IdpPartnerDataAdapter")
        Me.ExtendedProperties.Add("ObjectName", "dpPartner")
        Me.ExtendedProperties.Add("ObjectDescription", "dpPartner")
        Me.ExtendedProperties.Add("ObjectType", "DataProvider")
        Me.ExtendedProperties.Add("ObjectPath", "\DataProviders")
        Me.ExtendedProperties.Add("NameSpace", "NorveLio")
        Me.ExtendedProperties.Add("DataChangeFrequency", "PrettyOften")
        Me.ExtendedProperties.Add("CachePriority", "Medium")
        Me.ExtendedProperties.Add("DefaultBusinessComponent", "PARTNER")
    End Sub

    ''' <summary>
    ''' The base clone holds its own new tables, so the typed field is rebound to the clone's
    ''' PARTNER table rather than left pointing at the source's.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As dpPartnerDataSet = CType(MyBase.Clone, dpPartnerDataSet)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Looks the table up by name and casts it, then has the table rebind its column fields. The
    ''' Nothing check covers sets whose source had no PARTNER table.
    ''' </summary>
    Friend Sub InitVars()
        Me.tablePARTNER = CType(Me.Tables("PARTNER"), PARTNERDataTable)
        If Not (Me.tablePARTNER) Is Nothing Then
            Me.tablePARTNER.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Returning False keeps designer serialization from persisting the Tables and Relations
    ''' collections, which InitClass recreates on construction.
    ''' </summary>
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    Private Function ShouldSerializePARTNER() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Handler signature shared by the four typed row events of PARTNERDataTable.
    ''' </summary>
    Public Delegate Sub PARTNERRowChangeEventHandler(ByVal sender As Object, ByVal e As PARTNERRowChangeEvent)

    ''' <summary>
    ''' Typed table whose row factory creates PARTNERRow objects. Its two column fields are valid
    ''' only after InitClass or InitVars has run.
    ''' </summary>
    <Serializable()> _
    Public Class PARTNERDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable
        Private columnIDPARTNER As DataColumn
        Private columnNAZIVPARTNER As DataColumn

        Friend Sub New()
            MyBase.New("PARTNER")
            Me.InitClass()
        End Sub

        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' Copies only table-level settings from a table read elsewhere. CaseSensitive, Locale and
        ''' Namespace are copied only when they differ from the source's DataSet, so matching values
        ''' keep following the owning set. The table argument must belong to a DataSet, or the
        ''' comparisons fail on Nothing.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Number of rows in the collection, including rows marked deleted but not yet accepted.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public ReadOnly Property IDPARTNERColumn() As DataColumn
            Get
                Return Me.columnIDPARTNER
            End Get
        End Property

        Public ReadOnly Property NAZIVPARTNERColumn() As DataColumn
            Get
                Return Me.columnNAZIVPARTNER
            End Get
        End Property

        ''' <summary>
        ''' Casts the row at the index to PARTNERRow. An index outside 0 to Count - 1 throws from
        ''' the Rows collection.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As PARTNERRow
            Get
                Return CType(Me.Rows(index), PARTNERRow)
            End Get
        End Property

        Public Event PARTNERRowChanged As PARTNERRowChangeEventHandler

        Public Event PARTNERRowChanging As PARTNERRowChangeEventHandler

        Public Event PARTNERRowDeleted As PARTNERRowChangeEventHandler

        Public Event PARTNERRowDeleting As PARTNERRowChangeEventHandler

        Public Overloads Sub AddPARTNERRow(ByVal row As PARTNERRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Fills ItemArray by position, so the argument order must match the column order set in
        ''' InitClass. For example, AddPARTNERRow(7, "X") gives IDPARTNER 7 and NAZIVPARTNER "X".
        ''' </summary>
        Public Overloads Function AddPARTNERRow(ByVal iDPARTNER As Integer, ByVal nAZIVPARTNER As String) As PARTNERRow
            Dim rowPARTNERRow As PARTNERRow = CType(Me.NewRow, PARTNERRow)
            rowPARTNERRow.ItemArray = New Object() {iDPARTNER, nAZIVPARTNER}
            Me.Rows.Add(rowPARTNERRow)
            Return rowPARTNERRow
        End Function

        ''' <summary>
        ''' Enumerates the underlying Rows collection, so each item is a PARTNERRow typed as Object.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As DataTable
            Dim cln As PARTNERDataTable = CType(MyBase.Clone, PARTNERDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Rebinds the column fields by column name after the columns were created elsewhere, as by
        ''' Merge, deserialization or Clone. A missing column leaves its field Nothing.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnIDPARTNER = Me.Columns("IDPARTNER")
            Me.columnNAZIVPARTNER = Me.Columns("NAZIVPARTNER")
        End Sub

        ''' <summary>
        ''' Creates both columns with DBNull defaults, so a new row starts with both fields null
        ''' until they are set.
        ''' </summary>
        Public Sub InitClass()
            Me.columnIDPARTNER = New DataColumn("IDPARTNER", GetType(System.Int32), "", System.Data.MappingType.Element)
            Me.columnIDPARTNER.Caption = "Šifra partnera"
            Me.columnIDPARTNER.DefaultValue = System.Convert.DBNull
            Me.columnIDPARTNER.ExtendedProperties.Add("Vallevan.IsVisibleOnProvider", "True")
            ' These entries are stored metadata only. The column's own ReadOnly and AllowDBNull
            ' properties keep their defaults, so the table itself still accepts edits and DBNull.
            Me.columnIDPARTNER.ExtendedProperties.Add("IsKey", "false")
            Me.columnIDPARTNER.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnIDPARTNER.ExtendedProperties.Add("VallevanType", "int")
            Me.columnIDPARTNER.ExtendedProperties.Add("Description", "Šifra partnera")
            Me.columnIDPARTNER.ExtendedProperties.Add("Length", "9")
            Me.columnIDPARTNER.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDPARTNER.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnIDPARTNER.ExtendedProperties.Add("IsInReader", "true")
            Me.columnIDPARTNER.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDPARTNER.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDPARTNER.ExtendedProperties.Add("Vallevan.InternalName", "IDPARTNER")
            Me.Columns.Add(Me.columnIDPARTNER)
            Me.columnNAZIVPARTNER = New DataColumn("NAZIVPARTNER", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnNAZIVPARTNER.Caption = "Naziv partnera"
            ' NAZIVPARTNER is limited to 100 characters, and assigning a longer string throws at
            ' the DataColumn level.
            Me.columnNAZIVPARTNER.MaxLength = 100
            Me.columnNAZIVPARTNER.DefaultValue = System.Convert.DBNull
            Me.columnNAZIVPARTNER.ExtendedProperties.Add("Vallevan.IsVisibleOnProvider", "True")
            Me.columnNAZIVPARTNER.ExtendedProperties.Add("IsKey", "false")
            Me.columnNAZIVPARTNER.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnNAZIVPARTNER.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnNAZIVPARTNER.ExtendedProperties.Add("Description", "Naziv partnera")
            Me.columnNAZIVPARTNER.ExtendedProperties.Add("Length", "100")
            Me.columnNAZIVPARTNER.ExtendedProperties.Add("Decimals", "0")
            Me.columnNAZIVPARTNER.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnNAZIVPARTNER.ExtendedProperties.Add("RightTrim", "true")
            Me.columnNAZIVPARTNER.ExtendedProperties.Add("IsInReader", "true")
            Me.columnNAZIVPARTNER.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnNAZIVPARTNER.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnNAZIVPARTNER.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVPARTNER")
            Me.Columns.Add(Me.columnNAZIVPARTNER)
            ' Table-level metadata strings, stored alongside the per-column ones.
            Me.ExtendedProperties.Add("ParentLvl", "")
            Me.ExtendedProperties.Add("Description", "PARTNER")
        End Sub

        Public Function NewPARTNERRow() As PARTNERRow
            Return CType(Me.NewRow, PARTNERRow)
        End Function

        ''' <summary>
        ''' Every row this table creates comes from here, which is why the event handlers below can
        ''' cast e.Row to PARTNERRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New PARTNERRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(PARTNERRow)
        End Function

        ''' <summary>
        ''' The base handler runs first, then the typed event is raised only when a handler is
        ''' attached. PARTNERRowChangedEvent is the hidden field that VB generates for the event.
        ''' The other three overrides follow the same pattern.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If Not (Me.PARTNERRowChangedEvent Is Nothing) Then
                RaiseEvent PARTNERRowChanged(Me, New PARTNERRowChangeEvent(CType(e.Row, PARTNERRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If Not (Me.PARTNERRowChangingEvent Is Nothing) Then
                RaiseEvent PARTNERRowChanging(Me, New PARTNERRowChangeEvent(CType(e.Row, PARTNERRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If Not (Me.PARTNERRowDeletedEvent Is Nothing) Then
                RaiseEvent PARTNERRowDeleted(Me, New PARTNERRowChangeEvent(CType(e.Row, PARTNERRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If Not (Me.PARTNERRowDeletingEvent Is Nothing) Then
                RaiseEvent PARTNERRowDeleting(Me, New PARTNERRowChangeEvent(CType(e.Row, PARTNERRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Removes the row from the collection at once, unlike Delete, which only marks it until
        ''' changes are accepted.
        ''' </summary>
        Public Sub RemovePARTNERRow(ByVal row As PARTNERRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    ''' <summary>
    ''' Typed row with a property, a null test and a null setter for each column.
    ''' </summary>
    Public Class PARTNERRow
        Inherits DataRow
        Private tablePARTNER As PARTNERDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' Caches the owning typed table so each property can reach its column field. The
            ' builder has already attached the row to its table.
            Me.tablePARTNER = CType(Me.Table, PARTNERDataTable)
        End Sub

        Public Property IDPARTNER() As Integer
            Get
                Try
                    ' A DBNull value fails the Integer cast with InvalidCastException, and that
                    ' exception is wrapped in a StrongTypingException. Callers should check
                    ' IsIDPARTNERNull before reading.
                    Return CType(Me(Me.tablePARTNER.IDPARTNERColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value IDPARTNER because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tablePARTNER.IDPARTNERColumn) = Value
            End Set
        End Property

        Public Function IsIDPARTNERNull() As Boolean
            Return Me.IsNull(Me.tablePARTNER.IDPARTNERColumn)
        End Function

        Public Sub SetIDPARTNERNull()
            ' Stores DBNull directly, which a normal Integer assignment cannot express.
            Me(Me.tablePARTNER.IDPARTNERColumn) = System.Convert.DBNull
        End Sub

        Public Property NAZIVPARTNER() As String
            Get
                Try
                    ' The same DBNull rule as IDPARTNER applies here; check IsNAZIVPARTNERNull
                    ' before reading.
                    Return CType(Me(Me.tablePARTNER.NAZIVPARTNERColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value NAZIVPARTNER because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tablePARTNER.NAZIVPARTNERColumn) = Value
            End Set
        End Property

        Public Function IsNAZIVPARTNERNull() As Boolean
            Return Me.IsNull(Me.tablePARTNER.NAZIVPARTNERColumn)
        End Function

        Public Sub SetNAZIVPARTNERNull()
            Me(Me.tablePARTNER.NAZIVPARTNERColumn) = System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Event data holding the row and the action passed to the typed row events. Both values are
    ''' fixed at construction.
    ''' </summary>
    Public Class PARTNERRowChangeEvent
        Inherits EventArgs
        Private eventRow As PARTNERRow
        Private eventAction As DataRowAction

        Public Sub New(ByVal row As PARTNERRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As PARTNERRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
