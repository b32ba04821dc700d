''' <summary>
''' Typed data set of R-Sm vrste obračuna (RSVRSTEOBRACUNA): the one table RSVRSTEOBRACUNA, keyed by IDRSVRSTEOBRACUNA.
''' </summary>
<System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class RSVRSTEOBRACUNADataSet
	Inherits DataSet

	''' <summary>
	''' Backing field of the RSVRSTEOBRACUNA property; InitVars binds it again after a clone.
	''' </summary>
	Public tableRSVRSTEOBRACUNA As RSVRSTEOBRACUNADataTable

	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property RSVRSTEOBRACUNA() As RSVRSTEOBRACUNADataTable
		Get
			Return Me.tableRSVRSTEOBRACUNA
		End Get
	End Property

	Public Sub New()
		MyBase.New()
		InitClass()
	End Sub

	Private Sub InitClass()
		' The extended properties below store the adapter, interface, object and namespace names
		' with the set itself.
		DataSetName = "RSVRSTEOBRACUNADataSet"
		Me.Namespace = "http://www.tempuri.org/RSVRSTEOBRACUNA"
		tableRSVRSTEOBRACUNA = New RSVRSTEOBRACUNADataTable()
		Tables.Add(tableRSVRSTEOBRACUNA)
		ExtendedProperties.Add("DataAdapterName", "RSVRSTEOBRACUNADataAdapter")
		ExtendedProperties.Add("DataSetName", "RSVRSTEOBRACUNADataSet")
		ExtendedProperties.Add("DataAdapterInterfaceName", "IRSVRSTEOBRACUNADataAdapter")
		ExtendedProperties.Add("ObjectName", "RSVRSTEOBRACUNA")
		ExtendedProperties.Add("ObjectDescription", "R-Sm vrste obračuna")
		ExtendedProperties.Add("NameSpace", "ZalbeNex")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		Dim cln As RSVRSTEOBRACUNADataSet = CType(MyBase.Clone, RSVRSTEOBRACUNADataSet)
		cln.InitVars()
		Return cln
	End Function

	Friend Sub InitVars()
		' Tables gives Nothing when no table has that name, hence the check that follows.
		Me.tableRSVRSTEOBRACUNA = CType(Me.Tables("RSVRSTEOBRACUNA"), RSVRSTEOBRACUNADataTable)
		If Not (Me.tableRSVRSTEOBRACUNA Is Nothing) Then Me.tableRSVRSTEOBRACUNA.InitVars()
	End Sub

	Public Class RSVRSTEOBRACUNADataTable
		Inherits DataTable
		Implements IEnumerable

		Public columnIDRSVRSTEOBRACUNA As DataColumn
		Public columnNAZIVRSVRSTEOBRACUNA As DataColumn

		''' <summary>
		''' Friend, so only code in this assembly, such as the set's InitClass, creates the table.
		''' </summary>
		Friend Sub New()
			MyBase.New("RSVRSTEOBRACUNA")
			InitClass()
		End Sub

		Public Default ReadOnly Property Item(ByVal index As Integer) As RSVRSTEOBRACUNARow
			Get
				' The cast holds because NewRowFromBuilder makes every row of this table an
				' RSVRSTEOBRACUNARow.
				Return CType(Me.Rows(index), RSVRSTEOBRACUNARow)
			End Get
		End Property

		Public Sub AddRSVRSTEOBRACUNARow(ByVal row As RSVRSTEOBRACUNARow)
			Me.Rows.Add(row)
		End Sub

		Public Function NewRSVRSTEOBRACUNARow() As RSVRSTEOBRACUNARow
			Return CType(Me.NewRow, RSVRSTEOBRACUNARow)
		End Function

		''' <summary>
		''' Yields rows typed as Object, so a For Each with a typed variable casts each one.
		''' </summary>
		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			Dim cln As RSVRSTEOBRACUNADataTable = CType(MyBase.Clone, RSVRSTEOBRACUNADataTable)
			cln.InitVars()
			Return cln
		End Function

		Friend Sub InitVars()
			' Looks the columns up by name, so a cloned table's fields point at its own columns,
			' not the source's.
			columnIDRSVRSTEOBRACUNA = Columns("IDRSVRSTEOBRACUNA")
			columnNAZIVRSVRSTEOBRACUNA = Columns("NAZIVRSVRSTEOBRACUNA")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to are
		''' filled by the adapter when it reads or saves a row.
		''' </summary>
		Private Sub InitClass()
			columnIDRSVRSTEOBRACUNA = New DataColumn("IDRSVRSTEOBRACUNA", GetType(System.String), "", MappingType.Element)
			' Assigning null to the key throws, and the primary key set below also makes the key
			' unique.
			columnIDRSVRSTEOBRACUNA.AllowDBNull = False
			' A string longer than 2 characters is refused when it is assigned, before anything
			' reaches the database.
			columnIDRSVRSTEOBRACUNA.MaxLength = 2
			Columns.Add(columnIDRSVRSTEOBRACUNA)
			columnNAZIVRSVRSTEOBRACUNA = New DataColumn("NAZIVRSVRSTEOBRACUNA", GetType(System.String), "", MappingType.Element)
			columnNAZIVRSVRSTEOBRACUNA.MaxLength = 100
			Columns.Add(columnNAZIVRSVRSTEOBRACUNA)
			Me.PrimaryKey = New DataColumn() {columnIDRSVRSTEOBRACUNA}
			ExtendedProperties.Add("LevelName", "RSVRSTEOBRACUNA")
		End Sub

		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			' Makes NewRow produce the typed row that NewRSVRSTEOBRACUNARow and Item cast to.
			Return New RSVRSTEOBRACUNARow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			' Tells the base table which row type to use when it builds typed row arrays.
			Return GetType(RSVRSTEOBRACUNARow)
		End Function
	End Class

	Public Class RSVRSTEOBRACUNARow
		Inherits DataRow

		Public tableRSVRSTEOBRACUNA As RSVRSTEOBRACUNADataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			' Typed reference to the owning table, taken once when the row is built.
			tableRSVRSTEOBRACUNA = CType(Me.Table, RSVRSTEOBRACUNADataTable)
		End Sub
	End Class
End Class
