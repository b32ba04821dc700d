' Defines a typed DataSet for the POREZ table, whose three columns are IDPOREZ (integer, the
' primary key), STOPA (decimal) and NAZIVPOREZ (string of up to 100 characters). A new instance
' builds its schema in InitClass. Both deserialization paths instead load a plain DataSet, add an
' empty POREZDataTable, and merge the loaded table into it. The typed fields tablePOREZ and the
' column fields are plain references, so InitVars must re-point them by name after every clone,
' merge or deserialization. POREZDataTable makes every row a POREZRow and re-raises the base row
' events as typed POREZRowChangeEvent events.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Xml
Imports System.Xml.Schema
Imports System.ComponentModel

<Serializable(), DesignerAttribute("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class POREZDataSet
   Inherits DataSet

    ''' <summary>
    ''' Set by InitClass or InitVars, and Nothing when deserialized data held no table named POREZ;
    ''' the POREZ property returns it as it stands.
    ''' </summary>
    Public tablePOREZ As POREZDataTable

   <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> _
   Public ReadOnly Property POREZ() As POREZDataTable
       Get
           Return tablePOREZ
       End Get
   End Property

#Region "Constructors"

   Public Sub New()

       MyBase.New()
       Me.InitClass()
     End Sub

   ''' <summary>
   ''' The schema is written into a memory stream, and the position is reset to 0 so that
   ''' XmlSchema.Read starts at the beginning rather than at the end of what was just written.
   ''' </summary>
   Protected Overrides Function GetSchemaSerializable() As XmlSchema
       Dim stream As New IO.MemoryStream
       Me.WriteXmlSchema(New XmlTextWriter(stream, Nothing))
       stream.Position = 0
       Return XmlSchema.Read(New XmlTextReader(stream), Nothing)

   End Function

   ''' <summary>
   ''' Reset drops the current tables, so the typed table is rebuilt from the XML alone. The
   ''' POREZDataTable added here has no columns yet. Merge with MissingSchemaAction.Add then brings
   ''' in the columns and rows, and InitVars binds the typed fields to them.
   ''' </summary>
   Protected Overrides Sub ReadXmlSerializable(ByVal reader As XmlReader)
       Me.Reset

       Dim ds As New DataSet()
       ds.ReadXml(reader)
       If (Not (ds.Tables("POREZ")) Is Nothing) Then
           Me.Tables.Add(New POREZDataTable(ds.Tables("POREZ")))
       End If
       Me.DataSetName = ds.DataSetName
       Me.Prefix = ds.Prefix
       Me.Namespace = ds.Namespace
       Me.Locale = ds.Locale
       Me.CaseSensitive = ds.CaseSensitive
       Me.EnforceConstraints = ds.EnforceConstraints
       Me.Merge(ds, False, Data.MissingSchemaAction.Add)
       Me.InitVars()
   End Sub

   ''' <summary>
   ''' When the serialized info carries an XmlSchema string, the tables come from that schema, as in
   ''' ReadXmlSerializable. Otherwise InitClass builds the default schema. In both cases
   ''' GetSerializationData then restores the remaining serialized state.
   ''' </summary>
   Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)

       Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(System.String)), String)
       If (Not (strSchema) Is Nothing) Then
           Dim ds As New DataSet
           ds.ReadXmlSchema(New XmlTextReader(New IO.StringReader(strSchema)))
           If (Not (ds.Tables("POREZ")) Is Nothing) Then
               Me.Tables.Add(New POREZDataTable(ds.Tables("POREZ")))
           End If
           Me.DataSetName = ds.DataSetName
           Me.Prefix = ds.Prefix
           Me.Namespace = ds.Namespace
           Me.Locale = ds.Locale
           Me.CaseSensitive = ds.CaseSensitive
           Me.EnforceConstraints = ds.EnforceConstraints
           Me.Merge(ds, False, Data.MissingSchemaAction.Add)
           Me.InitVars()
       Else
           Me.InitClass()
       End If
       Me.GetSerializationData(info, context)

       End Sub
#End Region
   
   ''' <summary>
   ''' Runs once per fresh instance. A second call would fail, because ExtendedProperties.Add throws
   ''' when a key already exists. The extended properties are string name-value pairs stored on the
   ''' DataSet, and nothing in this class reads them.
   ''' </summary>
   Private Sub InitClass()
       Me.DataSetName = "POREZDataSet"
       Me.Namespace = "http://www.tempuri.org/POREZ"
       tablePOREZ = New POREZDataTable()
       Me.Tables.Add(tablePOREZ)
   
   
       Me.ExtendedProperties.Add("DataAdapterName", "POREZDataAdapter")
       Me.ExtendedProperties.Add("Vallevan.PermissionBaseId", "1015")
       Me.ExtendedProperties.Add("DataSetName", "POREZDataSet")
       Me.ExtendedProperties.Add("DataAdapterInterfaceName", "IPOREZDataAdapter")
       Me.ExtendedProperties.Add("ObjectName", "POREZ")
       Me.ExtendedProperties.Add("ObjectDescription", "Porezi")
       Me.ExtendedProperties.Add("ObjectType", "BusinessComponent")
       Me.ExtendedProperties.Add("ObjectPath", "\BusinessComponents")
       Me.ExtendedProperties.Add("NameSpace", "NorveLio")
       Me.ExtendedProperties.Add("DataChangeFrequency", "PrettyOften")
       Me.ExtendedProperties.Add("CachePriority", "Medium")
   End Sub


   ''' <summary>
   ''' The base clone copies the schema into a new POREZDataSet. InitVars is then needed so that
   ''' tablePOREZ refers to the clone's own table and not the source's.
   ''' </summary>
   Public Overrides Function Clone() As DataSet
       Dim ds As POREZDataSet = CType(MyBase.Clone, POREZDataSet)
       ds.InitVars()
       Return ds
   End Function

   ''' <summary>
   ''' The table is found by its name "POREZ". If no such table exists, tablePOREZ becomes Nothing
   ''' and the column lookup is skipped.
   ''' </summary>
   Friend Sub InitVars()
       tablePOREZ = CType(Me.Tables("POREZ"), POREZDataTable)
       If (Not (tablePOREZ) Is Nothing) Then tablePOREZ.InitVars()
   End Sub

   ''' <summary>
   ''' Returning False here and in the two functions below keeps the designer from serializing
   ''' tables and relations, since InitClass builds them.
   ''' </summary>
   Protected Overrides Function ShouldSerializeTables() As Boolean
       Return False
   End Function

   Protected Overrides Function ShouldSerializeRelations() As Boolean
       Return False
   End Function


   Private Function ShouldSerializePOREZ() As Boolean
       Return False
   End Function

   ''' <summary>
   ''' A DataTable whose columns are held in typed fields and whose rows are POREZRow objects. It
   ''' can be enumerated directly over its rows.
   ''' </summary>
   <Serializable()> Public Class POREZDataTable
       Inherits DataTable
       Implements System.Collections.IEnumerable


       Public columnIDPOREZ As DataColumn
       Public columnSTOPA As DataColumn
       Public columnNAZIVPOREZ As DataColumn

       ''' <summary>
       ''' The name "POREZ" given here is the one that InitVars and ReadXmlSerializable look up, so
       ''' the two must stay the same.
       ''' </summary>
       Friend Sub New()

           MyBase.New("POREZ")
           Me.InitClass()

       End Sub

#Region "Constructors"
       ''' <summary>
       ''' The base constructor restores the columns, and InitVars then binds the column fields to
       ''' them by name.
       ''' </summary>
       Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
           MyBase.New(info, context)
           Me.InitVars()
       End Sub

       ''' <summary>
       ''' Copies only table-level settings, not columns or rows, which Merge supplies later.
       ''' CaseSensitive, Locale and Namespace are copied only when they differ from the source
       ''' DataSet's, so otherwise the table follows its own DataSet's settings. The source table
       ''' must belong to a DataSet, because table.DataSet is read.
       ''' </summary>
       Friend Sub New(ByVal table As DataTable)
           MyBase.New(table.TableName)
           If table.CaseSensitive <> table.DataSet.CaseSensitive Then
               Me.CaseSensitive = table.CaseSensitive
           End If
           If table.Locale.ToString() <> table.DataSet.Locale.ToString() Then
               Me.Locale = table.Locale
           End If
           If table.Namespace <> table.DataSet.Namespace Then
               Me.Namespace = table.Namespace
           End If
           Me.Prefix = table.Prefix
           Me.MinimumCapacity = table.MinimumCapacity
           Me.DisplayExpression = table.DisplayExpression
       End Sub
#End Region

       ''' <summary>
       ''' Counts every entry in Rows, including rows marked Deleted whose changes have not yet been
       ''' accepted.
       ''' </summary>
       Public Overloads ReadOnly Property Count() As Integer
           Get
               Return Me.Rows.Count
           End Get
       End Property


       Public ReadOnly Property IDPOREZColumn() As DataColumn
           Get
               Return columnIDPOREZ
           End Get
       End Property

       Public ReadOnly Property STOPAColumn() As DataColumn
           Get
               Return columnSTOPA
           End Get
       End Property

       Public ReadOnly Property NAZIVPOREZColumn() As DataColumn
           Get
               Return columnNAZIVPOREZ
           End Get
       End Property

       ''' <summary>
       ''' An index outside 0 to Count - 1 raises the Rows collection's exception. The cast succeeds
       ''' because NewRowFromBuilder creates only POREZRow objects.
       ''' </summary>
       Public Default ReadOnly Property Item(ByVal index As Integer) As POREZRow
           Get
               Return CType(Me.Rows(index), POREZRow)
           End Get
       End Property

       	
       ''' <summary>
       ''' Raised from the OnRow* overrides below, after the base handling has run.
       ''' </summary>
       Public Event POREZRowChanged As POREZRowChangeEventHandler
	Public Event POREZRowChanging As POREZRowChangeEventHandler
	Public Event POREZRowDeleted As POREZRowChangeEventHandler
	Public Event POREZRowDeleting As POREZRowChangeEventHandler
	
       ''' <summary>
       ''' Adding a row that belongs to another table, or one already added, is rejected by the Rows
       ''' collection.
       ''' </summary>
       Public Overloads Sub AddPOREZRow(ByVal row As POREZRow)
           Me.Rows.Add(row)
       End Sub


       ''' <summary>
       ''' The row is filled by column name before Rows.Add, so that the key and non-null checks see
       ''' complete values. For example, if a row with IDPOREZ 5 already exists, AddPOREZRow(5, 10D,
       ''' "x") throws ConstraintException because of the primary key.
       ''' </summary>
       Public Overloads Function AddPOREZRow(ByVal iDPOREZ As Integer, ByVal sTOPA As Decimal, ByVal nAZIVPOREZ As String) As POREZRow
           Dim rowPOREZRow As POREZRow = CType(Me.NewRow, POREZRow)
           rowPOREZRow("IDPOREZ") = iDPOREZ
           rowPOREZRow("STOPA") = sTOPA
           rowPOREZRow("NAZIVPOREZ") = nAZIVPOREZ
           Me.Rows.Add(rowPOREZRow)
           Return rowPOREZRow
       End Function


       ''' <summary>
       ''' Looks up the primary key set in InitClass and returns Nothing when no row has the given
       ''' IDPOREZ.
       ''' </summary>
       Public Function FindByIDPOREZ(ByVal iDPOREZ As Integer) As POREZRow
           Return CType(Me.Rows.Find(New Object() {iDPOREZ}), POREZRow)
       End Function

       ''' <summary>
       ''' Yields the DataRow objects of Rows, each of which is a POREZRow.
       ''' </summary>
       Public Overloads Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
           Return Me.Rows.GetEnumerator
       End Function


       ''' <summary>
       ''' As with the DataSet clone, the copied table needs InitVars so that its column fields
       ''' point at its own columns.
       ''' </summary>
       Public Overrides Function Clone() As DataTable
           Dim tableClone As POREZDataTable = CType(MyBase.Clone, POREZDataTable)
           tableClone.InitVars()
           Return tableClone
       End Function

       ''' <summary>
       ''' Columns are found by name. A column missing from a deserialized schema leaves its field
       ''' Nothing, and the row properties that read it then fail.
       ''' </summary>
       Friend Sub InitVars()
           columnIDPOREZ = Me.Columns("IDPOREZ")
           columnSTOPA = Me.Columns("STOPA")
           columnNAZIVPOREZ = Me.Columns("NAZIVPOREZ")
       End Sub

       ''' <summary>
       ''' All three columns disallow nulls but default to DBNull. A row from NewPOREZRow therefore
       ''' needs all three values set before it is added, or Rows.Add throws NoNullAllowedException.
       ''' </summary>
       Public Sub InitClass()
           columnIDPOREZ = New DataColumn("IDPOREZ", GetType(System.Int32), "", System.Data.MappingType.Element)
           columnIDPOREZ.AllowDBNull = False
           columnIDPOREZ.Caption = "Šifra poreza"
           columnIDPOREZ.Unique = True
           columnIDPOREZ.DefaultValue = DBNull.Value

           columnIDPOREZ.ExtendedProperties.Add("IsKey", "true")
           columnIDPOREZ.ExtendedProperties.Add("ReadOnly", "false")
           columnIDPOREZ.ExtendedProperties.Add("VallevanType", "int")
           columnIDPOREZ.ExtendedProperties.Add("Description", "Šifra poreza")
           columnIDPOREZ.ExtendedProperties.Add("Length", "6")
           columnIDPOREZ.ExtendedProperties.Add("Decimals", "0")
           columnIDPOREZ.ExtendedProperties.Add("AllowDBNulls", "false")
           columnIDPOREZ.ExtendedProperties.Add("IsInReader", "true")
           columnIDPOREZ.ExtendedProperties.Add("Vallevan.Casing", "default")
           columnIDPOREZ.ExtendedProperties.Add("Vallevan.IsPassword", "false")
           columnIDPOREZ.ExtendedProperties.Add("Vallevan.InternalName", "IDPOREZ")
           Me.Columns.Add(columnIDPOREZ)

           columnSTOPA = New DataColumn("STOPA", GetType(System.Decimal), "", System.Data.MappingType.Element)
           columnSTOPA.AllowDBNull = False
           columnSTOPA.Caption = "Stopa poreza"
           columnSTOPA.DefaultValue = DBNull.Value

           columnSTOPA.ExtendedProperties.Add("IsKey", "false")
           columnSTOPA.ExtendedProperties.Add("ReadOnly", "false")
           columnSTOPA.ExtendedProperties.Add("VallevanType", "int")
           columnSTOPA.ExtendedProperties.Add("Description", "Stopa poreza")
           columnSTOPA.ExtendedProperties.Add("Length", "8")
           columnSTOPA.ExtendedProperties.Add("Decimals", "2")
           columnSTOPA.ExtendedProperties.Add("AllowDBNulls", "false")
           columnSTOPA.ExtendedProperties.Add("IsInReader", "true")
           columnSTOPA.ExtendedProperties.Add("Vallevan.Casing", "default")
           columnSTOPA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
           columnSTOPA.ExtendedProperties.Add("Vallevan.InternalName", "STOPA")
           Me.Columns.Add(columnSTOPA)

           columnNAZIVPOREZ = New DataColumn("NAZIVPOREZ", GetType(System.String), "", System.Data.MappingType.Element)
           columnNAZIVPOREZ.AllowDBNull = False
           columnNAZIVPOREZ.Caption = "Naziv poreza"
           ' Assigning a string longer than 100 characters to NAZIVPOREZ raises an
           ' ArgumentException.
           columnNAZIVPOREZ.MaxLength = 100
           columnNAZIVPOREZ.DefaultValue = DBNull.Value

           columnNAZIVPOREZ.ExtendedProperties.Add("IsKey", "false")
           columnNAZIVPOREZ.ExtendedProperties.Add("ReadOnly", "false")
           columnNAZIVPOREZ.ExtendedProperties.Add("VallevanType", "svchar")
           columnNAZIVPOREZ.ExtendedProperties.Add("Description", "Naziv poreza")
           columnNAZIVPOREZ.ExtendedProperties.Add("Length", "100")
           columnNAZIVPOREZ.ExtendedProperties.Add("Decimals", "0")
           columnNAZIVPOREZ.ExtendedProperties.Add("AllowDBNulls", "false")
           columnNAZIVPOREZ.ExtendedProperties.Add("IsInReader", "true")
           columnNAZIVPOREZ.ExtendedProperties.Add("Vallevan.Casing", "default")
           columnNAZIVPOREZ.ExtendedProperties.Add("Vallevan.IsPassword", "false")
           columnNAZIVPOREZ.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVPOREZ")
           Me.Columns.Add(columnNAZIVPOREZ)
           ' This key backs FindByIDPOREZ and, together with Unique, rejects a second row with the
           ' same IDPOREZ.
           Me.PrimaryKey = New DataColumn() {columnIDPOREZ}

        'Adorn the table with the the special extended attributes....
        Me.ExtendedProperties.Add("ParentLvl", "")
		Me.ExtendedProperties.Add("LevelName", "POREZ")
		Me.ExtendedProperties.Add("Description", "Porezi")
		Me.ExtendedProperties.Add("Vallevan.EditInDataGrid", "True")
           End Sub

       Public Function NewPOREZRow() As POREZRow
           Return CType(Me.NewRow, POREZRow)
       End Function

       ''' <summary>
       ''' This override and GetRowType make NewRow and deserialization produce POREZRow objects,
       ''' which the casts in Item, AddPOREZRow and NewPOREZRow rely on.
       ''' </summary>
       Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
           Return New POREZRow(builder)
       End Function

       Protected Overrides Function GetRowType() As System.Type
           Return GetType(POREZRow)
       End Function

       ''' <summary>
       ''' The base handling runs first. The typed event's argument object is created only when at
       ''' least one handler is attached; the same pattern applies to the three overrides below.
       ''' </summary>
       Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
           MyBase.OnRowChanged(e)
           If (Not (Me.POREZRowChangedEvent) Is Nothing) Then
               RaiseEvent POREZRowChanged(Me, New POREZRowChangeEvent(CType(e.Row, POREZRow), e.Action))
           End If
       End Sub

       Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
           MyBase.OnRowChanging(e)
           If (Not (Me.POREZRowChangingEvent) Is Nothing) Then
               RaiseEvent POREZRowChanging(Me, New POREZRowChangeEvent(CType(e.Row, POREZRow), e.Action))
           End If
       End Sub

       Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
           MyBase.OnRowDeleted(e)
           If (Not (Me.POREZRowDeletedEvent) Is Nothing) Then
               RaiseEvent POREZRowDeleted(Me, New POREZRowChangeEvent(CType(e.Row, POREZRow), e.Action))
           End If
       End Sub

       Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
           MyBase.OnRowDeleting(e)
           If (Not (Me.POREZRowDeletingEvent) Is Nothing) Then
               RaiseEvent POREZRowDeleting(Me, New POREZRowChangeEvent(CType(e.Row, POREZRow), e.Action))
           End If
       End Sub

       ''' <summary>
       ''' Rows.Remove detaches the row at once, whereas Delete would only mark it, and a removed
       ''' row is not counted by Count.
       ''' </summary>
       Public Sub RemovePOREZRow(ByVal row As POREZRow)
           Me.Rows.Remove(row)
       End Sub

   End Class

   ''' <summary>
   ''' Typed access to one POREZ row. Each property reads through the column references of the
   ''' owning table, so that table's InitVars must have run.
   ''' </summary>
   Public Class POREZRow
      Inherits DataRow

       Public tablePOREZ As POREZDataTable

       Friend Sub New(ByVal rb As DataRowBuilder)
           MyBase.New(rb)
           ' The owning table is cached once. Because the row is created through
           ' NewRowFromBuilder, that table is always a POREZDataTable.
           Me.tablePOREZ = CType(Me.Table, POREZDataTable)
       End Sub

   ''' <summary>
   ''' A DBNull value here surfaces as a plain InvalidCastException from CType, whereas STOPA and
   ''' NAZIVPOREZ wrap it in StrongTypingException.
   ''' </summary>
   Public Property IDPOREZ() As Integer
       Get
           Return CType(Me(Me.tablePOREZ.IDPOREZColumn), Integer)
       End Get
       Set(ByVal Value As Integer)
           Me(Me.tablePOREZ.IDPOREZColumn) = Value
       End Set
   End Property

   Public Function IsIDPOREZNull() As Boolean
       Return Me.IsNull(Me.tablePOREZ.IDPOREZColumn)
   End Function


   ''' <summary>
   ''' Reading STOPA while it holds DBNull turns the InvalidCastException from CType into a
   ''' StrongTypingException that names the column. Check IsSTOPANull first to avoid it.
   ''' </summary>
   Public Property STOPA() As Decimal
       Get
           Try
               Return CType(Me(Me.tablePOREZ.STOPAColumn), Decimal)
           Catch e As InvalidCastException
               Throw New StrongTypingException("Cannot get value STOPA because it is DBNull.", e)
           End Try
       End Get
       Set(ByVal Value As Decimal)
           Me(Me.tablePOREZ.STOPAColumn) = Value
       End Set
   End Property

 Public Function IsSTOPANull() As Boolean
       Return Me.IsNull(Me.tablePOREZ.STOPAColumn)
   End Function

   Public Sub SetSTOPANull()
       Me(Me.tablePOREZ.STOPAColumn) = System.Convert.DBNull
   End Sub


   ''' <summary>
   ''' Reading NAZIVPOREZ while it holds DBNull throws StrongTypingException in the same way. Check
   ''' IsNAZIVPOREZNull first to avoid it.
   ''' </summary>
   Public Property NAZIVPOREZ() As String
       Get
           Try
               Return CType(Me(Me.tablePOREZ.NAZIVPOREZColumn), String)
           Catch e As InvalidCastException
               Throw New StrongTypingException("Cannot get value NAZIVPOREZ because it is DBNull.", e)
           End Try
       End Get
       Set(ByVal Value As String)
           Me(Me.tablePOREZ.NAZIVPOREZColumn) = Value
       End Set
   End Property

 Public Function IsNAZIVPOREZNull() As Boolean
       Return Me.IsNull(Me.tablePOREZ.NAZIVPOREZColumn)
   End Function

   Public Sub SetNAZIVPOREZNull()
       Me(Me.tablePOREZ.NAZIVPOREZColumn) = System.Convert.DBNull
   End Sub

   End Class

   ''' <summary>
   ''' Carries the typed row and the DataRowAction from the base event. Both are fixed when the
   ''' object is constructed.
   ''' </summary>
   Public Class POREZRowChangeEvent
       Inherits EventArgs

       Public eventRow As POREZRow
       Public eventAction As DataRowAction

       Public Sub New(ByVal row As POREZRow, ByVal action As DataRowAction)
           MyBase.New()
           Me.eventRow = row
           Me.eventAction = action
       End Sub

       Public ReadOnly Property Row() As POREZRow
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
   ''' Handler signature shared by all four typed row events of POREZDataTable.
   ''' </summary>
   Public Delegate Sub POREZRowChangeEventHandler(ByVal sender As Object, ByVal e As POREZRowChangeEvent)

End Class
