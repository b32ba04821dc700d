''' <summary>
''' Typed data set of Radna mjesta (RADNOMJESTO): the one table RADNOMJESTO, keyed by IDRADNOMJESTO.
''' </summary>
<System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class RADNOMJESTODataSet
	Inherits DataSet

	''' <summary>
	''' Set in InitClass and set again by InitVars after a clone, so that it always refers to the
	''' table instance held in Tables and not to a table of the data set that was cloned.
	''' </summary>
	Public tableRADNOMJESTO As RADNOMJESTODataTable

	''' <summary>
	''' Content visibility makes the designer serialize the table's contents instead of assigning
	''' the property, which has no setter.
	''' </summary>
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property RADNOMJESTO() As RADNOMJESTODataTable
		Get
			Return Me.tableRADNOMJESTO
		End Get
	End Property

	Public Sub New()
		MyBase.New()
		' The typed table must exist before the constructor returns, because the RADNOMJESTO
		' property returns the field without any check.
		InitClass()
	End Sub

	Private Sub InitClass()
		DataSetName = "RADNOMJESTODataSet"
		Me.Namespace = "http://www.tempuri.org/RADNOMJESTO"
		' The table names itself "RADNOMJESTO" in its constructor, which is the name InitVars
		' later looks up in Tables.
		tableRADNOMJESTO = New RADNOMJESTODataTable()
		Tables.Add(tableRADNOMJESTO)
		' These extended properties are metadata stored with the data set, and nothing in this
		' class reads them back.
		ExtendedProperties.Add("DataAdapterName", "RADNOMJESTODataAdapter")
		ExtendedProperties.Add("DataSetName", "RADNOMJESTODataSet")
		ExtendedProperties.Add("DataAdapterInterfaceName", "IRADNOMJESTODataAdapter")
		ExtendedProperties.Add("ObjectName", "RADNOMJESTO")
		ExtendedProperties.Add("ObjectDescription", "Radna mjesta")
		ExtendedProperties.Add("NameSpace", "ZalbeNex")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		Dim cln As RADNOMJESTODataSet = CType(MyBase.Clone, RADNOMJESTODataSet)
		cln.InitVars()
		Return cln
	End Function

	Friend Sub InitVars()
		Me.tableRADNOMJESTO = CType(Me.Tables("RADNOMJESTO"), RADNOMJESTODataTable)
		' The check skips rebinding the columns when the cloned set has no table called
		' "RADNOMJESTO", and leaves the field Nothing.
		If Not (Me.tableRADNOMJESTO Is Nothing) Then Me.tableRADNOMJESTO.InitVars()
	End Sub

	Public Class RADNOMJESTODataTable
		Inherits DataTable
		Implements IEnumerable

		Public columnIDRADNOMJESTO As DataColumn
		Public columnNAZIVRADNOMJESTO As DataColumn

		Friend Sub New()
			MyBase.New("RADNOMJESTO")
			InitClass()
		End Sub

		''' <summary>
		''' The cast succeeds because NewRowFromBuilder creates only RADNOMJESTORow instances, and
		''' an index outside the row range throws from Rows.
		''' </summary>
		Public Default ReadOnly Property Item(ByVal index As Integer) As RADNOMJESTORow
			Get
				Return CType(Me.Rows(index), RADNOMJESTORow)
			End Get
		End Property

		Public Sub AddRADNOMJESTORow(ByVal row As RADNOMJESTORow)
			Me.Rows.Add(row)
		End Sub

		Public Function NewRADNOMJESTORow() As RADNOMJESTORow
			Return CType(Me.NewRow, RADNOMJESTORow)
		End Function

		''' <summary>
		''' Yields the rows as plain objects, and deleted rows are included because Rows still holds
		''' them.
		''' </summary>
		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			Dim cln As RADNOMJESTODataTable = CType(MyBase.Clone, RADNOMJESTODataTable)
			cln.InitVars()
			Return cln
		End Function

		''' <summary>
		''' After a clone the columns are new objects, so the fields are found again by name, and a
		''' missing name leaves the field Nothing.
		''' </summary>
		Friend Sub InitVars()
			columnIDRADNOMJESTO = Columns("IDRADNOMJESTO")
			columnNAZIVRADNOMJESTO = Columns("NAZIVRADNOMJESTO")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to are
		''' filled by the adapter when it reads or saves a row.
		''' </summary>
		Private Sub InitClass()
			columnIDRADNOMJESTO = New DataColumn("IDRADNOMJESTO", GetType(System.Int32), "", MappingType.Element)
			columnIDRADNOMJESTO.AllowDBNull = False
			Columns.Add(columnIDRADNOMJESTO)
			columnNAZIVRADNOMJESTO = New DataColumn("NAZIVRADNOMJESTO", GetType(System.String), "", MappingType.Element)
			' Assigning a name longer than 50 characters throws, while NAZIVRADNOMJESTO may stay
			' null.
			columnNAZIVRADNOMJESTO.MaxLength = 50
			Columns.Add(columnNAZIVRADNOMJESTO)
			Me.PrimaryKey = New DataColumn() {columnIDRADNOMJESTO}
			ExtendedProperties.Add("LevelName", "RADNOMJESTO")
		End Sub

		''' <summary>
		''' Makes NewRow return RADNOMJESTORow, so the casts in NewRADNOMJESTORow and Item cannot
		''' fail.
		''' </summary>
		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			Return New RADNOMJESTORow(builder)
		End Function

		''' <summary>
		''' DataTable uses this type when it builds row arrays, for example in Select.
		''' </summary>
		Protected Overrides Function GetRowType() As System.Type
			Return GetType(RADNOMJESTORow)
		End Function
	End Class

	Public Class RADNOMJESTORow
		Inherits DataRow

		Public tableRADNOMJESTO As RADNOMJESTODataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			' The row keeps its owning table in typed form, taken once from the builder's table.
			tableRADNOMJESTO = CType(Me.Table, RADNOMJESTODataTable)
		End Sub
	End Class
End Class
