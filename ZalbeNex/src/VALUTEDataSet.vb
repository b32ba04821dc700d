''' <summary>
''' Typed data set of Valute (VALUTE): the one table VALUTE, keyed by IDVALUTA.
''' </summary>
<System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class VALUTEDataSet
	Inherits DataSet

	''' <summary>
	''' Points at the VALUTE table held in Tables. After a clone, InitVars sets it again, because
	''' the base clone gives the copy its own table objects.
	''' </summary>
	Public tableVALUTE As VALUTEDataTable

	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property VALUTE() As VALUTEDataTable
		Get
			Return Me.tableVALUTE
		End Get
	End Property

	Public Sub New()
		MyBase.New()
		' The table and its columns exist as soon as the constructor returns, so VALUTE is never
		' Nothing on a set made this way.
		InitClass()
	End Sub

	Private Sub InitClass()
		DataSetName = "VALUTEDataSet"
		Me.Namespace = "http://www.tempuri.org/VALUTE"
		tableVALUTE = New VALUTEDataTable()
		Tables.Add(tableVALUTE)
		' These entries travel with the set as metadata. Nothing in this file reads them back.
		ExtendedProperties.Add("DataAdapterName", "VALUTEDataAdapter")
		ExtendedProperties.Add("DataSetName", "VALUTEDataSet")
		ExtendedProperties.Add("DataAdapterInterfaceName", "IVALUTEDataAdapter")
		ExtendedProperties.Add("ObjectName", "VALUTE")
		ExtendedProperties.Add("ObjectDescription", "Valute")
		ExtendedProperties.Add("NameSpace", "ZalbeNex")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		Dim cln As VALUTEDataSet = CType(MyBase.Clone, VALUTEDataSet)
		cln.InitVars()
		Return cln
	End Function

	Friend Sub InitVars()
		' The table is found by its name, so this works only while the table is still called
		' "VALUTE". If no such table exists, the field becomes Nothing and the column fields are
		' left as they were.
		Me.tableVALUTE = CType(Me.Tables("VALUTE"), VALUTEDataTable)
		If Not (Me.tableVALUTE Is Nothing) Then Me.tableVALUTE.InitVars()
	End Sub

	Public Class VALUTEDataTable
		Inherits DataTable
		Implements IEnumerable

		Public columnIDVALUTA As DataColumn
		Public columnNAZIVVALUTA As DataColumn
		Public columnTECAJ As DataColumn

		Friend Sub New()
			MyBase.New("VALUTE")
			InitClass()
		End Sub

		Public Default ReadOnly Property Item(ByVal index As Integer) As VALUTERow
			Get
				' The cast succeeds because every row this table creates is a VALUTERow. An index
				' outside 0 to Rows.Count - 1 throws.
				Return CType(Me.Rows(index), VALUTERow)
			End Get
		End Property

		Public Sub AddVALUTERow(ByVal row As VALUTERow)
			' The row must come from NewVALUTERow of this same table. A duplicate IDVALUTA is
			' refused by the primary key set in InitClass.
			Me.Rows.Add(row)
		End Sub

		Public Function NewVALUTERow() As VALUTERow
			' NewRow calls the NewRowFromBuilder override below, which is what makes this cast
			' valid.
			Return CType(Me.NewRow, VALUTERow)
		End Function

		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			Dim cln As VALUTEDataTable = CType(MyBase.Clone, VALUTEDataTable)
			cln.InitVars()
			Return cln
		End Function

		Friend Sub InitVars()
			' The columns are looked up by name, so the fields match the columns of whichever
			' table instance calls this, such as a clone.
			columnIDVALUTA = Columns("IDVALUTA")
			columnNAZIVVALUTA = Columns("NAZIVVALUTA")
			columnTECAJ = Columns("TECAJ")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to are
		''' filled by the adapter when it reads or saves a row.
		''' </summary>
		Private Sub InitClass()
			columnIDVALUTA = New DataColumn("IDVALUTA", GetType(System.Int32), "", MappingType.Element)
			columnIDVALUTA.AllowDBNull = False
			Columns.Add(columnIDVALUTA)
			columnNAZIVVALUTA = New DataColumn("NAZIVVALUTA", GetType(System.String), "", MappingType.Element)
			' Setting a string longer than 50 characters into this column throws
			' ArgumentException.
			columnNAZIVVALUTA.MaxLength = 50
			Columns.Add(columnNAZIVVALUTA)
			columnTECAJ = New DataColumn("TECAJ", GetType(System.Decimal), "", MappingType.Element)
			Columns.Add(columnTECAJ)
			' With this key, Rows.Find works on IDVALUTA, and adding a second row with the same
			' value throws ConstraintException.
			Me.PrimaryKey = New DataColumn() {columnIDVALUTA}
			ExtendedProperties.Add("LevelName", "VALUTE")
		End Sub

		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			' This override makes every row of the table a VALUTERow, so the casts in Item and
			' NewVALUTERow hold.
			Return New VALUTERow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(VALUTERow)
		End Function
	End Class

	Public Class VALUTERow
		Inherits DataRow

		Public tableVALUTE As VALUTEDataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			' The row keeps its owning table typed, so that table is reachable without a cast.
			tableVALUTE = CType(Me.Table, VALUTEDataTable)
		End Sub
	End Class
End Class
