''' <summary>
''' Typed data set of Organizacijski dijelovi (ORGDIO): the one table ORGDIO, keyed by IDORGDIO.
''' </summary>
<System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class ORGDIODataSet
	Inherits DataSet

	''' <summary>
	''' Cached reference to the ORGDIO table in Tables. InitClass sets it when the set is built, and
	''' InitVars sets it again after a clone.
	''' </summary>
	Public tableORGDIO As ORGDIODataTable

	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property ORGDIO() As ORGDIODataTable
		Get
			' Returns the cached field instead of looking the table up by name, so it is only as
			' current as the last InitClass or InitVars.
			Return Me.tableORGDIO
		End Get
	End Property

	Public Sub New()
		MyBase.New()
		' InitClass runs in the constructor, so the ORGDIO table and both its columns exist as
		' soon as the set is created.
		InitClass()
	End Sub

	Private Sub InitClass()
		DataSetName = "ORGDIODataSet"
		Me.Namespace = "http://www.tempuri.org/ORGDIO"
		tableORGDIO = New ORGDIODataTable()
		' A table takes part in the set's Clone and AcceptChanges only once it is in Tables. The
		' lookup by name in InitVars also needs it there.
		Tables.Add(tableORGDIO)
		' These extended properties only describe the set by naming its adapter, interface and
		' object. No code in this class reads them.
		ExtendedProperties.Add("DataAdapterName", "ORGDIODataAdapter")
		ExtendedProperties.Add("DataSetName", "ORGDIODataSet")
		ExtendedProperties.Add("DataAdapterInterfaceName", "IORGDIODataAdapter")
		ExtendedProperties.Add("ObjectName", "ORGDIO")
		ExtendedProperties.Add("ObjectDescription", "Organizacijski dijelovi")
		ExtendedProperties.Add("NameSpace", "ZalbeNex")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		Dim cln As ORGDIODataSet = CType(MyBase.Clone, ORGDIODataSet)
		cln.InitVars()
		Return cln
	End Function

	Friend Sub InitVars()
		' Tables("ORGDIO") gives Nothing when no table has that name, and the column fields are
		' then left unbound.
		Me.tableORGDIO = CType(Me.Tables("ORGDIO"), ORGDIODataTable)
		If Not (Me.tableORGDIO Is Nothing) Then Me.tableORGDIO.InitVars()
	End Sub

	Public Class ORGDIODataTable
		Inherits DataTable
		Implements IEnumerable

		Public columnIDORGDIO As DataColumn
		Public columnORGANIZACIJSKIDIO As DataColumn

		Friend Sub New()
			MyBase.New("ORGDIO")
			InitClass()
		End Sub

		Public Default ReadOnly Property Item(ByVal index As Integer) As ORGDIORow
			Get
				' The cast holds because NewRowFromBuilder makes every row this table creates an
				' ORGDIORow.
				Return CType(Me.Rows(index), ORGDIORow)
			End Get
		End Property

		Public Sub AddORGDIORow(ByVal row As ORGDIORow)
			Me.Rows.Add(row)
		End Sub

		Public Function NewORGDIORow() As ORGDIORow
			Return CType(Me.NewRow, ORGDIORow)
		End Function

		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			Dim cln As ORGDIODataTable = CType(MyBase.Clone, ORGDIODataTable)
			' InitVars binds the clone's column fields to the clone's own columns, which it finds
			' by name.
			cln.InitVars()
			Return cln
		End Function

		Friend Sub InitVars()
			' Columns are found by name, so a column renamed in InitClass must be renamed here
			' too, or its field becomes Nothing.
			columnIDORGDIO = Columns("IDORGDIO")
			columnORGANIZACIJSKIDIO = Columns("ORGANIZACIJSKIDIO")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to are
		''' filled by the adapter when it reads or saves a row.
		''' </summary>
		Private Sub InitClass()
			columnIDORGDIO = New DataColumn("IDORGDIO", GetType(System.Int32), "", MappingType.Element)
			' IDORGDIO is an Int32 key that refuses nulls. With the primary key below, the table
			' rejects a row that lacks it or repeats another row's key.
			columnIDORGDIO.AllowDBNull = False
			Columns.Add(columnIDORGDIO)
			columnORGANIZACIJSKIDIO = New DataColumn("ORGANIZACIJSKIDIO", GetType(System.String), "", MappingType.Element)
			' The 50-character limit matches the NVarChar 50 parameters that ORGDIODataAdapter
			' uses for this column.
			columnORGANIZACIJSKIDIO.MaxLength = 50
			Columns.Add(columnORGANIZACIJSKIDIO)
			' The primary key keeps IDORGDIO unique and lets Rows.Find look rows up by key.
			Me.PrimaryKey = New DataColumn() {columnIDORGDIO}
			ExtendedProperties.Add("LevelName", "ORGDIO")
		End Sub

		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			' Rows created through NewRow or while loading come from here, which is why the casts
			' in Item and NewORGDIORow hold.
			Return New ORGDIORow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(ORGDIORow)
		End Function
	End Class

	Public Class ORGDIORow
		Inherits DataRow

		Public tableORGDIO As ORGDIODataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			' The row keeps its typed table so the ORGANIZACIJSKIDIO property can reach its column
			' field without a cast.
			tableORGDIO = CType(Me.Table, ORGDIODataTable)
		End Sub

		Public Property ORGANIZACIJSKIDIO() As String
			Get
				Try
					' A DBNull value cannot be cast to String, so reading a NULL name throws. Test
					' IsNull on the column first when the value may be missing.
					Return CType(Me(Me.tableORGDIO.columnORGANIZACIJSKIDIO), String)
				Catch e As InvalidCastException
					' The cast failure is wrapped, and the InvalidCastException stays available as
					' the inner exception.
					Throw New StrongTypingException("Cannot get value ORGANIZACIJSKIDIO because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As String)
				' A value longer than 50 characters is refused by the column's MaxLength.
				Me(Me.tableORGDIO.columnORGANIZACIJSKIDIO) = Value
			End Set
		End Property
	End Class
End Class
