''' <summary>
''' A typed ADO.NET DataSet holding one table whose rows carry a required, unique integer ID, which
''' is also the primary key, and a required string name of at most 120 characters. The outer class
''' owns the table and handles XML and binary serialization. The nested table class builds the
''' columns and exposes typed add, find and remove methods. The row class wraps column access, and
''' the event-args class and delegate carry typed row-change notifications. A freshly built instance
''' gets its schema from the InitClass methods. Any path that loads a schema or copies one instead
''' must call InitVars afterwards, so that the cached table and column fields point at the objects
''' now inside Tables.
''' </summary>
<System.SerializableAttribute(), _
 System.ComponentModel.DesignerAttribute("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class MJESTOTROSKADataSet
  Inherits DataSet

#Region "Generated Code"
  ''' <summary>
  ''' Points at the table object inside Tables. It is set by InitClass or refreshed by InitVars, and
  ''' it is Nothing when a loaded schema had no table of this name.
  ''' </summary>
  Public tableMJESTOTROSKA As MJESTOTROSKADataTable

  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Content)> _
  Public ReadOnly Property MJESTOTROSKA() As MJESTOTROSKADataTable
    Get
      Return Me.tableMJESTOTROSKA
    End Get
  End Property

  Public Sub New()
    MyBase.New()
    Me.InitClass()
  End Sub

  Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
      Dim stream As New System.IO.MemoryStream()
      Me.WriteXmlSchema(New System.Xml.XmlTextWriter(stream, Nothing))
      ' WriteXmlSchema leaves the stream positioned at its end, so it is rewound here or
      ' XmlSchema.Read would see no input.
      stream.Position = 0
      Return System.Xml.Schema.XmlSchema.Read(New System.Xml.XmlTextReader(stream), Nothing)
  End Function

  ''' <summary>
  ''' Reset empties the instance first. The XML is then read into a plain DataSet, and a typed table
  ''' with the same name is added. Merge with MissingSchemaAction.Add fills that table's columns and
  ''' rows, and InitVars rebinds the cached fields last, once the columns exist.
  ''' </summary>
  Protected Overrides Sub ReadXmlSerializable(ByVal reader As System.Xml.XmlReader)
      Me.Reset()
      Dim ds As New DataSet()
      ds.ReadXml(reader)
      If Not (ds.Tables("MJESTOTROSKA") Is Nothing) Then
          ' The typed table made by this constructor has no columns yet; the Merge below supplies
          ' them.
          Me.Tables.Add(New MJESTOTROSKADataTable(ds.Tables("MJESTOTROSKA")))
      End If
      Me.DataSetName = ds.DataSetName
      Me.Prefix = ds.Prefix
      Me.Namespace = ds.Namespace
      Me.Locale = ds.Locale
      Me.CaseSensitive = ds.CaseSensitive
      Me.EnforceConstraints = ds.EnforceConstraints
      Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
      Me.InitVars()
  End Sub

  ''' <summary>
  ''' Binary deserialization. When a schema string is stored under "XmlSchema", the tables are
  ''' rebuilt from it exactly as in ReadXmlSerializable; otherwise InitClass builds the default
  ''' schema. GetSerializationData then loads the rows into whichever schema was set up.
  ''' </summary>
  Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
    Dim schema As String = CType(info.GetValue("XmlSchema", GetType(System.String)), String)
    If Not (schema Is Nothing) Then
      Dim ds As New DataSet()
       ds.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(schema)))
      If Not (ds.Tables("MJESTOTROSKA") Is Nothing) Then
         Me.Tables.Add(New MJESTOTROSKADataTable(ds.Tables("MJESTOTROSKA")))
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
        Me.InitClass()
    End If
    Me.GetSerializationData(info, context)
  End Sub

  ''' <summary>
  ''' Runs once per instance. ExtendedProperties.Add throws on a key that is already present, so a
  ''' second call would fail. The extended properties are plain string metadata and do not affect
  ''' how the table itself behaves.
  ''' </summary>
  Private Sub InitClass()
    Me.DataSetName = "MJESTOTROSKADataSet"
    Me.Namespace = "http://www.tempuri.org/MJESTOTROSKA"

    Me.tableMJESTOTROSKA = New MJESTOTROSKADataTable()
    Me.Tables.Add(tableMJESTOTROSKA)

    Me.ExtendedProperties.Add("DataAdapterName", "MJESTOTROSKADataAdapter")
    Me.ExtendedProperties.Add("Vallevan.PermissionBaseId", "1011")
    Me.ExtendedProperties.Add("DataSetName", "MJESTOTROSKADataSet")
    Me.ExtendedProperties.Add("DataAdapterInterfaceName", "IMJESTOTROSKADataAdapter")
    Me.ExtendedProperties.Add("ObjectName", "MJESTOTROSKA")
    Me.ExtendedProperties.Add("ObjectDescription", "Mjesta troška")
    Me.ExtendedProperties.Add("ObjectType", "BusinessComponent")
    Me.ExtendedProperties.Add("ObjectPath", "\BusinessComponents")
    Me.ExtendedProperties.Add("NameSpace", "NorveLio")
    Me.ExtendedProperties.Add("DataChangeFrequency", "AlmostNever")
  End Sub

  ''' <summary>
  ''' The copy made by the base Clone has its own Tables, so its cached table field is rebound to
  ''' the table inside the copy.
  ''' </summary>
  Public Overrides Function Clone() As DataSet
    Dim cln As MJESTOTROSKADataSet = CType(MyBase.Clone, MJESTOTROSKADataSet)
    cln.InitVars()
    Return cln
  End Function

  ''' <summary>
  ''' Looks the table up by name, so it also works after deserialization or cloning. When no such
  ''' table exists, the field stays Nothing and no column binding is attempted.
  ''' </summary>
  Friend Sub InitVars()
    Me.tableMJESTOTROSKA = CType(Me.Tables("MJESTOTROSKA"), MJESTOTROSKADataTable)
    If Not (Me.tableMJESTOTROSKA Is Nothing) Then
      Me.tableMJESTOTROSKA.InitVars()
    End If
  End Sub

  ''' <summary>
  ''' Returning False keeps the designer from persisting the Tables and Relations collections, since
  ''' the constructors rebuild them.
  ''' </summary>
  Protected Overrides Function ShouldSerializeTables() As Boolean
    Return False
  End Function

  Protected Overrides Function ShouldSerializeRelations() As Boolean
    Return False
  End Function
  ''' <summary>
  ''' Follows the ShouldSerialize naming pattern, so the designer skips the MJESTOTROSKA property
  ''' despite its Content visibility attribute.
  ''' </summary>
  Private Function ShouldSerializeMJESTOTROSKA() As Boolean
    Return False
  End Function

#End Region


  <System.SerializableAttribute()> _
  Public Class MJESTOTROSKADataTable
    Inherits DataTable
    Implements System.Collections.IEnumerable

    Friend Sub New()
      MyBase.New("MJESTOTROSKA")
      Me.InitClass()
    End Sub

    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
      Me.InitVars()
    End Sub

    ''' <summary>
    ''' Copies only table-level settings from a loaded table, not its columns. CaseSensitive, Locale
    ''' and Namespace are copied only when they differ from the source's DataSet, otherwise they are
    ''' inherited from the DataSet this table joins. table.DataSet must not be Nothing.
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
    ''' Rows.Count includes rows marked Deleted that have not been accepted yet.
    ''' </summary>
    Public ReadOnly Property Count() As Integer
      Get
        Return Me.Rows.Count
      End Get
    End Property

    ''' <summary>
    ''' Public column fields bound by InitClass or InitVars; the row properties read them on every
    ''' access.
    ''' </summary>
    Public columnIDMJESTOTROSKA As DataColumn
    Public ReadOnly Property IDMJESTOTROSKAColumn() As DataColumn
      Get
        Return columnIDMJESTOTROSKA
      End Get
    End Property
    Public columnNAZIVMJESTOTROSKA As DataColumn
    Public ReadOnly Property NAZIVMJESTOTROSKAColumn() As DataColumn
      Get
        Return columnNAZIVMJESTOTROSKA
      End Get
    End Property

    ''' <summary>
    ''' Casts by position; an index outside 0 to Count-1 throws IndexOutOfRangeException.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal index As Integer) As MJESTOTROSKARow
      Get
        Return CType(Me.Rows(index), MJESTOTROSKARow)
      End Get
    End Property

    Public Event MJESTOTROSKARowChanged As MJESTOTROSKARowChangeEventHandler
    Public Event MJESTOTROSKARowChanging As MJESTOTROSKARowChangeEventHandler
    Public Event MJESTOTROSKARowDeleted As MJESTOTROSKARowChangeEventHandler
    Public Event MJESTOTROSKARowDeleting As MJESTOTROSKARowChangeEventHandler
    ''' <summary>
    ''' The row must come from this table's NewRow and must not already be added, or Rows.Add
    ''' throws.
    ''' </summary>
    Public Overloads Sub AddMJESTOTROSKARow(ByVal row As MJESTOTROSKARow)
      Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' NewRow returns a typed row through NewRowFromBuilder. Rows.Add enforces the key: adding ID 5
    ''' twice makes the second call throw ConstraintException, and the table keeps only the first
    ''' row.
    ''' </summary>
    Public Overloads Function AddMJESTOTROSKARow(ByVal iDMJESTOTROSKA As Integer, ByVal nAZIVMJESTOTROSKA As String) As MJESTOTROSKARow

      Dim rowMJESTOTROSKARow As MJESTOTROSKARow = CType(Me.NewRow, MJESTOTROSKARow)
      rowMJESTOTROSKARow("IDMJESTOTROSKA") = iDMJESTOTROSKA
      rowMJESTOTROSKARow("NAZIVMJESTOTROSKA") = nAZIVMJESTOTROSKA
      Me.Rows.Add(rowMJESTOTROSKARow)
      Return rowMJESTOTROSKARow
    End Function

    ''' <summary>
    ''' Uses the primary key set in InitClass and returns Nothing when no row has that ID.
    ''' </summary>
    Public Function FindByIDMJESTOTROSKA(ByVal iDMJESTOTROSKA As Integer) As MJESTOTROSKARow
      Return CType(Me.Rows.Find(New Object() {iDMJESTOTROSKA}), MJESTOTROSKARow)
    End Function
    ''' <summary>
    ''' Yields rows typed as Object, including rows in the Deleted state.
    ''' </summary>
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
      Return Me.Rows.GetEnumerator()
    End Function
    Public Overrides Function Clone() As DataTable
      Dim cln As MJESTOTROSKADataTable = CType(MyBase.Clone, MJESTOTROSKADataTable)
      cln.InitVars()
      Return cln
    End Function

    ''' <summary>
    ''' Columns absent from a loaded schema leave their field Nothing.
    ''' </summary>
    Friend Sub InitVars()
      Me.columnIDMJESTOTROSKA = Me.Columns("IDMJESTOTROSKA")
      Me.columnNAZIVMJESTOTROSKA = Me.Columns("NAZIVMJESTOTROSKA")
    End Sub

    ''' <summary>
    ''' Public and not idempotent: a second call fails on the duplicate column name and on the
    ''' extended-property keys. Both columns default to DBNull but disallow nulls, so a new row
    ''' needs both values set before Rows.Add succeeds.
    ''' </summary>
    Public Sub InitClass()
      Me.columnIDMJESTOTROSKA = New DataColumn("IDMJESTOTROSKA", GetType(System.Int32), "", System.Data.MappingType.Element)
      Me.columnIDMJESTOTROSKA.AllowDBNull = False
      Me.columnIDMJESTOTROSKA.Caption = "Šifra MT"
      Me.columnIDMJESTOTROSKA.Unique = True
      Me.columnIDMJESTOTROSKA.DefaultValue = System.Convert.DBNull
      Me.columnIDMJESTOTROSKA.ExtendedProperties.Add("IsKey", "true")
      Me.columnIDMJESTOTROSKA.ExtendedProperties.Add("ReadOnly", "false")
      Me.columnIDMJESTOTROSKA.ExtendedProperties.Add("VallevanType", "int")
      Me.columnIDMJESTOTROSKA.ExtendedProperties.Add("Description", "Šifra MT")
      Me.columnIDMJESTOTROSKA.ExtendedProperties.Add("Length", "6")
      Me.columnIDMJESTOTROSKA.ExtendedProperties.Add("Decimals", "0")
      Me.columnIDMJESTOTROSKA.ExtendedProperties.Add("AllowDBNulls", "false")
      Me.columnIDMJESTOTROSKA.ExtendedProperties.Add("IsInReader", "true")
      Me.columnIDMJESTOTROSKA.ExtendedProperties.Add("Vallevan.Casing", "default")
      Me.columnIDMJESTOTROSKA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
      Me.columnIDMJESTOTROSKA.ExtendedProperties.Add("Vallevan.InternalName", "IDMJESTOTROSKA")
      Me.Columns.Add(Me.columnIDMJESTOTROSKA)
      Me.columnNAZIVMJESTOTROSKA = New DataColumn("NAZIVMJESTOTROSKA", GetType(System.String), "", System.Data.MappingType.Element)
      Me.columnNAZIVMJESTOTROSKA.AllowDBNull = False
      Me.columnNAZIVMJESTOTROSKA.Caption = "Naziv MT"
      ' The length limit is enforced when the value is set: a 121-character name is rejected with
      ' an exception.
      Me.columnNAZIVMJESTOTROSKA.MaxLength = 120
      Me.columnNAZIVMJESTOTROSKA.DefaultValue = System.Convert.DBNull
      Me.columnNAZIVMJESTOTROSKA.ExtendedProperties.Add("IsKey", "false")
      Me.columnNAZIVMJESTOTROSKA.ExtendedProperties.Add("ReadOnly", "false")
      Me.columnNAZIVMJESTOTROSKA.ExtendedProperties.Add("VallevanType", "svchar")
      Me.columnNAZIVMJESTOTROSKA.ExtendedProperties.Add("Description", "Naziv MT")
      Me.columnNAZIVMJESTOTROSKA.ExtendedProperties.Add("Length", "120")
      Me.columnNAZIVMJESTOTROSKA.ExtendedProperties.Add("Decimals", "0")
      Me.columnNAZIVMJESTOTROSKA.ExtendedProperties.Add("AllowDBNulls", "false")
      Me.columnNAZIVMJESTOTROSKA.ExtendedProperties.Add("RightTrim", "true")
      Me.columnNAZIVMJESTOTROSKA.ExtendedProperties.Add("IsInReader", "true")
      Me.columnNAZIVMJESTOTROSKA.ExtendedProperties.Add("Vallevan.Casing", "default")
      Me.columnNAZIVMJESTOTROSKA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
      Me.columnNAZIVMJESTOTROSKA.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVMJESTOTROSKA")
      Me.Columns.Add(Me.columnNAZIVMJESTOTROSKA)
      ' Setting PrimaryKey is what lets Rows.Find in FindByIDMJESTOTROSKA work.
      Me.PrimaryKey = New DataColumn() {Me.columnIDMJESTOTROSKA}


      Me.ExtendedProperties.Add("ParentLvl", "")
      Me.ExtendedProperties.Add("LevelName", "MJESTOTROSKA")
      Me.ExtendedProperties.Add("Description", "Mjesta troška")
      Me.ExtendedProperties.Add("Vallevan.EditInDataGrid", "True")

    End Sub

    Public Function NewMJESTOTROSKARow() As MJESTOTROSKARow
      Return CType(Me.NewRow, MJESTOTROSKARow)
    End Function

    ''' <summary>
    ''' Every row this table creates is a MJESTOTROSKARow, which the casts in Item,
    ''' AddMJESTOTROSKARow, NewMJESTOTROSKARow and the event overrides rely on.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
      Return New MJESTOTROSKARow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
      Return GetType(MJESTOTROSKARow)
    End Function

    ''' <summary>
    ''' The base handler runs first so the untyped RowChanged event still fires. The typed args are
    ''' built only when the typed event has subscribers. The three overrides below follow the same
    ''' pattern.
    ''' </summary>
    Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
      MyBase.OnRowChanged(e)
      If Not (Me.MJESTOTROSKARowChangedEvent Is Nothing) Then
        RaiseEvent MJESTOTROSKARowChanged(Me, New MJESTOTROSKARowChangeEvent(CType(e.Row, MJESTOTROSKARow), e.Action))
      End If
    End Sub
    Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
      MyBase.OnRowChanging(e)
      If Not (Me.MJESTOTROSKARowChangingEvent Is Nothing) Then
        RaiseEvent MJESTOTROSKARowChanging(Me, New MJESTOTROSKARowChangeEvent(CType(e.Row, MJESTOTROSKARow), e.Action))
      End If
    End Sub
    Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
      MyBase.OnRowDeleted(e)
      If Not (Me.MJESTOTROSKARowDeletedEvent Is Nothing) Then
        RaiseEvent MJESTOTROSKARowDeleted(Me, New MJESTOTROSKARowChangeEvent(CType(e.Row, MJESTOTROSKARow), e.Action))
      End If
    End Sub
    Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
      MyBase.OnRowDeleting(e)
      If Not (Me.MJESTOTROSKARowDeletingEvent Is Nothing) Then
        RaiseEvent MJESTOTROSKARowDeleting(Me, New MJESTOTROSKARowChangeEvent(CType(e.Row, MJESTOTROSKARow), e.Action))
      End If
    End Sub

    ''' <summary>
    ''' Rows.Remove deletes and accepts the row at once, so the removal is not kept as a pending
    ''' change for a later update.
    ''' </summary>
    Public Sub RemoveMJESTOTROSKARow(ByVal row As MJESTOTROSKARow)
      Me.Rows.Remove(row)
    End Sub

  End Class
  Public Class MJESTOTROSKARow
    Inherits DataRow

    ''' <summary>
    ''' Cached at construction so the property accessors reach the column objects without a cast on
    ''' each call.
    ''' </summary>
    Public tableMJESTOTROSKA As MJESTOTROSKADataTable
    Friend Sub New(ByVal rb As DataRowBuilder)
      MyBase.New(rb)
      Me.tableMJESTOTROSKA = CType(Me.Table, MJESTOTROSKADataTable)
    End Sub

    Public Property IDMJESTOTROSKA() As Integer
      Get
        ' A DBNull value, as on a new row before the ID is assigned, makes this CType throw
        ' InvalidCastException unwrapped, unlike the name getter.
        Return CType(Me(Me.tableMJESTOTROSKA.IDMJESTOTROSKAColumn), Integer)
      End Get
      Set(ByVal Value As Integer)
        Me(Me.tableMJESTOTROSKA.IDMJESTOTROSKAColumn) = Value
      End Set
    End Property
    Public Function IsIDMJESTOTROSKANull() As Boolean
      Return Me.IsNull(Me.tableMJESTOTROSKA.IDMJESTOTROSKAColumn)
    End Function
    Public Property NAZIVMJESTOTROSKA() As String
      Get
        ' A DBNull name surfaces as StrongTypingException; call IsNAZIVMJESTOTROSKANull first to
        ' avoid it.
        Try
          Return CType(Me(Me.tableMJESTOTROSKA.NAZIVMJESTOTROSKAColumn), String)
        Catch e As InvalidCastException
          Throw New StrongTypingException("Cannot get value NAZIVMJESTOTROSKA because it is DBNull.", e)
        End Try
      End Get
      Set(ByVal Value As String)
        Me(Me.tableMJESTOTROSKA.NAZIVMJESTOTROSKAColumn) = Value
      End Set
    End Property
    Public Function IsNAZIVMJESTOTROSKANull() As Boolean
      Return Me.IsNull(Me.tableMJESTOTROSKA.NAZIVMJESTOTROSKAColumn)
    End Function
    ''' <summary>
    ''' The column's AllowDBNull is False, so a row left null here fails the table's constraint
    ''' check.
    ''' </summary>
    Public Sub SetNAZIVMJESTOTROSKANull()
      Me(Me.tableMJESTOTROSKA.NAZIVMJESTOTROSKAColumn) = System.Convert.DBNull
    End Sub
  End Class
  ''' <summary>
  ''' Carries the typed row and the DataRowAction taken from the untyped event for the typed table
  ''' events.
  ''' </summary>
  Public Class MJESTOTROSKARowChangeEvent
    Inherits EventArgs

    Public eventRow As MJESTOTROSKARow
    Public eventAction As DataRowAction
    Public Sub New(ByVal row As MJESTOTROSKARow, ByVal action As DataRowAction)
      MyBase.New()
      Me.eventRow = row
      Me.eventAction = action
    End Sub

    Public ReadOnly Property Row() As MJESTOTROSKARow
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
  ''' <summary>
  ''' Signature shared by the four typed row events of the table.
  ''' </summary>
  Public Delegate Sub MJESTOTROSKARowChangeEventHandler(ByVal sender As Object, ByVal e As MJESTOTROSKARowChangeEvent)
End Class
