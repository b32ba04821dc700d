''' <summary>
''' Typed data set of Odbici drugog dohotka (DRUGIDOHODAKODBITAK): the one table DRUGIDOHODAKODBITAK, keyed by IDDRUGIDOHODAKODBITAK.
''' </summary>
<System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class DRUGIDOHODAKODBITAKDataSet
	Inherits DataSet

	''' <summary>
	''' The set's only table. InitClass creates it and InitVars binds it again after a clone.
	''' </summary>
	Public tableDRUGIDOHODAKODBITAK As DRUGIDOHODAKODBITAKDataTable

	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property DRUGIDOHODAKODBITAK() As DRUGIDOHODAKODBITAKDataTable
		Get
			Return Me.tableDRUGIDOHODAKODBITAK
		End Get
	End Property

	Public Sub New()
		MyBase.New()
		' InitClass must run once per instance; adding its ExtendedProperties keys a second time
		' would throw ArgumentException.
		InitClass()
	End Sub

	Private Sub InitClass()
		DataSetName = "DRUGIDOHODAKODBITAKDataSet"
		Me.Namespace = "http://www.tempuri.org/DRUGIDOHODAKODBITAK"
		tableDRUGIDOHODAKODBITAK = New DRUGIDOHODAKODBITAKDataTable()
		' Added under "DRUGIDOHODAKODBITAK", the name InitVars searches for after a clone.
		Tables.Add(tableDRUGIDOHODAKODBITAK)
		ExtendedProperties.Add("DataAdapterName", "DRUGIDOHODAKODBITAKDataAdapter")
		ExtendedProperties.Add("DataSetName", "DRUGIDOHODAKODBITAKDataSet")
		ExtendedProperties.Add("DataAdapterInterfaceName", "IDRUGIDOHODAKODBITAKDataAdapter")
		ExtendedProperties.Add("ObjectName", "DRUGIDOHODAKODBITAK")
		ExtendedProperties.Add("ObjectDescription", "Odbici drugog dohotka")
		ExtendedProperties.Add("NameSpace", "ZalbeNex")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		' The cast holds because the base clone creates an object of this same class.
		Dim cln As DRUGIDOHODAKODBITAKDataSet = CType(MyBase.Clone, DRUGIDOHODAKODBITAKDataSet)
		cln.InitVars()
		Return cln
	End Function

	Friend Sub InitVars()
		' Gives Nothing when the data set has no table of that name; the guard then leaves the
		' field Nothing.
		Me.tableDRUGIDOHODAKODBITAK = CType(Me.Tables("DRUGIDOHODAKODBITAK"), DRUGIDOHODAKODBITAKDataTable)
		If Not (Me.tableDRUGIDOHODAKODBITAK Is Nothing) Then Me.tableDRUGIDOHODAKODBITAK.InitVars()
	End Sub

	''' <summary>
	''' Three columns: the key, a name of up to 50 characters and a decimal rate. Rows it creates
	''' are DRUGIDOHODAKODBITAKRow.
	''' </summary>
	Public Class DRUGIDOHODAKODBITAKDataTable
		Inherits DataTable
		Implements IEnumerable

		Public columnIDDRUGIDOHODAKODBITAK As DataColumn
		Public columnNAZIVDRUGIDOHODAKODBITAK As DataColumn
		Public columnSTOPADRUGIDOHODAKODBITAK As DataColumn

		Friend Sub New()
			MyBase.New("DRUGIDOHODAKODBITAK")
			InitClass()
		End Sub

		Public Default ReadOnly Property Item(ByVal index As Integer) As DRUGIDOHODAKODBITAKRow
			Get
				' The index runs over Rows, including rows still marked Deleted. An index out of
				' range throws IndexOutOfRangeException.
				Return CType(Me.Rows(index), DRUGIDOHODAKODBITAKRow)
			End Get
		End Property

		Public Sub AddDRUGIDOHODAKODBITAKRow(ByVal row As DRUGIDOHODAKODBITAKRow)
			' A second row with the same IDDRUGIDOHODAKODBITAK throws ConstraintException, because
			' the key column is the primary key.
			Me.Rows.Add(row)
		End Sub

		Public Function NewDRUGIDOHODAKODBITAKRow() As DRUGIDOHODAKODBITAKRow
			' The row is detached until it is passed to AddDRUGIDOHODAKODBITAKRow.
			Return CType(Me.NewRow, DRUGIDOHODAKODBITAKRow)
		End Function

		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			' The copy has the schema but no rows. InitVars points the column fields at the copy's
			' own columns.
			Dim cln As DRUGIDOHODAKODBITAKDataTable = CType(MyBase.Clone, DRUGIDOHODAKODBITAKDataTable)
			cln.InitVars()
			Return cln
		End Function

		Friend Sub InitVars()
			' Columns(name) gives Nothing for an unknown name, so these names must match those
			' used in InitClass.
			columnIDDRUGIDOHODAKODBITAK = Columns("IDDRUGIDOHODAKODBITAK")
			columnNAZIVDRUGIDOHODAKODBITAK = Columns("NAZIVDRUGIDOHODAKODBITAK")
			columnSTOPADRUGIDOHODAKODBITAK = Columns("STOPADRUGIDOHODAKODBITAK")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to are
		''' filled by the adapter when it reads or saves a row.
		''' </summary>
		Private Sub InitClass()
			columnIDDRUGIDOHODAKODBITAK = New DataColumn("IDDRUGIDOHODAKODBITAK", GetType(System.Int32), "", MappingType.Element)
			columnIDDRUGIDOHODAKODBITAK.AllowDBNull = False
			Columns.Add(columnIDDRUGIDOHODAKODBITAK)
			columnNAZIVDRUGIDOHODAKODBITAK = New DataColumn("NAZIVDRUGIDOHODAKODBITAK", GetType(System.String), "", MappingType.Element)
			' Setting a string longer than 50 characters throws ArgumentException.
			columnNAZIVDRUGIDOHODAKODBITAK.MaxLength = 50
			Columns.Add(columnNAZIVDRUGIDOHODAKODBITAK)
			columnSTOPADRUGIDOHODAKODBITAK = New DataColumn("STOPADRUGIDOHODAKODBITAK", GetType(System.Decimal), "", MappingType.Element)
			Columns.Add(columnSTOPADRUGIDOHODAKODBITAK)
			' The key adds a unique constraint and lets Rows.Find look a row up by IDDOPRINOS's
			' counterpart, IDDRUGIDOHODAKODBITAK.
			Me.PrimaryKey = New DataColumn() {columnIDDRUGIDOHODAKODBITAK}
			ExtendedProperties.Add("LevelName", "DRUGIDOHODAKODBITAK")
		End Sub

		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			' Building DRUGIDOHODAKODBITAKRow here is what makes the casts in Item and
			' NewDRUGIDOHODAKODBITAKRow succeed.
			Return New DRUGIDOHODAKODBITAKRow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(DRUGIDOHODAKODBITAKRow)
		End Function
	End Class

	Public Class DRUGIDOHODAKODBITAKRow
		Inherits DataRow

		Public tableDRUGIDOHODAKODBITAK As DRUGIDOHODAKODBITAKDataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			tableDRUGIDOHODAKODBITAK = CType(Me.Table, DRUGIDOHODAKODBITAKDataTable)
		End Sub

		''' <summary>
		''' The key is the only column with a typed property; the name and rate are reached through
		''' the indexer.
		''' </summary>
		Public Property IDDRUGIDOHODAKODBITAK() As Integer
			Get
				Try
					' DBNull cannot be cast to Integer, so the InvalidCastException is rethrown as
					' a StrongTypingException that keeps it as the inner exception.
					Return CType(Me(Me.tableDRUGIDOHODAKODBITAK.columnIDDRUGIDOHODAKODBITAK), Integer)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value IDDRUGIDOHODAKODBITAK because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As Integer)
				' Setting a key that another row in the table already has throws
				' ConstraintException.
				Me(Me.tableDRUGIDOHODAKODBITAK.columnIDDRUGIDOHODAKODBITAK) = Value
			End Set
		End Property
	End Class
End Class
