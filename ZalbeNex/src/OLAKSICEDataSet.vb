''' <summary>
''' Typed data set of Olakšice (OLAKSICE): the one table OLAKSICE, keyed by IDOLAKSICE.
''' </summary>
<System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class OLAKSICEDataSet
	Inherits DataSet

	''' <summary>
	''' Holds the one table created in InitClass; after a clone, InitVars points it at the clone's
	''' own table instead of the source's.
	''' </summary>
	Public tableOLAKSICE As OLAKSICEDataTable

	''' <summary>
	''' Content visibility lets the designer serialize the table's contents rather than the property
	''' value itself; the property has no setter, so the table can only be replaced through the
	''' public field.
	''' </summary>
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property OLAKSICE() As OLAKSICEDataTable
		Get
			Return Me.tableOLAKSICE
		End Get
	End Property

	''' <summary>
	''' The table and its columns exist as soon as the constructor returns, so OLAKSICE is never
	''' Nothing on a newly built data set.
	''' </summary>
	Public Sub New()
		MyBase.New()
		InitClass()
	End Sub

	Private Sub InitClass()
		' DataSetName and Namespace name the root element and its namespace when the data set is
		' written to or read from XML.
		DataSetName = "OLAKSICEDataSet"
		Me.Namespace = "http://www.tempuri.org/OLAKSICE"
		tableOLAKSICE = New OLAKSICEDataTable()
		Tables.Add(tableOLAKSICE)
		' These entries are plain name and value strings stored with the data set; nothing in this
		' class reads them, and adding a key that is already present throws, so InitClass must run
		' only once per instance.
		ExtendedProperties.Add("DataAdapterName", "OLAKSICEDataAdapter")
		ExtendedProperties.Add("DataSetName", "OLAKSICEDataSet")
		ExtendedProperties.Add("DataAdapterInterfaceName", "IOLAKSICEDataAdapter")
		ExtendedProperties.Add("ObjectName", "OLAKSICE")
		ExtendedProperties.Add("ObjectDescription", "Olakšice")
		ExtendedProperties.Add("NameSpace", "ZalbeNex")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		Dim cln As OLAKSICEDataSet = CType(MyBase.Clone, OLAKSICEDataSet)
		cln.InitVars()
		Return cln
	End Function

	''' <summary>
	''' Looks the table up by its name, so a data set whose OLAKSICE table is missing or renamed
	''' leaves the field Nothing and the column lookup is skipped.
	''' </summary>
	Friend Sub InitVars()
		Me.tableOLAKSICE = CType(Me.Tables("OLAKSICE"), OLAKSICEDataTable)
		If Not (Me.tableOLAKSICE Is Nothing) Then Me.tableOLAKSICE.InitVars()
	End Sub

	''' <summary>
	''' Enumerating the table yields its rows as plain objects, so a For Each needs a cast to
	''' OLAKSICERow to reach the typed row.
	''' </summary>
	Public Class OLAKSICEDataTable
		Inherits DataTable
		Implements IEnumerable

		''' <summary>
		''' The column fields are filled in InitClass and refreshed by name in InitVars; they are
		''' public and writable, so code that reassigns one breaks the link to the real column.
		''' </summary>
		Public columnIDOLAKSICE As DataColumn
		Public columnNAZIVOLAKSICE As DataColumn
		Public columnIDGRUPEOLAKSICA As DataColumn
		Public columnIDTIPOLAKSICE As DataColumn
		Public columnIZNOSOLAKSICE As DataColumn
		Public columnMOOLAKSICA As DataColumn
		Public columnPOOLAKSICA As DataColumn
		Public columnMZOLAKSICA As DataColumn
		Public columnPZOLAKSICA As DataColumn
		Public columnVBDIOLAKSICA As DataColumn
		Public columnRZRNOLAKSICA As DataColumn
		Public columnPRIMATELJOLAKSICA1 As DataColumn
		Public columnPRIMATELJOLAKSICA2 As DataColumn
		Public columnPRIMATELJOLAKSICA3 As DataColumn
		Public columnSIFRAOPISAPLACANJAOLAKSICA As DataColumn
		Public columnOPISPLACANJAOLAKSICA As DataColumn
		Public columnNAZIVGRUPEOLAKSICA As DataColumn
		Public columnMAXIMALNIIZNOSGRUPE As DataColumn
		Public columnNAZIVTIPOLAKSICE As DataColumn

		''' <summary>
		''' Friend, so tables are created only inside this assembly; the name passed to the base is
		''' the one the data set's InitVars looks up.
		''' </summary>
		Friend Sub New()
			MyBase.New("OLAKSICE")
			InitClass()
		End Sub

		''' <summary>
		''' Only five of the nineteen columns have a property; the others are reached through their
		''' public fields.
		''' </summary>
		Public ReadOnly Property NAZIVTIPOLAKSICEColumn() As DataColumn
			Get
				Return Me.columnNAZIVTIPOLAKSICE
			End Get
		End Property

		Public ReadOnly Property NAZIVGRUPEOLAKSICAColumn() As DataColumn
			Get
				Return Me.columnNAZIVGRUPEOLAKSICA
			End Get
		End Property

		Public ReadOnly Property MAXIMALNIIZNOSGRUPEColumn() As DataColumn
			Get
				Return Me.columnMAXIMALNIIZNOSGRUPE
			End Get
		End Property

		Public ReadOnly Property IDTIPOLAKSICEColumn() As DataColumn
			Get
				Return Me.columnIDTIPOLAKSICE
			End Get
		End Property

		Public ReadOnly Property IDGRUPEOLAKSICAColumn() As DataColumn
			Get
				Return Me.columnIDGRUPEOLAKSICA
			End Get
		End Property

		''' <summary>
		''' An index outside 0 to Rows.Count - 1 throws; the cast holds because every row is built
		''' by NewRowFromBuilder.
		''' </summary>
		Public Default ReadOnly Property Item(ByVal index As Integer) As OLAKSICERow
			Get
				Return CType(Me.Rows(index), OLAKSICERow)
			End Get
		End Property

		''' <summary>
		''' Adding a row whose IDOLAKSICE is already present throws a ConstraintException, for
		''' example a second row with key 5, and a row whose key is still null is refused as well.
		''' </summary>
		Public Sub AddOLAKSICERow(ByVal row As OLAKSICERow)
			Me.Rows.Add(row)
		End Sub

		''' <summary>
		''' The row is detached: it has the column defaults but is not in Rows until AddOLAKSICERow
		''' adds it.
		''' </summary>
		Public Function NewOLAKSICERow() As OLAKSICERow
			Return CType(Me.NewRow, OLAKSICERow)
		End Function

		''' <summary>
		''' Rows marked deleted are still enumerated until AcceptChanges removes them, so callers
		''' that must skip them have to test RowState.
		''' </summary>
		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function

		''' <summary>
		''' InitVars binds the clone's column fields to the columns found by name in the clone, as
		''' the data set's Clone does for its table field.
		''' </summary>
		Public Overrides Function Clone() As DataTable
			Dim cln As OLAKSICEDataTable = CType(MyBase.Clone, OLAKSICEDataTable)
			cln.InitVars()
			Return cln
		End Function

		''' <summary>
		''' A name not found in Columns yields Nothing, so a column removed or renamed after
		''' construction leaves its field Nothing rather than throwing.
		''' </summary>
		Friend Sub InitVars()
			columnIDOLAKSICE = Columns("IDOLAKSICE")
			columnNAZIVOLAKSICE = Columns("NAZIVOLAKSICE")
			columnIDGRUPEOLAKSICA = Columns("IDGRUPEOLAKSICA")
			columnIDTIPOLAKSICE = Columns("IDTIPOLAKSICE")
			columnIZNOSOLAKSICE = Columns("IZNOSOLAKSICE")
			columnMOOLAKSICA = Columns("MOOLAKSICA")
			columnPOOLAKSICA = Columns("POOLAKSICA")
			columnMZOLAKSICA = Columns("MZOLAKSICA")
			columnPZOLAKSICA = Columns("PZOLAKSICA")
			columnVBDIOLAKSICA = Columns("VBDIOLAKSICA")
			columnRZRNOLAKSICA = Columns("RZRNOLAKSICA")
			columnPRIMATELJOLAKSICA1 = Columns("PRIMATELJOLAKSICA1")
			columnPRIMATELJOLAKSICA2 = Columns("PRIMATELJOLAKSICA2")
			columnPRIMATELJOLAKSICA3 = Columns("PRIMATELJOLAKSICA3")
			columnSIFRAOPISAPLACANJAOLAKSICA = Columns("SIFRAOPISAPLACANJAOLAKSICA")
			columnOPISPLACANJAOLAKSICA = Columns("OPISPLACANJAOLAKSICA")
			columnNAZIVGRUPEOLAKSICA = Columns("NAZIVGRUPEOLAKSICA")
			columnMAXIMALNIIZNOSGRUPE = Columns("MAXIMALNIIZNOSGRUPE")
			columnNAZIVTIPOLAKSICE = Columns("NAZIVTIPOLAKSICE")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to are
		''' filled by the adapter when it reads or saves a row.
		''' </summary>
		Private Sub InitClass()
			' Each column is added right after it is built; the order of the Columns.Add calls
			' fixes the column positions, starting with IDOLAKSICE at 0.
			columnIDOLAKSICE = New DataColumn("IDOLAKSICE", GetType(System.Int32), "", MappingType.Element)
			columnIDOLAKSICE.AllowDBNull = False
			Columns.Add(columnIDOLAKSICE)
			columnNAZIVOLAKSICE = New DataColumn("NAZIVOLAKSICE", GetType(System.String), "", MappingType.Element)
			columnNAZIVOLAKSICE.MaxLength = 100
			Columns.Add(columnNAZIVOLAKSICE)
			columnIDGRUPEOLAKSICA = New DataColumn("IDGRUPEOLAKSICA", GetType(System.Int32), "", MappingType.Element)
			Columns.Add(columnIDGRUPEOLAKSICA)
			columnIDTIPOLAKSICE = New DataColumn("IDTIPOLAKSICE", GetType(System.Int32), "", MappingType.Element)
			Columns.Add(columnIDTIPOLAKSICE)
			columnIZNOSOLAKSICE = New DataColumn("IZNOSOLAKSICE", GetType(System.Decimal), "", MappingType.Element)
			Columns.Add(columnIZNOSOLAKSICE)
			columnMOOLAKSICA = New DataColumn("MOOLAKSICA", GetType(System.String), "", MappingType.Element)
			' MaxLength is checked on assignment: setting MOOLAKSICA to a three-character string
			' throws, while two characters or fewer pass; the numeric columns have no such limit.
			columnMOOLAKSICA.MaxLength = 2
			Columns.Add(columnMOOLAKSICA)
			columnPOOLAKSICA = New DataColumn("POOLAKSICA", GetType(System.String), "", MappingType.Element)
			columnPOOLAKSICA.MaxLength = 22
			Columns.Add(columnPOOLAKSICA)
			columnMZOLAKSICA = New DataColumn("MZOLAKSICA", GetType(System.String), "", MappingType.Element)
			columnMZOLAKSICA.MaxLength = 2
			Columns.Add(columnMZOLAKSICA)
			columnPZOLAKSICA = New DataColumn("PZOLAKSICA", GetType(System.String), "", MappingType.Element)
			columnPZOLAKSICA.MaxLength = 22
			Columns.Add(columnPZOLAKSICA)
			columnVBDIOLAKSICA = New DataColumn("VBDIOLAKSICA", GetType(System.String), "", MappingType.Element)
			columnVBDIOLAKSICA.MaxLength = 7
			Columns.Add(columnVBDIOLAKSICA)
			columnRZRNOLAKSICA = New DataColumn("RZRNOLAKSICA", GetType(System.String), "", MappingType.Element)
			columnRZRNOLAKSICA.MaxLength = 10
			Columns.Add(columnRZRNOLAKSICA)
			columnPRIMATELJOLAKSICA1 = New DataColumn("PRIMATELJOLAKSICA1", GetType(System.String), "", MappingType.Element)
			columnPRIMATELJOLAKSICA1.MaxLength = 20
			Columns.Add(columnPRIMATELJOLAKSICA1)
			columnPRIMATELJOLAKSICA2 = New DataColumn("PRIMATELJOLAKSICA2", GetType(System.String), "", MappingType.Element)
			columnPRIMATELJOLAKSICA2.MaxLength = 20
			Columns.Add(columnPRIMATELJOLAKSICA2)
			columnPRIMATELJOLAKSICA3 = New DataColumn("PRIMATELJOLAKSICA3", GetType(System.String), "", MappingType.Element)
			columnPRIMATELJOLAKSICA3.MaxLength = 20
			Columns.Add(columnPRIMATELJOLAKSICA3)
			columnSIFRAOPISAPLACANJAOLAKSICA = New DataColumn("SIFRAOPISAPLACANJAOLAKSICA", GetType(System.String), "", MappingType.Element)
			columnSIFRAOPISAPLACANJAOLAKSICA.MaxLength = 2
			Columns.Add(columnSIFRAOPISAPLACANJAOLAKSICA)
			columnOPISPLACANJAOLAKSICA = New DataColumn("OPISPLACANJAOLAKSICA", GetType(System.String), "", MappingType.Element)
			columnOPISPLACANJAOLAKSICA.MaxLength = 36
			Columns.Add(columnOPISPLACANJAOLAKSICA)
			columnNAZIVGRUPEOLAKSICA = New DataColumn("NAZIVGRUPEOLAKSICA", GetType(System.String), "", MappingType.Element)
			columnNAZIVGRUPEOLAKSICA.MaxLength = 100
			Columns.Add(columnNAZIVGRUPEOLAKSICA)
			columnMAXIMALNIIZNOSGRUPE = New DataColumn("MAXIMALNIIZNOSGRUPE", GetType(System.Decimal), "", MappingType.Element)
			Columns.Add(columnMAXIMALNIIZNOSGRUPE)
			columnNAZIVTIPOLAKSICE = New DataColumn("NAZIVTIPOLAKSICE", GetType(System.String), "", MappingType.Element)
			columnNAZIVTIPOLAKSICE.MaxLength = 50
			Columns.Add(columnNAZIVTIPOLAKSICE)
			' Setting the primary key also makes IDOLAKSICE unique, which is what lets Rows.Find
			' look a row up by its key.
			Me.PrimaryKey = New DataColumn() {columnIDOLAKSICE}
			' LevelName is another plain extended property; the table's behaviour does not depend
			' on it.
			ExtendedProperties.Add("LevelName", "OLAKSICE")
		End Sub

		''' <summary>
		''' Makes NewRow, and rows created while loading, instances of OLAKSICERow, which the casts
		''' in Item and NewOLAKSICERow depend on.
		''' </summary>
		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			Return New OLAKSICERow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(OLAKSICERow)
		End Function
	End Class

	''' <summary>
	''' The typed row adds no column accessors; values are read and written through the base indexer
	''' by column name or column object.
	''' </summary>
	Public Class OLAKSICERow
		Inherits DataRow

		Public tableOLAKSICE As OLAKSICEDataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			' Me.Table is already set by the builder here, so the field holds the owning table
			' from the moment the row exists, even while it is detached.
			tableOLAKSICE = CType(Me.Table, OLAKSICEDataTable)
		End Sub
	End Class
End Class
