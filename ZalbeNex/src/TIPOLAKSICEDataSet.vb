''' <summary>
''' Typed data set of Tipovi olakšica (TIPOLAKSICE): the one table TIPOLAKSICE, keyed by IDTIPOLAKSICE.
''' </summary>
<System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class TIPOLAKSICEDataSet
	Inherits DataSet

	''' <summary>
	''' InitClass binds this field in the constructor, and InitVars binds it again after a clone, so
	''' it points at the table held by this set.
	''' </summary>
	Public tableTIPOLAKSICE As TIPOLAKSICEDataTable

	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property TIPOLAKSICE() As TIPOLAKSICEDataTable
		Get
			Return Me.tableTIPOLAKSICE
		End Get
	End Property

	Public Sub New()
		MyBase.New()
		InitClass()
	End Sub

	Private Sub InitClass()
		DataSetName = "TIPOLAKSICEDataSet"
		' DataSet uses DataSetName and Namespace when writing and reading XML, so changing them
		' alters the serialized form.
		Me.Namespace = "http://www.tempuri.org/TIPOLAKSICE"
		tableTIPOLAKSICE = New TIPOLAKSICEDataTable()
		Tables.Add(tableTIPOLAKSICE)
		' These entries are metadata only; nothing in this class reads them.
		ExtendedProperties.Add("DataAdapterName", "TIPOLAKSICEDataAdapter")
		ExtendedProperties.Add("DataSetName", "TIPOLAKSICEDataSet")
		ExtendedProperties.Add("DataAdapterInterfaceName", "ITIPOLAKSICEDataAdapter")
		ExtendedProperties.Add("ObjectName", "TIPOLAKSICE")
		ExtendedProperties.Add("ObjectDescription", "Tipovi olakšica")
		ExtendedProperties.Add("NameSpace", "ZalbeNex")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		Dim cln As TIPOLAKSICEDataSet = CType(MyBase.Clone, TIPOLAKSICEDataSet)
		cln.InitVars()
		Return cln
	End Function

	Friend Sub InitVars()
		' The table is found by the name its constructor passes, "TIPOLAKSICE". If that lookup
		' fails, the field is Nothing and the column fields are left as they were.
		Me.tableTIPOLAKSICE = CType(Me.Tables("TIPOLAKSICE"), TIPOLAKSICEDataTable)
		If Not (Me.tableTIPOLAKSICE Is Nothing) Then Me.tableTIPOLAKSICE.InitVars()
	End Sub

	Public Class TIPOLAKSICEDataTable
		Inherits DataTable
		Implements IEnumerable

		Public columnIDTIPOLAKSICE As DataColumn
		Public columnNAZIVTIPOLAKSICE As DataColumn

		Friend Sub New()
			MyBase.New("TIPOLAKSICE")
			InitClass()
		End Sub

		Public Default ReadOnly Property Item(ByVal index As Integer) As TIPOLAKSICERow
			Get
				Return CType(Me.Rows(index), TIPOLAKSICERow)
			End Get
		End Property

		Public Sub AddTIPOLAKSICERow(ByVal row As TIPOLAKSICERow)
			' The primary key set in InitClass is enforced here: a second row with the same
			' IDTIPOLAKSICE throws a ConstraintException, and a row without one throws a
			' NoNullAllowedException.
			Me.Rows.Add(row)
		End Sub

		Public Function NewTIPOLAKSICERow() As TIPOLAKSICERow
			' The row is built through NewRowFromBuilder, so the cast always holds. The row stays
			' detached until it is added.
			Return CType(Me.NewRow, TIPOLAKSICERow)
		End Function

		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			' Items come from the untyped Rows enumerator as DataRow objects, deleted rows
			' included.
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			Dim cln As TIPOLAKSICEDataTable = CType(MyBase.Clone, TIPOLAKSICEDataTable)
			cln.InitVars()
			Return cln
		End Function

		Friend Sub InitVars()
			' A clone has its own new column objects, so the fields are looked up again by name.
			columnIDTIPOLAKSICE = Columns("IDTIPOLAKSICE")
			columnNAZIVTIPOLAKSICE = Columns("NAZIVTIPOLAKSICE")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to are
		''' filled by the adapter when it reads or saves a row.
		''' </summary>
		Private Sub InitClass()
			columnIDTIPOLAKSICE = New DataColumn("IDTIPOLAKSICE", GetType(System.Int32), "", MappingType.Element)
			columnIDTIPOLAKSICE.AllowDBNull = False
			Columns.Add(columnIDTIPOLAKSICE)
			columnNAZIVTIPOLAKSICE = New DataColumn("NAZIVTIPOLAKSICE", GetType(System.String), "", MappingType.Element)
			' Assigning a string over 50 characters to this column raises an ArgumentException.
			columnNAZIVTIPOLAKSICE.MaxLength = 50
			Columns.Add(columnNAZIVTIPOLAKSICE)
			' The key also places a unique constraint on IDTIPOLAKSICE.
			Me.PrimaryKey = New DataColumn() {columnIDTIPOLAKSICE}
			ExtendedProperties.Add("LevelName", "TIPOLAKSICE")
		End Sub

		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			' This makes NewRow and every other row this table creates produce TIPOLAKSICERow
			' objects.
			Return New TIPOLAKSICERow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(TIPOLAKSICERow)
		End Function
	End Class

	Public Class TIPOLAKSICERow
		Inherits DataRow

		Public tableTIPOLAKSICE As TIPOLAKSICEDataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			' Keeps the owning table in its typed form.
			tableTIPOLAKSICE = CType(Me.Table, TIPOLAKSICEDataTable)
		End Sub
	End Class
End Class
