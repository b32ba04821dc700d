''' <summary>
''' Typed data set of Doprinosi (DOPRINOS): the one table DOPRINOS, keyed by IDDOPRINOS.
''' </summary>
<System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class DOPRINOSDataSet
	Inherits DataSet

	''' <summary>
	''' The set's only table. InitClass creates it and InitVars binds it again after a clone, so it
	''' points into this instance's own Tables collection.
	''' </summary>
	Public tableDOPRINOS As DOPRINOSDataTable

	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property DOPRINOS() As DOPRINOSDataTable
		Get
			' Returns the field as it stands. After a clone it is the copy's table only because
			' Clone calls InitVars.
			Return Me.tableDOPRINOS
		End Get
	End Property

	Public Sub New()
		MyBase.New()
		' InitClass must run only once per instance: ExtendedProperties is a hashtable, so adding
		' the same keys a second time would throw ArgumentException.
		InitClass()
	End Sub

	Private Sub InitClass()
		DataSetName = "DOPRINOSDataSet"
		Me.Namespace = "http://www.tempuri.org/DOPRINOS"
		tableDOPRINOS = New DOPRINOSDataTable()
		' The table must stay in Tables under the name "DOPRINOS", because InitVars finds it again
		' by that name after a clone.
		Tables.Add(tableDOPRINOS)
		' Extended properties are plain key/value metadata, carried into the XML schema when the
		' data set writes one.
		ExtendedProperties.Add("DataAdapterName", "DOPRINOSDataAdapter")
		ExtendedProperties.Add("DataSetName", "DOPRINOSDataSet")
		ExtendedProperties.Add("DataAdapterInterfaceName", "IDOPRINOSDataAdapter")
		ExtendedProperties.Add("ObjectName", "DOPRINOS")
		ExtendedProperties.Add("ObjectDescription", "Doprinosi")
		ExtendedProperties.Add("NameSpace", "ZalbeNex")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		' The cast holds because the base clone creates an object of the same runtime class as
		' this one.
		Dim cln As DOPRINOSDataSet = CType(MyBase.Clone, DOPRINOSDataSet)
		cln.InitVars()
		Return cln
	End Function

	Friend Sub InitVars()
		' Tables(name) gives Nothing when no table has that name; the guard below allows for that
		' and leaves the field Nothing.
		Me.tableDOPRINOS = CType(Me.Tables("DOPRINOS"), DOPRINOSDataTable)
		If Not (Me.tableDOPRINOS Is Nothing) Then Me.tableDOPRINOS.InitVars()
	End Sub

	''' <summary>
	''' Holds the rows of DOPRINOS. Each row it creates is a DOPRINOSRow, and its public column
	''' fields give direct access to the columns without looking them up by name.
	''' </summary>
	Public Class DOPRINOSDataTable
		Inherits DataTable
		Implements IEnumerable

		''' <summary>
		''' The column fields are set in two places: by InitClass when the table is built, and by
		''' InitVars, which finds them by name after a clone.
		''' </summary>
		Public columnIDDOPRINOS As DataColumn
		Public columnNAZIVDOPRINOS As DataColumn
		Public columnIDVRSTADOPRINOS As DataColumn
		Public columnSTOPA As DataColumn
		Public columnMODOPRINOS As DataColumn
		Public columnPODOPRINOS As DataColumn
		Public columnMZDOPRINOS As DataColumn
		Public columnPZDOPRINOS As DataColumn
		Public columnPRIMATELJDOPRINOS1 As DataColumn
		Public columnPRIMATELJDOPRINOS2 As DataColumn
		Public columnSIFRAOPISAPLACANJADOPRINOS As DataColumn
		Public columnOPISPLACANJADOPRINOS As DataColumn
		Public columnVBDIDOPRINOS As DataColumn
		Public columnZRNDOPRINOS As DataColumn
		Public columnMINDOPRINOS As DataColumn
		Public columnMAXDOPRINOS As DataColumn
		Public columnVRIJEDIOD As DataColumn
		Public columnVRIJEDIDO As DataColumn
		Public columnNAZIVVRSTADOPRINOS As DataColumn

		''' <summary>
		''' Friend, so only this assembly builds the table. "DOPRINOS" is the name InitVars looks up
		''' in the data set.
		''' </summary>
		Friend Sub New()
			MyBase.New("DOPRINOS")
			InitClass()
		End Sub

		''' <summary>
		''' Only this column and IDVRSTADOPRINOS have accessor properties; the others are reached
		''' through the public fields.
		''' </summary>
		Public ReadOnly Property NAZIVVRSTADOPRINOSColumn() As DataColumn
			Get
				Return Me.columnNAZIVVRSTADOPRINOS
			End Get
		End Property

		Public ReadOnly Property IDVRSTADOPRINOSColumn() As DataColumn
			Get
				Return Me.columnIDVRSTADOPRINOS
			End Get
		End Property

		Public Default ReadOnly Property Item(ByVal index As Integer) As DOPRINOSRow
			Get
				' The index runs over Rows in their order, including rows marked Deleted before
				' AcceptChanges. An index outside 0 to Rows.Count - 1 throws
				' IndexOutOfRangeException.
				Return CType(Me.Rows(index), DOPRINOSRow)
			End Get
		End Property

		Public Sub AddDOPRINOSRow(ByVal row As DOPRINOSRow)
			' IDDOPRINOS is the primary key and refuses nulls. Adding a row whose key is already
			' present throws ConstraintException, and adding one with no key throws
			' NoNullAllowedException.
			Me.Rows.Add(row)
		End Sub

		Public Function NewDOPRINOSRow() As DOPRINOSRow
			' The new row is detached: it belongs to no Rows collection until it is passed to
			' AddDOPRINOSRow.
			Return CType(Me.NewRow, DOPRINOSRow)
		End Function

		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			' Enumerates every entry in Rows, so For Each over the table also meets rows in the
			' Deleted state.
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			' The copy has the schema but no rows. InitVars points its column fields at its own
			' columns instead of the source's.
			Dim cln As DOPRINOSDataTable = CType(MyBase.Clone, DOPRINOSDataTable)
			cln.InitVars()
			Return cln
		End Function

		Friend Sub InitVars()
			' Columns(name) gives Nothing for an unknown name, so a column renamed in InitClass
			' must be renamed here too.
			columnIDDOPRINOS = Columns("IDDOPRINOS")
			columnNAZIVDOPRINOS = Columns("NAZIVDOPRINOS")
			columnIDVRSTADOPRINOS = Columns("IDVRSTADOPRINOS")
			columnSTOPA = Columns("STOPA")
			columnMODOPRINOS = Columns("MODOPRINOS")
			columnPODOPRINOS = Columns("PODOPRINOS")
			columnMZDOPRINOS = Columns("MZDOPRINOS")
			columnPZDOPRINOS = Columns("PZDOPRINOS")
			columnPRIMATELJDOPRINOS1 = Columns("PRIMATELJDOPRINOS1")
			columnPRIMATELJDOPRINOS2 = Columns("PRIMATELJDOPRINOS2")
			columnSIFRAOPISAPLACANJADOPRINOS = Columns("SIFRAOPISAPLACANJADOPRINOS")
			columnOPISPLACANJADOPRINOS = Columns("OPISPLACANJADOPRINOS")
			columnVBDIDOPRINOS = Columns("VBDIDOPRINOS")
			columnZRNDOPRINOS = Columns("ZRNDOPRINOS")
			columnMINDOPRINOS = Columns("MINDOPRINOS")
			columnMAXDOPRINOS = Columns("MAXDOPRINOS")
			columnVRIJEDIOD = Columns("VRIJEDIOD")
			columnVRIJEDIDO = Columns("VRIJEDIDO")
			columnNAZIVVRSTADOPRINOS = Columns("NAZIVVRSTADOPRINOS")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to are
		''' filled by the adapter when it reads or saves a row.
		''' </summary>
		Private Sub InitClass()
			' Int32 key. With AllowDBNull False, a row with no IDDOPRINOS is refused when it is
			' added.
			columnIDDOPRINOS = New DataColumn("IDDOPRINOS", GetType(System.Int32), "", MappingType.Element)
			columnIDDOPRINOS.AllowDBNull = False
			Columns.Add(columnIDDOPRINOS)
			columnNAZIVDOPRINOS = New DataColumn("NAZIVDOPRINOS", GetType(System.String), "", MappingType.Element)
			' MaxLength makes setting a longer string throw ArgumentException; for example, a
			' 51-character NAZIVDOPRINOS is refused.
			columnNAZIVDOPRINOS.MaxLength = 50
			Columns.Add(columnNAZIVDOPRINOS)
			columnIDVRSTADOPRINOS = New DataColumn("IDVRSTADOPRINOS", GetType(System.Int32), "", MappingType.Element)
			Columns.Add(columnIDVRSTADOPRINOS)
			columnSTOPA = New DataColumn("STOPA", GetType(System.Decimal), "", MappingType.Element)
			Columns.Add(columnSTOPA)
			columnMODOPRINOS = New DataColumn("MODOPRINOS", GetType(System.String), "", MappingType.Element)
			columnMODOPRINOS.MaxLength = 2
			Columns.Add(columnMODOPRINOS)
			columnPODOPRINOS = New DataColumn("PODOPRINOS", GetType(System.String), "", MappingType.Element)
			columnPODOPRINOS.MaxLength = 22
			Columns.Add(columnPODOPRINOS)
			columnMZDOPRINOS = New DataColumn("MZDOPRINOS", GetType(System.String), "", MappingType.Element)
			columnMZDOPRINOS.MaxLength = 2
			Columns.Add(columnMZDOPRINOS)
			columnPZDOPRINOS = New DataColumn("PZDOPRINOS", GetType(System.String), "", MappingType.Element)
			columnPZDOPRINOS.MaxLength = 22
			Columns.Add(columnPZDOPRINOS)
			columnPRIMATELJDOPRINOS1 = New DataColumn("PRIMATELJDOPRINOS1", GetType(System.String), "", MappingType.Element)
			columnPRIMATELJDOPRINOS1.MaxLength = 20
			Columns.Add(columnPRIMATELJDOPRINOS1)
			columnPRIMATELJDOPRINOS2 = New DataColumn("PRIMATELJDOPRINOS2", GetType(System.String), "", MappingType.Element)
			columnPRIMATELJDOPRINOS2.MaxLength = 20
			Columns.Add(columnPRIMATELJDOPRINOS2)
			columnSIFRAOPISAPLACANJADOPRINOS = New DataColumn("SIFRAOPISAPLACANJADOPRINOS", GetType(System.String), "", MappingType.Element)
			columnSIFRAOPISAPLACANJADOPRINOS.MaxLength = 2
			Columns.Add(columnSIFRAOPISAPLACANJADOPRINOS)
			columnOPISPLACANJADOPRINOS = New DataColumn("OPISPLACANJADOPRINOS", GetType(System.String), "", MappingType.Element)
			columnOPISPLACANJADOPRINOS.MaxLength = 36
			Columns.Add(columnOPISPLACANJADOPRINOS)
			columnVBDIDOPRINOS = New DataColumn("VBDIDOPRINOS", GetType(System.String), "", MappingType.Element)
			columnVBDIDOPRINOS.MaxLength = 7
			Columns.Add(columnVBDIDOPRINOS)
			columnZRNDOPRINOS = New DataColumn("ZRNDOPRINOS", GetType(System.String), "", MappingType.Element)
			columnZRNDOPRINOS.MaxLength = 10
			Columns.Add(columnZRNDOPRINOS)
			columnMINDOPRINOS = New DataColumn("MINDOPRINOS", GetType(System.Decimal), "", MappingType.Element)
			Columns.Add(columnMINDOPRINOS)
			columnMAXDOPRINOS = New DataColumn("MAXDOPRINOS", GetType(System.Decimal), "", MappingType.Element)
			Columns.Add(columnMAXDOPRINOS)
			' VRIJEDIOD and VRIJEDIDO are plain DateTime columns; nothing in the table checks that
			' one comes before the other.
			columnVRIJEDIOD = New DataColumn("VRIJEDIOD", GetType(System.DateTime), "", MappingType.Element)
			Columns.Add(columnVRIJEDIOD)
			columnVRIJEDIDO = New DataColumn("VRIJEDIDO", GetType(System.DateTime), "", MappingType.Element)
			Columns.Add(columnVRIJEDIDO)
			columnNAZIVVRSTADOPRINOS = New DataColumn("NAZIVVRSTADOPRINOS", GetType(System.String), "", MappingType.Element)
			columnNAZIVVRSTADOPRINOS.MaxLength = 50
			Columns.Add(columnNAZIVVRSTADOPRINOS)
			' Set after all columns are added. The key brings a unique constraint and lets
			' Rows.Find locate a row by IDDOPRINOS.
			Me.PrimaryKey = New DataColumn() {columnIDDOPRINOS}
			ExtendedProperties.Add("LevelName", "DOPRINOS")
		End Sub

		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			' Every row made by NewRow or by loading is a DOPRINOSRow, which is what lets Item and
			' NewDOPRINOSRow cast without failing.
			Return New DOPRINOSRow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			' The base class uses this type when it builds typed arrays of rows.
			Return GetType(DOPRINOSRow)
		End Function
	End Class

	''' <summary>
	''' Row type of DOPRINOS. It has no typed properties, so values are read through the indexer
	''' with a column, for example row(table.columnSTOPA).
	''' </summary>
	Public Class DOPRINOSRow
		Inherits DataRow

		Public tableDOPRINOS As DOPRINOSDataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			' Table is already set by the builder, so the owning typed table can be cached here
			' for its column fields.
			tableDOPRINOS = CType(Me.Table, DOPRINOSDataTable)
		End Sub
	End Class
End Class
