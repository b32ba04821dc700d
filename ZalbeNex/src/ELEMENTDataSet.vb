''' <summary>
''' Typed data set of Elementi (ELEMENT): the one table ELEMENT, keyed by IDELEMENT.
''' </summary>
<System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class ELEMENTDataSet
	Inherits DataSet

	''' <summary>
	''' Set by InitClass when the data set is built and set again by InitVars on a clone, so it
	''' always points at the table held in this instance's Tables.
	''' </summary>
	Public tableELEMENT As ELEMENTDataTable

	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property ELEMENT() As ELEMENTDataTable
		Get
			' Returns Nothing only when InitVars found no table named "ELEMENT", because InitVars
			' leaves the field empty in that case.
			Return Me.tableELEMENT
		End Get
	End Property

	Public Sub New()
		MyBase.New()
		' InitClass must run here so the table exists and ELEMENT can be used as soon as the
		' object is constructed.
		InitClass()
	End Sub

	Private Sub InitClass()
		DataSetName = "ELEMENTDataSet"
		Me.Namespace = "http://www.tempuri.org/ELEMENT"
		tableELEMENT = New ELEMENTDataTable()
		' Once added, the table belongs to this data set, and a DataTable can belong to only one
		' data set at a time.
		Tables.Add(tableELEMENT)
		' ExtendedProperties is a keyed collection, and Add throws on a duplicate key, so these
		' entries rely on InitClass being called only once per instance.
		ExtendedProperties.Add("DataAdapterName", "ELEMENTDataAdapter")
		ExtendedProperties.Add("DataSetName", "ELEMENTDataSet")
		ExtendedProperties.Add("DataAdapterInterfaceName", "IELEMENTDataAdapter")
		ExtendedProperties.Add("ObjectName", "ELEMENT")
		ExtendedProperties.Add("ObjectDescription", "Elementi")
		ExtendedProperties.Add("NameSpace", "ZalbeNex")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		' The cast works because the base clone creates an instance of the runtime type, which
		' here is ELEMENTDataSet.
		Dim cln As ELEMENTDataSet = CType(MyBase.Clone, ELEMENTDataSet)
		' Without this step, tableELEMENT on the clone would stay bound to a table other than the
		' one in the clone's own Tables.
		cln.InitVars()
		Return cln
	End Function

	Friend Sub InitVars()
		' Tables("ELEMENT") gives Nothing when no table has that name, which the next line guards
		' against; a table of another type with that name makes the cast throw.
		Me.tableELEMENT = CType(Me.Tables("ELEMENT"), ELEMENTDataTable)
		If Not (Me.tableELEMENT Is Nothing) Then Me.tableELEMENT.InitVars()
	End Sub

	Public Class ELEMENTDataTable
		Inherits DataTable
		Implements IEnumerable

		''' <summary>
		''' Public column fields are bound by InitClass and bound again by name in InitVars, so both
		''' methods must use the same column names.
		''' </summary>
		Public columnIDELEMENT As DataColumn
		Public columnNAZIVELEMENT As DataColumn
		Public columnIDVRSTAELEMENTA As DataColumn
		Public columnIDOSNOVAOSIGURANJA As DataColumn
		Public columnPOSTOTAK As DataColumn
		Public columnMOELEMENT As DataColumn
		Public columnPOELEMENT As DataColumn
		Public columnMZELEMENT As DataColumn
		Public columnPZELEMENT As DataColumn
		Public columnSIFRAOPISAPLACANJAELEMENT As DataColumn
		Public columnOPISPLACANJAELEMENT As DataColumn
		Public columnPOSTAVLJAMZPZSVIMVIRMANIMA As DataColumn
		Public columnZBRAJASATEUFONDSATI As DataColumn
		Public columnNAZIVVRSTAELEMENT As DataColumn
		Public columnNAZIVOSNOVAOSIGURANJA As DataColumn
		Public columnRAZDOBLJESESMIJEPREKLAPATI As DataColumn

		Friend Sub New()
			' The name "ELEMENT" is the key the data set's InitVars uses to find this table after
			' a clone.
			MyBase.New("ELEMENT")
			InitClass()
		End Sub

		Public ReadOnly Property RAZDOBLJESESMIJEPREKLAPATIColumn() As DataColumn
			Get
				Return Me.columnRAZDOBLJESESMIJEPREKLAPATI
			End Get
		End Property

		Public ReadOnly Property NAZIVVRSTAELEMENTColumn() As DataColumn
			Get
				Return Me.columnNAZIVVRSTAELEMENT
			End Get
		End Property

		Public ReadOnly Property NAZIVOSNOVAOSIGURANJAColumn() As DataColumn
			Get
				Return Me.columnNAZIVOSNOVAOSIGURANJA
			End Get
		End Property

		Public ReadOnly Property IDVRSTAELEMENTAColumn() As DataColumn
			Get
				Return Me.columnIDVRSTAELEMENTA
			End Get
		End Property

		Public ReadOnly Property IDOSNOVAOSIGURANJAColumn() As DataColumn
			Get
				Return Me.columnIDOSNOVAOSIGURANJA
			End Get
		End Property

		Public Default ReadOnly Property Item(ByVal index As Integer) As ELEMENTRow
			Get
				' Rows(index) throws when index is outside 0 to Count-1, and the cast holds
				' because NewRowFromBuilder makes every row an ELEMENTRow.
				Return CType(Me.Rows(index), ELEMENTRow)
			End Get
		End Property

		Public Sub AddELEMENTRow(ByVal row As ELEMENTRow)
			' Rows.Add throws when IDELEMENT is null or repeats a key already in the table, and
			' also when the row was created by a different table.
			Me.Rows.Add(row)
		End Sub

		Public Function NewELEMENTRow() As ELEMENTRow
			' NewRow goes through NewRowFromBuilder, so the result is an ELEMENTRow; the row stays
			' detached until AddELEMENTRow adds it.
			Return CType(Me.NewRow, ELEMENTRow)
		End Function

		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			' Enumeration yields the rows as plain objects, so callers cast each item to
			' ELEMENTRow.
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			Dim cln As ELEMENTDataTable = CType(MyBase.Clone, ELEMENTDataTable)
			cln.InitVars()
			Return cln
		End Function

		Friend Sub InitVars()
			' Columns(name) gives Nothing for a name that is absent, and a mismatch here would
			' leave that field empty without any error.
			columnIDELEMENT = Columns("IDELEMENT")
			columnNAZIVELEMENT = Columns("NAZIVELEMENT")
			columnIDVRSTAELEMENTA = Columns("IDVRSTAELEMENTA")
			columnIDOSNOVAOSIGURANJA = Columns("IDOSNOVAOSIGURANJA")
			columnPOSTOTAK = Columns("POSTOTAK")
			columnMOELEMENT = Columns("MOELEMENT")
			columnPOELEMENT = Columns("POELEMENT")
			columnMZELEMENT = Columns("MZELEMENT")
			columnPZELEMENT = Columns("PZELEMENT")
			columnSIFRAOPISAPLACANJAELEMENT = Columns("SIFRAOPISAPLACANJAELEMENT")
			columnOPISPLACANJAELEMENT = Columns("OPISPLACANJAELEMENT")
			columnPOSTAVLJAMZPZSVIMVIRMANIMA = Columns("POSTAVLJAMZPZSVIMVIRMANIMA")
			columnZBRAJASATEUFONDSATI = Columns("ZBRAJASATEUFONDSATI")
			columnNAZIVVRSTAELEMENT = Columns("NAZIVVRSTAELEMENT")
			columnNAZIVOSNOVAOSIGURANJA = Columns("NAZIVOSNOVAOSIGURANJA")
			columnRAZDOBLJESESMIJEPREKLAPATI = Columns("RAZDOBLJESESMIJEPREKLAPATI")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to are
		''' filled by the adapter when it reads or saves a row.
		''' </summary>
		Private Sub InitClass()
			' The empty expression means the column stores values and does not compute them;
			' MappingType.Element writes it as an XML element.
			columnIDELEMENT = New DataColumn("IDELEMENT", GetType(System.Int32), "", MappingType.Element)
			columnIDELEMENT.AllowDBNull = False
			Columns.Add(columnIDELEMENT)
			columnNAZIVELEMENT = New DataColumn("NAZIVELEMENT", GetType(System.String), "", MappingType.Element)
			' Assigning a string longer than MaxLength throws, so a 51-character name is rejected
			' while a 50-character name is accepted.
			columnNAZIVELEMENT.MaxLength = 50
			Columns.Add(columnNAZIVELEMENT)
			columnIDVRSTAELEMENTA = New DataColumn("IDVRSTAELEMENTA", GetType(System.Int32), "", MappingType.Element)
			Columns.Add(columnIDVRSTAELEMENTA)
			columnIDOSNOVAOSIGURANJA = New DataColumn("IDOSNOVAOSIGURANJA", GetType(System.String), "", MappingType.Element)
			columnIDOSNOVAOSIGURANJA.MaxLength = 2
			Columns.Add(columnIDOSNOVAOSIGURANJA)
			columnPOSTOTAK = New DataColumn("POSTOTAK", GetType(System.Decimal), "", MappingType.Element)
			Columns.Add(columnPOSTOTAK)
			columnMOELEMENT = New DataColumn("MOELEMENT", GetType(System.String), "", MappingType.Element)
			columnMOELEMENT.MaxLength = 2
			Columns.Add(columnMOELEMENT)
			columnPOELEMENT = New DataColumn("POELEMENT", GetType(System.String), "", MappingType.Element)
			columnPOELEMENT.MaxLength = 22
			Columns.Add(columnPOELEMENT)
			columnMZELEMENT = New DataColumn("MZELEMENT", GetType(System.String), "", MappingType.Element)
			columnMZELEMENT.MaxLength = 2
			Columns.Add(columnMZELEMENT)
			columnPZELEMENT = New DataColumn("PZELEMENT", GetType(System.String), "", MappingType.Element)
			columnPZELEMENT.MaxLength = 22
			Columns.Add(columnPZELEMENT)
			columnSIFRAOPISAPLACANJAELEMENT = New DataColumn("SIFRAOPISAPLACANJAELEMENT", GetType(System.String), "", MappingType.Element)
			columnSIFRAOPISAPLACANJAELEMENT.MaxLength = 2
			Columns.Add(columnSIFRAOPISAPLACANJAELEMENT)
			columnOPISPLACANJAELEMENT = New DataColumn("OPISPLACANJAELEMENT", GetType(System.String), "", MappingType.Element)
			columnOPISPLACANJAELEMENT.MaxLength = 36
			Columns.Add(columnOPISPLACANJAELEMENT)
			columnPOSTAVLJAMZPZSVIMVIRMANIMA = New DataColumn("POSTAVLJAMZPZSVIMVIRMANIMA", GetType(System.Boolean), "", MappingType.Element)
			Columns.Add(columnPOSTAVLJAMZPZSVIMVIRMANIMA)
			columnZBRAJASATEUFONDSATI = New DataColumn("ZBRAJASATEUFONDSATI", GetType(System.Boolean), "", MappingType.Element)
			Columns.Add(columnZBRAJASATEUFONDSATI)
			columnNAZIVVRSTAELEMENT = New DataColumn("NAZIVVRSTAELEMENT", GetType(System.String), "", MappingType.Element)
			columnNAZIVVRSTAELEMENT.MaxLength = 50
			Columns.Add(columnNAZIVVRSTAELEMENT)
			columnNAZIVOSNOVAOSIGURANJA = New DataColumn("NAZIVOSNOVAOSIGURANJA", GetType(System.String), "", MappingType.Element)
			columnNAZIVOSNOVAOSIGURANJA.MaxLength = 100
			Columns.Add(columnNAZIVOSNOVAOSIGURANJA)
			columnRAZDOBLJESESMIJEPREKLAPATI = New DataColumn("RAZDOBLJESESMIJEPREKLAPATI", GetType(System.Boolean), "", MappingType.Element)
			Columns.Add(columnRAZDOBLJESESMIJEPREKLAPATI)
			' The primary key enforces uniqueness of IDELEMENT and lets Rows.Find look up a row by
			' that value.
			Me.PrimaryKey = New DataColumn() {columnIDELEMENT}
			ExtendedProperties.Add("LevelName", "ELEMENT")
		End Sub

		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			' Every row the table creates goes through this method, which is why the casts in Item
			' and NewELEMENTRow succeed.
			Return New ELEMENTRow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(ELEMENTRow)
		End Function
	End Class

	Public Class ELEMENTRow
		Inherits DataRow

		''' <summary>
		''' This field caches the owning table once, so the properties can reach the column fields
		''' without casting Me.Table on each access.
		''' </summary>
		Public tableELEMENT As ELEMENTDataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			tableELEMENT = CType(Me.Table, ELEMENTDataTable)
		End Sub

		Public Property NAZIVELEMENT() As String
			Get
				Try
					' A null cell holds DBNull, which cannot be cast to String; for example,
					' reading NAZIVELEMENT on a new row where it was never set lands in the Catch.
					Return CType(Me(Me.tableELEMENT.columnNAZIVELEMENT), String)
				Catch e As InvalidCastException
					' The original cast exception is kept as the inner exception, so the cause can
					' still be traced.
					Throw New StrongTypingException("Cannot get value NAZIVELEMENT because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As String)
				' The value is checked against the column's MaxLength of 50, and a longer string
				' throws here.
				Me(Me.tableELEMENT.columnNAZIVELEMENT) = Value
			End Set
		End Property
	End Class
End Class
