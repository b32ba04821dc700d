' Defines a typed DataSet holding one table of element kinds, where each row is an integer key
' plus a name of at most 50 characters. The outer set builds its table in InitClass. The XML and
' deserialization paths instead rebuild the table from incoming data or a stored schema, then call
' InitVars to rebind the typed field and the table's column fields by name. The nested table makes
' NewRow produce typed rows and re-raises the base row events as typed events that carry a
' VRSTAELEMENTRowChangeEvent. Both Clone overrides call InitVars so the typed fields point at the
' clone's own table and columns.
Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Xml
Imports System.Xml.Schema



''' <summary>
''' Marked serializable so binary serialization can carry the set; the protected constructor below
''' restores it.
''' </summary>
<Serializable(),  _
 System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner") > _
Public Class VRSTAELEMENTDataSet
  Inherits DataSet

  ''' <summary>
  ''' Bound by InitClass on construction and rebound by InitVars after XML reading, deserialization
  ''' or cloning; it is Nothing when the set holds no table named VRSTAELEMENT.
  ''' </summary>
  Public tableVRSTAELEMENT As VRSTAELEMENTDataTable

  <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
  Public ReadOnly Property VRSTAELEMENT() As VRSTAELEMENTDataTable
    Get
      Return Me.tableVRSTAELEMENT
    End Get
  End Property

  ''' <summary>
  ''' Builds the table and its metadata directly from code; the deserialization constructor takes
  ''' this same path only when no schema was stored.
  ''' </summary>
  Public Sub New()
    MyBase.New()
    InitClass()
  End Sub

  ''' <summary>
  ''' Produces the set's schema by writing it to a memory stream and parsing it back as an
  ''' XmlSchema.
  ''' </summary>
  Protected Overrides Function GetSchemaSerializable() As XmlSchema

    Dim stream As System.IO.MemoryStream = New System.IO.MemoryStream()
    Me.WriteXmlSchema(New XmlTextWriter(stream, Nothing))
    ' Rewinds after writing; without this the reader would start at the end of the stream and find
    ' no schema.
    stream.Position = 0
    Return XmlSchema.Read(New XmlTextReader(stream), Nothing)

  End Function

  ''' <summary>
  ''' Rebuilds the set from XML: the data is first read into a plain DataSet, then copied into this
  ''' one step by step.
  ''' </summary>
  Protected Overrides Sub ReadXmlSerializable(ByVal reader As XmlReader)

    ' Reset clears the existing tables and relations, so the table name is free for the incoming
    ' table.
    Me.Reset()
    Dim ds As DataSet = New DataSet()
    ds.ReadXml(reader)
    ' Only an empty table shell with the source's name and settings is added here; its columns and
    ' rows arrive through the Merge below. If the XML has no such table, nothing is added and
    ' InitVars leaves the field Nothing.
    If Not (ds.Tables("VRSTAELEMENT") Is Nothing) Then Me.Tables.Add(New VRSTAELEMENTDataTable(ds.Tables("VRSTAELEMENT")))

    Me.DataSetName = ds.DataSetName
    Me.Prefix = ds.Prefix
    Me.Namespace = ds.Namespace
    Me.Locale = ds.Locale
    Me.CaseSensitive = ds.CaseSensitive
    Me.EnforceConstraints = ds.EnforceConstraints
    ' MissingSchemaAction.Add creates the columns the shell lacks, and False lets incoming values
    ' overwrite current ones instead of preserving changes.
    Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
    ' Rebinds tableVRSTAELEMENT and the column fields, which the steps above left unset.
    Me.InitVars()

  End Sub

  ''' <summary>
  ''' Restores the set from a serialization payload: a stored schema, when present, shapes the
  ''' tables, and GetSerializationData then reads the data into them.
  ''' </summary>
  Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
    Dim schema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
    If (Not (schema) Is Nothing) Then

      Dim ds As DataSet = New DataSet
      Dim schemaReader As XmlTextReader = New XmlTextReader(New System.IO.StringReader(schema))
      ' Clearing the resolver keeps the schema parse from fetching any external resources the
      ' schema references.
      schemaReader.XmlResolver = Nothing
      ds.ReadXmlSchema(schemaReader)
      If (Not (ds.Tables("VRSTAELEMENT")) Is Nothing) Then Me.Tables.Add(New VRSTAELEMENTDataTable(ds.Tables("VRSTAELEMENT")))

      Me.DataSetName = ds.DataSetName
      Me.Prefix = ds.Prefix
      Me.Namespace = ds.Namespace
      Me.Locale = ds.Locale
      Me.CaseSensitive = ds.CaseSensitive
      Me.EnforceConstraints = ds.EnforceConstraints
      Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
      Me.InitVars()
    Else
      ' No schema was stored, so the default table is built from code instead.
      InitClass()
    End If
    Me.GetSerializationData(info, context)

  End Sub

  ''' <summary>
  ''' Builds the single table and attaches extended properties; these are plain string pairs for
  ''' outside code and do not change how the DataSet itself behaves.
  ''' </summary>
  Private Sub InitClass()

    DataSetName = "VRSTAELEMENTDataSet"
    Me.Namespace = "http://www.tempuri.org/VRSTAELEMENT"

    ' The field and the Tables entry are the same instance, so typed access and lookup by name see
    ' one table.
    tableVRSTAELEMENT = New VRSTAELEMENTDataTable()
    Tables.Add(tableVRSTAELEMENT)
    ExtendedProperties.Add("DataAdapterName", "VRSTAELEMENTDataAdapter")
    ExtendedProperties.Add("Vallevan.PermissionBaseId", "1030")

    ExtendedProperties.Add("DataSetName", "VRSTAELEMENTDataSet")
    ExtendedProperties.Add("DataAdapterInterfaceName", "IVRSTAELEMENTDataAdapter")
    ExtendedProperties.Add("ObjectName", "VRSTAELEMENT")
    ExtendedProperties.Add("ObjectDescription", "Vrste elemenata")
    ExtendedProperties.Add("ObjectType", "BusinessComponent")
    ExtendedProperties.Add("ObjectPath", "\BusinessComponents")
    ExtendedProperties.Add("NameSpace", "ZalbeNex")
    ExtendedProperties.Add("DataChangeFrequency", "PrettyOften")
    ExtendedProperties.Add("CachePriority", "Medium")

  End Sub

  ''' <summary>
  ''' The base Clone copies the schema without rows; InitVars then binds this clone's fields to its
  ''' own copied table.
  ''' </summary>
  Public Overrides Function Clone() As DataSet
    Dim cln As VRSTAELEMENTDataSet = CType(MyBase.Clone, VRSTAELEMENTDataSet)
    cln.InitVars()
    Return cln
  End Function

  ''' <summary>
  ''' Looks the table up by name. A missing table casts to Nothing, while a table of another type
  ''' throws InvalidCastException. Column fields are rebound only when the table exists.
  ''' </summary>
  Friend Sub InitVars()
    Me.tableVRSTAELEMENT = CType(Me.Tables("VRSTAELEMENT"), VRSTAELEMENTDataTable)
    If Not (Me.tableVRSTAELEMENT Is Nothing) Then
      Me.tableVRSTAELEMENT.InitVars()
    End If
  End Sub

  ''' <summary>
  ''' Returning False here and in the two functions below keeps the designer from serializing tables
  ''' and relations as separate properties.
  ''' </summary>
  Protected Overrides Function ShouldSerializeTables() As Boolean
    Return False
  End Function

  Protected Overrides Function ShouldSerializeRelations() As Boolean
    Return False
  End Function

  Private Function ShouldSerializeVRSTAELEMENT() As Boolean
    Return False
  End Function

  Public Delegate Sub VRSTAELEMENTRowChangeEventHandler(ByVal sender As Object, ByVal e As VRSTAELEMENTRowChangeEvent)

  ''' <summary>
  ''' Table of element kinds keyed by IDVRSTAELEMENTA. Its column fields are filled by InitClass for
  ''' a new table, or by InitVars for one rebuilt from a schema, deserialization or cloning.
  ''' </summary>
  <Serializable()>  _
  Public Class VRSTAELEMENTDataTable
      Inherits DataTable
      Implements IEnumerable

    Public columnIDVRSTAELEMENTA As DataColumn
    Public columnNAZIVVRSTAELEMENT As DataColumn

    Friend Sub New()
      MyBase.new("VRSTAELEMENT")
      InitClass()
    End Sub

    ''' <summary>
    ''' Base deserialization restores the columns, so only the fields need rebinding.
    ''' </summary>
    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
      InitVars()
    End Sub

    ''' <summary>
    ''' Creates an empty shell that copies another table's settings but none of its columns. The
    ''' source must belong to a DataSet, since its settings are compared with that set's.
    ''' CaseSensitive, Locale and Namespace are copied only where the source differs from its set,
    ''' so otherwise they follow whichever set this table joins.
    ''' </summary>
    Friend Sub New(ByVal table As DataTable)
      MyBase.New(table.TableName)
      If table.CaseSensitive <> table.DataSet.CaseSensitive Then
        CaseSensitive = table.CaseSensitive
      End If
      If table.Locale.ToString <> table.DataSet.Locale.ToString Then
        Locale = table.Locale
      End If
      If table.Namespace <> table.DataSet.Namespace Then
        Me.Namespace = table.Namespace
      End If
      Prefix = table.Prefix
      MinimumCapacity = table.MinimumCapacity
      DisplayExpression = table.DisplayExpression
    End Sub

    Public ReadOnly Property Count() As Integer
      Get
        Return Me.Rows.Count
      End Get
    End Property

    Public ReadOnly Property IDVRSTAELEMENTAColumn() As DataColumn
      Get
        Return Me.columnIDVRSTAELEMENTA
      End Get
    End Property

    Public ReadOnly Property NAZIVVRSTAELEMENTColumn() As DataColumn
      Get
        Return Me.columnNAZIVVRSTAELEMENT
      End Get
    End Property

    ''' <summary>
    ''' Casts the row at that position; an index outside 0 to Count - 1 throws from the row
    ''' collection.
    ''' </summary>
    Public Default ReadOnly Property Item(ByVal index As Integer) As VRSTAELEMENTRow
      Get
        Return CType(Me.Rows(index), VRSTAELEMENTRow)
      End Get
    End Property

    Public Event VRSTAELEMENTRowChanged As VRSTAELEMENTRowChangeEventHandler
    Public Event VRSTAELEMENTRowChanging As VRSTAELEMENTRowChangeEventHandler
    Public Event VRSTAELEMENTRowDeleted As VRSTAELEMENTRowChangeEventHandler
    Public Event VRSTAELEMENTRowDeleting As VRSTAELEMENTRowChangeEventHandler

    Public Overloads Sub AddVRSTAELEMENTRow(ByVal row As VRSTAELEMENTRow)
      Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Creates a typed row, sets both columns and adds it. A duplicate key violates the primary key
    ''' and fails on Rows.Add, and a name longer than 50 characters is rejected by MaxLength.
    ''' </summary>
    Public Overloads Function AddVRSTAELEMENTRow(ByVal iDVRSTAELEMENTA As Integer, ByVal nAZIVVRSTAELEMENT As String) As VRSTAELEMENTRow
      Dim rowVRSTAELEMENTRow As VRSTAELEMENTRow = CType(Me.NewRow, VRSTAELEMENTRow)
      rowVRSTAELEMENTRow("IDVRSTAELEMENTA") = iDVRSTAELEMENTA
      rowVRSTAELEMENTRow("NAZIVVRSTAELEMENT") = nAZIVVRSTAELEMENT
      Me.Rows.Add(rowVRSTAELEMENTRow)
      Return rowVRSTAELEMENTRow
    End Function

    ''' <summary>
    ''' Searches through the primary key set in InitClass and returns Nothing when no row matches,
    ''' for example FindByIDVRSTAELEMENTA(7) on a table without key 7.
    ''' </summary>
    Public Function FindByIDVRSTAELEMENTA(ByVal iDVRSTAELEMENTA As Integer) As VRSTAELEMENTRow
      Return CType(Me.Rows.Find(New Object() {iDVRSTAELEMENTA}), VRSTAELEMENTRow)
    End Function

    ''' <summary>
    ''' Enumerates Rows, so For Each yields items typed as DataRow that callers cast to
    ''' VRSTAELEMENTRow.
    ''' </summary>
    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator()
    End Function

    Public Overrides Function Clone() As DataTable
      Dim cln As VRSTAELEMENTDataTable = CType(MyBase.Clone, VRSTAELEMENTDataTable)
      cln.InitVars()
      Return cln
    End Function

    ''' <summary>
    ''' Binds by column name; a missing column leaves its field Nothing.
    ''' </summary>
    Friend Sub InitVars()
        columnIDVRSTAELEMENTA = Columns("IDVRSTAELEMENTA")
        columnNAZIVVRSTAELEMENT = Columns("NAZIVVRSTAELEMENT")
    End Sub

    ''' <summary>
    ''' Builds both columns. Because DefaultValue is DBNull and AllowDBNull is False, a new row must
    ''' have both values set before Rows.Add accepts it.
    ''' </summary>
    Public Sub InitClass()
        columnIDVRSTAELEMENTA = New DataColumn("IDVRSTAELEMENTA", GetType(System.Int32), "", System.Data.MappingType.Element)
        columnIDVRSTAELEMENTA.AllowDBNull = False
        columnIDVRSTAELEMENTA.Caption = "Šifra vrste elementa"
        columnIDVRSTAELEMENTA.Unique = True
        columnIDVRSTAELEMENTA.DefaultValue = System.Convert.DBNull
        columnIDVRSTAELEMENTA.ExtendedProperties.Add("IsKey", "true")
        columnIDVRSTAELEMENTA.ExtendedProperties.Add("ReadOnly", "false")
        columnIDVRSTAELEMENTA.ExtendedProperties.Add("VallevanType", "int")
        columnIDVRSTAELEMENTA.ExtendedProperties.Add("Description", "Šifra vrste elementa")
        columnIDVRSTAELEMENTA.ExtendedProperties.Add("Length", "5")
        columnIDVRSTAELEMENTA.ExtendedProperties.Add("Decimals", "0")
        columnIDVRSTAELEMENTA.ExtendedProperties.Add("AllowDBNulls", "false")
        columnIDVRSTAELEMENTA.ExtendedProperties.Add("IsInReader", "true")
        columnIDVRSTAELEMENTA.ExtendedProperties.Add("Vallevan.Casing", "default")
        columnIDVRSTAELEMENTA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
        columnIDVRSTAELEMENTA.ExtendedProperties.Add("Vallevan.InternalName", "IDVRSTAELEMENTA")
        Columns.Add(columnIDVRSTAELEMENTA)

        columnNAZIVVRSTAELEMENT = New DataColumn("NAZIVVRSTAELEMENT", GetType(System.String), "", System.Data.MappingType.Element)
        columnNAZIVVRSTAELEMENT.AllowDBNull = False
        columnNAZIVVRSTAELEMENT.Caption = "Naziv vrste elementa"
        columnNAZIVVRSTAELEMENT.MaxLength = 50
        columnNAZIVVRSTAELEMENT.DefaultValue = System.Convert.DBNull
        columnNAZIVVRSTAELEMENT.ExtendedProperties.Add("IsKey", "false")
        columnNAZIVVRSTAELEMENT.ExtendedProperties.Add("ReadOnly", "false")
        columnNAZIVVRSTAELEMENT.ExtendedProperties.Add("VallevanType", "svchar")
        columnNAZIVVRSTAELEMENT.ExtendedProperties.Add("Description", "Naziv vrste elementa")
        columnNAZIVVRSTAELEMENT.ExtendedProperties.Add("Length", "50")
        columnNAZIVVRSTAELEMENT.ExtendedProperties.Add("Decimals", "0")
        columnNAZIVVRSTAELEMENT.ExtendedProperties.Add("AllowDBNulls", "false")
        columnNAZIVVRSTAELEMENT.ExtendedProperties.Add("IsInReader", "true")
        columnNAZIVVRSTAELEMENT.ExtendedProperties.Add("Vallevan.Casing", "default")
        columnNAZIVVRSTAELEMENT.ExtendedProperties.Add("Vallevan.IsPassword", "false")
        columnNAZIVVRSTAELEMENT.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVVRSTAELEMENT")
        Columns.Add(columnNAZIVVRSTAELEMENT)


        ' The key lets FindByIDVRSTAELEMENTA work through Rows.Find and enforces unique IDs.
        Me.PrimaryKey = New DataColumn() {columnIDVRSTAELEMENTA}


        ExtendedProperties.Add("ParentLvl", "")
        ExtendedProperties.Add("LevelName", "VRSTAELEMENT")
        ExtendedProperties.Add("Description", "Vrste elemenata")
        ExtendedProperties.Add("Vallevan.EditInDataGrid", "True")
    End Sub

    ''' <summary>
    ''' Returns a detached row; it joins the table only through AddVRSTAELEMENTRow or Rows.Add.
    ''' </summary>
    Public Function NewVRSTAELEMENTRow() As VRSTAELEMENTRow
      Dim rowVRSTAELEMENTRow As VRSTAELEMENTRow = CType(Me.NewRow, VRSTAELEMENTRow)
      Return rowVRSTAELEMENTRow
    End Function

    ''' <summary>
    ''' Makes NewRow, and rows loaded by Merge or ReadXml, come out as VRSTAELEMENTRow, which the
    ''' casts throughout this class rely on.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
      Return New VRSTAELEMENTRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
      Return GetType(VRSTAELEMENTRow)
    End Function

    ''' <summary>
    ''' Base handling runs first, and the typed event args are built only when a handler is
    ''' attached; the three overrides below follow the same pattern.
    ''' </summary>
    Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
      MyBase.OnRowChanged(e)
      If (Not (Me.VRSTAELEMENTRowChangedEvent) Is Nothing) Then
        RaiseEvent VRSTAELEMENTRowChanged(Me, New VRSTAELEMENTRowChangeEvent(CType(e.Row, VRSTAELEMENTRow), e.Action))
      End If
    End Sub

    Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
      MyBase.OnRowChanging(e)
      If (Not (Me.VRSTAELEMENTRowChangingEvent) Is Nothing) Then
        RaiseEvent VRSTAELEMENTRowChanging(Me, New VRSTAELEMENTRowChangeEvent(CType(e.Row, VRSTAELEMENTRow), e.Action))
      End If
    End Sub

    Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
      MyBase.OnRowDeleted(e)
      If (Not (Me.VRSTAELEMENTRowDeletedEvent) Is Nothing) Then
        RaiseEvent VRSTAELEMENTRowDeleted(Me, New VRSTAELEMENTRowChangeEvent(CType(e.Row, VRSTAELEMENTRow), e.Action))
      End If
    End Sub

    Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
      MyBase.OnRowDeleting(e)
      If (Not (Me.VRSTAELEMENTRowDeletingEvent) Is Nothing) Then
        RaiseEvent VRSTAELEMENTRowDeleting(Me, New VRSTAELEMENTRowChangeEvent(CType(e.Row, VRSTAELEMENTRow), e.Action))
      End If
    End Sub

    Public Sub RemoveVRSTAELEMENTRow(ByVal row As VRSTAELEMENTRow)
      Me.Rows.Remove(row)
    End Sub

  End Class

  ''' <summary>
  ''' Typed row whose properties read and write through the column fields of the owning table,
  ''' cached when the row is built.
  ''' </summary>
  Public Class VRSTAELEMENTRow
      Inherits DataRow

    Public tableVRSTAELEMENT As VRSTAELEMENTDataTable

    Friend Sub New(ByVal rb As DataRowBuilder)
      MyBase.New(rb)
      tableVRSTAELEMENT = CType(Me.Table, VRSTAELEMENTDataTable)
    End Sub

    Public Property IDVRSTAELEMENTA() As Integer
      Get
        ' A DBNull value here makes CType throw InvalidCastException directly, unlike the name
        ' getter, which wraps that error.
        Return CType(Me(Me.tableVRSTAELEMENT.IDVRSTAELEMENTAColumn), Integer)
      End Get
      Set(ByVal Value As Integer)
        Me(Me.tableVRSTAELEMENT.IDVRSTAELEMENTAColumn) = Value
      End Set
    End Property

    Public Function IsIDVRSTAELEMENTANull() As Boolean
      Return Me.IsNull(Me.tableVRSTAELEMENT.IDVRSTAELEMENTAColumn)
    End Function

    Public Property NAZIVVRSTAELEMENT() As String
      Get
        Try
          Return CType(Me(Me.tableVRSTAELEMENT.NAZIVVRSTAELEMENTColumn), String)
        Catch e As InvalidCastException
          ' Rethrows as StrongTypingException with the cast error inside; callers can check
          ' IsNAZIVVRSTAELEMENTNull first to avoid it.
          Throw New StrongTypingException("Cannot get value NAZIVVRSTAELEMENT because it is DBNull.", e)
        End Try
      End Get
      Set(ByVal Value As String)
        Me(Me.tableVRSTAELEMENT.NAZIVVRSTAELEMENTColumn) = Value
      End Set
    End Property

    Public Function IsNAZIVVRSTAELEMENTNull() As Boolean
      Return Me.IsNull(Me.tableVRSTAELEMENT.NAZIVVRSTAELEMENTColumn)
    End Function

    Public Sub SetNAZIVVRSTAELEMENTNull()
      Me(Me.tableVRSTAELEMENT.NAZIVVRSTAELEMENTColumn) = System.Convert.DBNull
    End Sub

  End Class

  ''' <summary>
  ''' Event data passed to the four typed row events: the affected row and the DataRowAction
  ''' reported by the base event.
  ''' </summary>
  Public Class VRSTAELEMENTRowChangeEvent
      Inherits EventArgs

    Public eventRow As VRSTAELEMENTRow
    Public eventAction As DataRowAction

    Public Sub New(ByVal row As VRSTAELEMENTRow, ByVal action As DataRowAction)
      MyBase.New()
      Me.eventRow = row
      Me.eventAction = action
    End Sub

    Public ReadOnly Property Row() As VRSTAELEMENTRow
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
