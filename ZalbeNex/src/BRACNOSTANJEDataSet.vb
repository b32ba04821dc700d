''' <summary>
''' Typed data set of Bračno stanje (BRACNOSTANJE): the one table BRACNOSTANJE, keyed by IDBRACNOSTANJE.
''' </summary>
<System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class BRACNOSTANJEDataSet
	Inherits DataSet

	''' <summary>
	''' Set by InitClass when the data set is built, and bound again by InitVars after a clone; the
	''' BRACNOSTANJE property only returns it.
	''' </summary>
	Public tableBRACNOSTANJE As BRACNOSTANJEDataTable

	''' <summary>
	''' With Content visibility a designer serializes what the table holds instead of assigning a
	''' new table to this read-only property.
	''' </summary>
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property BRACNOSTANJE() As BRACNOSTANJEDataTable
		Get
			Return Me.tableBRACNOSTANJE
		End Get
	End Property

	Public Sub New()
		MyBase.New()
		' InitClass creates and registers the table here, so BRACNOSTANJE is not Nothing once the
		' constructor returns.
		InitClass()
	End Sub

	Private Sub InitClass()
		DataSetName = "BRACNOSTANJEDataSet"
		Me.Namespace = "http://www.tempuri.org/BRACNOSTANJE"
		tableBRACNOSTANJE = New BRACNOSTANJEDataTable()
		' The table must be in Tables under the name "BRACNOSTANJE", because base Clone copies it
		' from there and InitVars finds it by that name.
		Tables.Add(tableBRACNOSTANJE)
		' These are plain name/value pairs kept on the data set; nothing in this class reads them
		' back.
		ExtendedProperties.Add("DataAdapterName", "BRACNOSTANJEDataAdapter")
		ExtendedProperties.Add("DataSetName", "BRACNOSTANJEDataSet")
		ExtendedProperties.Add("DataAdapterInterfaceName", "IBRACNOSTANJEDataAdapter")
		ExtendedProperties.Add("ObjectName", "BRACNOSTANJE")
		ExtendedProperties.Add("ObjectDescription", "Bračno stanje")
		ExtendedProperties.Add("NameSpace", "ZalbeNex")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		Dim cln As BRACNOSTANJEDataSet = CType(MyBase.Clone, BRACNOSTANJEDataSet)
		cln.InitVars()
		Return cln
	End Function

	Friend Sub InitVars()
		' The lookup is by name, so it depends on the name passed to the table constructor; if no
		' such table exists the field becomes Nothing and the table's own rebinding is skipped.
		Me.tableBRACNOSTANJE = CType(Me.Tables("BRACNOSTANJE"), BRACNOSTANJEDataTable)
		If Not (Me.tableBRACNOSTANJE Is Nothing) Then Me.tableBRACNOSTANJE.InitVars()
	End Sub

	Public Class BRACNOSTANJEDataTable
		Inherits DataTable
		Implements IEnumerable

		Public columnIDBRACNOSTANJE As DataColumn
		Public columnNAZIVBRACNOSTANJE As DataColumn

		Friend Sub New()
			MyBase.New("BRACNOSTANJE")
			InitClass()
		End Sub

		''' <summary>
		''' The cast holds because NewRowFromBuilder makes every row of this table a
		''' BRACNOSTANJERow; an index outside Rows throws from the Rows collection.
		''' </summary>
		Public Default ReadOnly Property Item(ByVal index As Integer) As BRACNOSTANJERow
			Get
				Return CType(Me.Rows(index), BRACNOSTANJERow)
			End Get
		End Property

		''' <summary>
		''' IDBRACNOSTANJE is the primary key and refuses null, so adding a row with a duplicate or
		''' null key throws a constraint exception.
		''' </summary>
		Public Sub AddBRACNOSTANJERow(ByVal row As BRACNOSTANJERow)
			Me.Rows.Add(row)
		End Sub

		''' <summary>
		''' The new row is detached and has no row state in the table until AddBRACNOSTANJERow adds
		''' it.
		''' </summary>
		Public Function NewBRACNOSTANJERow() As BRACNOSTANJERow
			Return CType(Me.NewRow, BRACNOSTANJERow)
		End Function

		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			Dim cln As BRACNOSTANJEDataTable = CType(MyBase.Clone, BRACNOSTANJEDataTable)
			cln.InitVars()
			Return cln
		End Function

		Friend Sub InitVars()
			' After a clone the columns are new objects, so the fields are bound to them again by
			' name.
			columnIDBRACNOSTANJE = Columns("IDBRACNOSTANJE")
			columnNAZIVBRACNOSTANJE = Columns("NAZIVBRACNOSTANJE")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to are
		''' filled by the adapter when it reads or saves a row.
		''' </summary>
		Private Sub InitClass()
			columnIDBRACNOSTANJE = New DataColumn("IDBRACNOSTANJE", GetType(System.Int32), "", MappingType.Element)
			columnIDBRACNOSTANJE.AllowDBNull = False
			Columns.Add(columnIDBRACNOSTANJE)
			columnNAZIVBRACNOSTANJE = New DataColumn("NAZIVBRACNOSTANJE", GetType(System.String), "", MappingType.Element)
			' With MaxLength 50, assigning a longer string to the column throws.
			columnNAZIVBRACNOSTANJE.MaxLength = 50
			Columns.Add(columnNAZIVBRACNOSTANJE)
			' The primary key makes IDBRACNOSTANJE unique and lets Rows.Find locate rows by it.
			Me.PrimaryKey = New DataColumn() {columnIDBRACNOSTANJE}
			ExtendedProperties.Add("LevelName", "BRACNOSTANJE")
		End Sub

		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			' The base table calls this for every row it creates, so NewRow and NewBRACNOSTANJERow
			' return the typed row.
			Return New BRACNOSTANJERow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(BRACNOSTANJERow)
		End Function
	End Class

	Public Class BRACNOSTANJERow
		Inherits DataRow

		Public tableBRACNOSTANJE As BRACNOSTANJEDataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			tableBRACNOSTANJE = CType(Me.Table, BRACNOSTANJEDataTable)
		End Sub
	End Class
End Class
