' Defines a strongly typed ADO.NET DataSet that holds one table, GKPLANNABAVE. The table has Int32
' columns IDGKSTAVKA and IDPLANNABAVE, which form a composite primary key, and a Boolean NETO
' column, and comes with its typed row, row-change event arguments and handler delegate. A new
' instance builds its schema in InitClass. An instance rebuilt from XML or binary serialization
' instead copies the schema from an untyped DataSet, merges it in, and then calls InitVars so the
' typed fields point at the table and columns that actually ended up in the collections. Any path
' that replaces Tables or Columns must end with InitVars, because the typed accessors read those
' cached fields.
Option Strict Off
Option Explicit On 

Imports Vallevan.Data
Imports System
Imports System.IO
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Runtime.Serialization
Imports System.Xml
Imports System.Xml.XPath
Imports System.Xml.Schema

<System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner"),Serializable()> Public Class GKPLANNABAVEDataSet
	Inherits DataSet

	''' <summary>
	''' Cached reference to the table, refreshed by InitVars after deserialization or Clone. It is
	''' Nothing when no table named GKPLANNABAVE is present.
	''' </summary>
	Public tableGKPLANNABAVE As GKPLANNABAVEDataTable


	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property GKPLANNABAVE() As GKPLANNABAVEDataTable
		Get
			Return Me.tableGKPLANNABAVE
		End Get
	End Property

	Public Sub New()
		MyBase.New()
		Me.InitClass()
	End Sub

	Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
		Dim stream As New MemoryStream()
		Me.WriteXmlSchema(New XmlTextWriter(stream, Nothing))
		' The stream is rewound after the schema is written; otherwise XmlSchema.Read would start
		' at the end and find no content.
		stream.Position = 0
		Return System.Xml.Schema.XmlSchema.Read(New XmlTextReader(stream), Nothing)
	End Function


	''' <summary>
	''' Rebuilds the set from XML. An untyped DataSet reads the input first, then a typed table
	''' shell with the same name is added, and Merge with MissingSchemaAction.Add brings in the
	''' columns and rows. InitVars then binds the typed fields to the merged columns.
	''' </summary>
	Protected Overrides Sub ReadXmlSerializable(ByVal reader As System.Xml.XmlReader)
		Me.Reset()
		Dim ds As New DataSet()
		ds.ReadXml(reader)
		If ds.Tables("GKPLANNABAVE") IsNot Nothing Then
			' The shell receives only table-level settings, not columns or rows; the Merge below
			' supplies those.
			Me.Tables.Add(New GKPLANNABAVEDataTable(ds.Tables("GKPLANNABAVE")))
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
	''' Binary deserialization path. When the stored XmlSchema string is present, the schema is
	''' rebuilt from it as in ReadXmlSerializable, but without rows. Otherwise the default schema
	''' from InitClass is used. GetSerializationData then restores the serialized data into
	''' whichever schema was built.
	''' </summary>
	Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
		MyBase.New()
		Dim Schema As String = CType(info.GetValue("XmlSchema", GetType(System.String)), String)
		If Schema IsNot Nothing Then
			Dim ds As New DataSet()
			ds.ReadXmlSchema(New XmlTextReader(New System.IO.StringReader(Schema)))
			If ds.Tables("GKPLANNABAVE") IsNot Nothing Then
				Me.Tables.Add(New GKPLANNABAVEDataTable(ds.Tables("GKPLANNABAVE")))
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
	''' Builds the default schema. The extended properties are plain string key/value metadata, and
	''' nothing in this class reads them.
	''' </summary>
	Private Sub InitClass()
		Me.DataSetName = "GKPLANNABAVEDataSet"
		Me.Namespace = "http://www.tempuri.org/GKPLANNABAVE"
		Me.tableGKPLANNABAVE = New GKPLANNABAVEDataTable()
		Me.Tables.Add(Me.tableGKPLANNABAVE)
		Me.ExtendedProperties.Add("DataAdapterName", "GKPLANNABAVEDataAdapter")
		Me.ExtendedProperties.Add("Vallevan.PermissionBaseId", "1004")
		Me.ExtendedProperties.Add("DataSetName", "GKPLANNABAVEDataSet")
		Me.ExtendedProperties.Add("DataAdapterInterfaceName", "IGKPLANNABAVEDataAdapter")
		Me.ExtendedProperties.Add("ObjectName", "GKPLANNABAVE")
		Me.ExtendedProperties.Add("ObjectDescription", "GKPLANNABAVE")
		Me.ExtendedProperties.Add("ObjectType", "BusinessComponent")
		Me.ExtendedProperties.Add("ObjectPath", "\BusinessComponents")
		Me.ExtendedProperties.Add("NameSpace", "NorveLio")
		Me.ExtendedProperties.Add("DataChangeFrequency", "PrettyOften")
		Me.ExtendedProperties.Add("CachePriority", "Medium")
	End Sub

	''' <summary>
	''' The base Clone copies structure, not data. InitVars then points the clone's typed field at
	''' the clone's own table.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		Dim cln As GKPLANNABAVEDataSet = CType(MyBase.Clone, GKPLANNABAVEDataSet)
		cln.InitVars()
		Return cln
	End Function

	''' <summary>
	''' Looks the table up by name. If it is absent, the field becomes Nothing and column binding is
	''' skipped.
	''' </summary>
	Friend Sub InitVars()
		Me.tableGKPLANNABAVE = CType(Me.Tables("GKPLANNABAVE"), GKPLANNABAVEDataTable)
		If Not (Me.tableGKPLANNABAVE Is Nothing) Then
			Me.tableGKPLANNABAVE.InitVars()
		End If
	End Sub

	''' <summary>
	''' Returning False here, and for relations and the GKPLANNABAVE property below, keeps
	''' design-time serialization from emitting them.
	''' </summary>
	Protected Overrides Function ShouldSerializeTables() As Boolean
		Return False
	End Function

	Protected Overrides Function ShouldSerializeRelations() As Boolean
		Return False
	End Function

	Private Function ShouldSerializeGKPLANNABAVE() As Boolean
		Return False
	End Function

	''' <summary>
	''' Typed table that exposes the three columns through cached fields, adds key-based lookup and
	''' typed row creation, and re-raises the base row events with typed arguments.
	''' </summary>
	<Serializable()> Public Class GKPLANNABAVEDataTable
		Inherits DataTable
		Implements System.Collections.IEnumerable

		''' <summary>
		''' Column references cached by InitClass or InitVars; every typed row accessor goes through
		''' them.
		''' </summary>
		Public columnIDGKSTAVKA As DataColumn
		Public columnIDPLANNABAVE As DataColumn
		Public columnNETO As DataColumn

		Friend Sub New()
			MyBase.New("GKPLANNABAVE")
			Me.InitClass()
		End Sub

		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			Me.InitVars()
		End Sub

		''' <summary>
		''' Copies table-level settings from an untyped table. That table must belong to a DataSet,
		''' because its settings are compared against the DataSet's. CaseSensitive, Locale and
		''' Namespace are copied only when they differ, so a table that merely inherited them keeps
		''' following the DataSet it is added to.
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

		Public ReadOnly Property Count() As Integer
			Get
				Return Me.Rows.Count
			End Get
		End Property

		Public ReadOnly Property IDGKSTAVKAColumn() As DataColumn
			Get
				Return Me.columnIDGKSTAVKA
			End Get
		End Property

		Public ReadOnly Property IDPLANNABAVEColumn() As DataColumn
			Get
				Return Me.columnIDPLANNABAVE
			End Get
		End Property

		Public ReadOnly Property NETOColumn() As DataColumn
			Get
				Return Me.columnNETO
			End Get
		End Property

		''' <summary>
		''' Casts the row at the given index; an out-of-range index throws from the Rows collection.
		''' </summary>
		Default Public ReadOnly Property Item(ByVal index As Integer) As GKPLANNABAVERow
			Get
				Return CType(Me.Rows(index), GKPLANNABAVERow)
			End Get
		End Property

		Public Event GKPLANNABAVERowChanged As GKPLANNABAVERowChangeEventHandler
		Public Event GKPLANNABAVERowChanging As GKPLANNABAVERowChangeEventHandler
		Public Event GKPLANNABAVERowDeleted As GKPLANNABAVERowChangeEventHandler
		Public Event GKPLANNABAVERowDeleting As GKPLANNABAVERowChangeEventHandler

		Public Overloads Sub AddGKPLANNABAVERow(ByVal row As GKPLANNABAVERow)
			Me.Rows.Add(row)
		End Sub

		''' <summary>
		''' Adding a row whose IDGKSTAVKA and IDPLANNABAVE pair already exists violates the primary
		''' key, and Rows.Add throws.
		''' </summary>
		Public Overloads Function AddGKPLANNABAVERow(ByVal iDGKSTAVKA As Int32, ByVal iDPLANNABAVE As Int32, ByVal nETO As Boolean) As GKPLANNABAVERow
			Dim rowGKPLANNABAVERow As GKPLANNABAVERow = CType(Me.NewRow, GKPLANNABAVERow)
			rowGKPLANNABAVERow.Item("IDGKSTAVKA") = iDGKSTAVKA
			rowGKPLANNABAVERow.Item("IDPLANNABAVE") = iDPLANNABAVE
			rowGKPLANNABAVERow.Item("NETO") = nETO
			Me.Rows.Add(rowGKPLANNABAVERow)
			Return rowGKPLANNABAVERow
		End Function

		''' <summary>
		''' Key values must be given in PrimaryKey order, IDGKSTAVKA then IDPLANNABAVE. For (7, 3)
		''' it returns the row with IDGKSTAVKA 7 and IDPLANNABAVE 3, or Nothing when no row matches.
		''' </summary>
		Public Function FindByIDGKSTAVKAIDPLANNABAVE(ByVal iDGKSTAVKA As Int32, ByVal iDPLANNABAVE As Int32) As GKPLANNABAVERow
			Return CType(Me.Rows.Find(New Object() {iDGKSTAVKA,iDPLANNABAVE}), GKPLANNABAVERow)
		End Function

		''' <summary>
		''' Enumerates the underlying rows, so For Each yields DataRow items that can be cast to
		''' GKPLANNABAVERow.
		''' </summary>
		Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator
		End Function

		Public Overrides Function Clone() As DataTable
			Dim cln As GKPLANNABAVEDataTable = CType(MyBase.Clone, GKPLANNABAVEDataTable)
			cln.InitVars()
			Return cln
		End Function

		''' <summary>
		''' Rebinds the column fields by name after the columns were created elsewhere; a missing
		''' name leaves its field Nothing.
		''' </summary>
		Friend Sub InitVars()
			Me.columnIDGKSTAVKA = MyBase.Columns("IDGKSTAVKA")
			Me.columnIDPLANNABAVE = MyBase.Columns("IDPLANNABAVE")
			Me.columnNETO = MyBase.Columns("NETO")
		End Sub

		''' <summary>
		''' Every column disallows nulls yet defaults to DBNull. A row from NewGKPLANNABAVERow
		''' therefore needs all three values set before Rows.Add accepts it; the value overload of
		''' AddGKPLANNABAVERow does this.
		''' </summary>
		Public Sub InitClass()
			Me.columnIDGKSTAVKA = New DataColumn("IDGKSTAVKA", GetType(Int32), "", System.Data.MappingType.Element)
			Me.columnIDGKSTAVKA.AllowDBNull = false
			Me.columnIDGKSTAVKA.Caption = "IDGKSTAVKA"
			Me.columnIDGKSTAVKA.DefaultValue = System.Convert.DBNull
			Me.columnIDGKSTAVKA.ExtendedProperties.Add("IsKey", "true")
			Me.columnIDGKSTAVKA.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnIDGKSTAVKA.ExtendedProperties.Add("VallevanType", "int")
			Me.columnIDGKSTAVKA.ExtendedProperties.Add("Description", "IDGKSTAVKA")
			Me.columnIDGKSTAVKA.ExtendedProperties.Add("Length", "5")
			Me.columnIDGKSTAVKA.ExtendedProperties.Add("Decimals", "0")
			Me.columnIDGKSTAVKA.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnIDGKSTAVKA.ExtendedProperties.Add("IsInReader", "true")
			Me.columnIDGKSTAVKA.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnIDGKSTAVKA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnIDGKSTAVKA.ExtendedProperties.Add("Vallevan.InternalName", "IDGKSTAVKA")
			MyBase.Columns.Add(Me.columnIDGKSTAVKA)
			Me.columnIDPLANNABAVE = New DataColumn("IDPLANNABAVE", GetType(Int32), "", System.Data.MappingType.Element)
			Me.columnIDPLANNABAVE.AllowDBNull = false
			Me.columnIDPLANNABAVE.Caption = "Redni broj"
			Me.columnIDPLANNABAVE.DefaultValue = System.Convert.DBNull
			Me.columnIDPLANNABAVE.ExtendedProperties.Add("IsKey", "true")
			Me.columnIDPLANNABAVE.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnIDPLANNABAVE.ExtendedProperties.Add("VallevanType", "int")
			Me.columnIDPLANNABAVE.ExtendedProperties.Add("Description", "Redni broj")
			Me.columnIDPLANNABAVE.ExtendedProperties.Add("Length", "6")
			Me.columnIDPLANNABAVE.ExtendedProperties.Add("Decimals", "0")
			Me.columnIDPLANNABAVE.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnIDPLANNABAVE.ExtendedProperties.Add("IsInReader", "true")
			Me.columnIDPLANNABAVE.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnIDPLANNABAVE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnIDPLANNABAVE.ExtendedProperties.Add("Vallevan.InternalName", "IDPLANNABAVE")
			MyBase.Columns.Add(Me.columnIDPLANNABAVE)
			Me.columnNETO = New DataColumn("NETO", GetType(Boolean), "", System.Data.MappingType.Element)
			Me.columnNETO.AllowDBNull = false
			Me.columnNETO.Caption = "NETO"
			Me.columnNETO.DefaultValue = System.Convert.DBNull
			Me.columnNETO.ExtendedProperties.Add("IsKey", "false")
			Me.columnNETO.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnNETO.ExtendedProperties.Add("VallevanType", "boolean")
			Me.columnNETO.ExtendedProperties.Add("Description", "NETO")
			Me.columnNETO.ExtendedProperties.Add("Length", "1")
			Me.columnNETO.ExtendedProperties.Add("Decimals", "0")
			Me.columnNETO.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnNETO.ExtendedProperties.Add("IsInReader", "true")
			Me.columnNETO.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnNETO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnNETO.ExtendedProperties.Add("Vallevan.InternalName", "NETO")
			MyBase.Columns.Add(Me.columnNETO)
			' FindByIDGKSTAVKAIDPLANNABAVE relies on this composite key and its column order.
			Me.PrimaryKey = New DataColumn() {Me.columnIDGKSTAVKA,Me.columnIDPLANNABAVE}
			Me.ExtendedProperties.Add("ParentLvl", "")
			Me.ExtendedProperties.Add("LevelName", "GKPLANNABAVE")
			Me.ExtendedProperties.Add("Description", "GKPLANNABAVE")
			Me.ExtendedProperties.Add("Vallevan.EditInDataGrid", "True")
		End Sub

		Public Function NewGKPLANNABAVERow() As GKPLANNABAVERow
			Return CType(Me.NewRow, GKPLANNABAVERow)
		End Function

		''' <summary>
		''' This override and GetRowType make NewRow and row loading produce GKPLANNABAVERow
		''' instances, which the casts throughout this class depend on.
		''' </summary>
		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			Return New GKPLANNABAVERow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(GKPLANNABAVERow)
		End Function

		''' <summary>
		''' The base handler runs first, so the untyped RowChanged event fires before the typed one;
		''' the other three overrides keep the same order.
		''' </summary>
		Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
			MyBase.OnRowChanged(e)
			RaiseEvent GKPLANNABAVERowChanged(Me, New GKPLANNABAVERowChangeEvent(CType(e.Row, GKPLANNABAVERow), e.Action))
		End Sub

		Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
			MyBase.OnRowChanging(e)
			RaiseEvent GKPLANNABAVERowChanging(Me, New GKPLANNABAVERowChangeEvent(CType(e.Row, GKPLANNABAVERow), e.Action))
		End Sub

		Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
			MyBase.OnRowDeleted(e)
			RaiseEvent GKPLANNABAVERowDeleted(Me, New GKPLANNABAVERowChangeEvent(CType(e.Row, GKPLANNABAVERow), e.Action))
		End Sub

		Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
			MyBase.OnRowDeleting(e)
			RaiseEvent GKPLANNABAVERowDeleting(Me, New GKPLANNABAVERowChangeEvent(CType(e.Row, GKPLANNABAVERow), e.Action))
		End Sub

		Public Sub RemoveGKPLANNABAVERow(ByVal row As GKPLANNABAVERow)
			Me.Rows.Remove(row)
		End Sub

	End Class

	''' <summary>
	''' Typed row: each property reads or writes through the owning table's cached column.
	''' </summary>
	Public Class GKPLANNABAVERow
		Inherits DataRow

		Public tableGKPLANNABAVE As GKPLANNABAVEDataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			' Cached once at construction, so the row stays tied to the table that built it.
			Me.tableGKPLANNABAVE = CType(Me.Table, GKPLANNABAVEDataTable)
		End Sub

		Public Property IDGKSTAVKA() As Int32
			Get
				' Reading DBNull here throws InvalidCastException; check IsIDGKSTAVKANull first.
				Return CType(Me(Me.tableGKPLANNABAVE.IDGKSTAVKAColumn), Int32)
			End Get
			Set(ByVal Value As Int32)
				Me(Me.tableGKPLANNABAVE.IDGKSTAVKAColumn) = Value
			End Set
		End Property

		Public Function IsIDGKSTAVKANull() As Boolean
			Return Me.IsNull(Me.tableGKPLANNABAVE.IDGKSTAVKAColumn)
		End Function

		Public Property IDPLANNABAVE() As Int32
			Get
				Return CType(Me(Me.tableGKPLANNABAVE.IDPLANNABAVEColumn), Int32)
			End Get
			Set(ByVal Value As Int32)
				Me(Me.tableGKPLANNABAVE.IDPLANNABAVEColumn) = Value
			End Set
		End Property

		Public Function IsIDPLANNABAVENull() As Boolean
			Return Me.IsNull(Me.tableGKPLANNABAVE.IDPLANNABAVEColumn)
		End Function

		Public Property NETO() As Boolean
			Get
				Try
					' Unlike the key properties, a DBNull value here is turned into a
					' StrongTypingException that carries the original cast error.
					Return CType(Me(Me.tableGKPLANNABAVE.NETOColumn), Boolean)
				Catch e As System.InvalidCastException
					Throw New System.Data.StrongTypingException("Cannot get value NETO because it is DBNull.",e)
				End Try
			End Get
			Set(ByVal Value As Boolean)
				Me(Me.tableGKPLANNABAVE.NETOColumn) = Value
			End Set
		End Property

		Public Function IsNETONull() As Boolean
			Return Me.IsNull(Me.tableGKPLANNABAVE.NETOColumn)
		End Function

		Public Sub SetNETONull()
			Me(Me.tableGKPLANNABAVE.NETOColumn) = System.Convert.DBNull
		End Sub

	End Class
	''' <summary>
	''' Event arguments carrying the affected row and the DataRowAction reported by the base event.
	''' </summary>
	Public Class GKPLANNABAVERowChangeEvent
		Inherits EventArgs

		Public eventRow As GKPLANNABAVERow
		Public eventAction As DataRowAction

		Public Sub New(ByVal row As GKPLANNABAVERow, ByVal action As DataRowAction)
			Me.eventRow = row
			Me.eventAction = action
		End Sub

		Public ReadOnly Property Row() As GKPLANNABAVERow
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
	''' Handler signature for the four typed row events raised by GKPLANNABAVEDataTable.
	''' </summary>
	Public Delegate Sub GKPLANNABAVERowChangeEventHandler(ByVal sender As Object, ByVal e As GKPLANNABAVERowChangeEvent)
End Class
