''' <summary>
''' Typed data set of Djelatnici (DJELATNIK): the table DJELATNIK.
''' </summary>
<Serializable(), System.ComponentModel.DesignerAttribute("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class DJELATNIKDataSet
	Inherits DataSet

	''' <summary>
	''' Set by InitClass for a new set and bound again by InitVars after cloning. The DJELATNIK
	''' property returns this field as it stands.
	''' </summary>
	Public tableDJELATNIK As DJELATNIKDataTable

	''' <summary>
	''' Content visibility makes the designer serialize the table's contents rather than replace the
	''' table object.
	''' </summary>
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property DJELATNIK() As DJELATNIKDataTable
		Get
			Return Me.tableDJELATNIK
		End Get
	End Property

	''' <summary>
	''' The table and its columns are built here, so the set is ready to fill as soon as it is
	''' constructed.
	''' </summary>
	Public Sub New()
		MyBase.New()
		InitClass()
	End Sub

	''' <summary>
	''' ExtendedProperties.Add throws on a duplicate key, so this runs once per instance. The cache
	''' keys its entries by ObjectName and skips data sets whose DataChangeFrequency is PrettyOften.
	''' </summary>
	Private Sub InitClass()
		Me.DataSetName = "DJELATNIKDataSet"
		Me.Namespace = "http://www.tempuri.org/DJELATNIK"
		' The table has to be in Tables under the name DJELATNIK, because InitVars finds it again
		' by that name in a clone.
		tableDJELATNIK = New DJELATNIKDataTable()
		Me.Tables.Add(tableDJELATNIK)
		Me.ExtendedProperties.Add("DataAdapterName", "DJELATNIKDataAdapter")
		Me.ExtendedProperties.Add("DataSetName", "DJELATNIKDataSet")
		Me.ExtendedProperties.Add("DataAdapterInterfaceName", "IDJELATNIKDataAdapter")
		Me.ExtendedProperties.Add("ObjectName", "DJELATNIK")
		Me.ExtendedProperties.Add("ObjectDescription", "Djelatnici")
		Me.ExtendedProperties.Add("NameSpace", "NorveLio")
		Me.ExtendedProperties.Add("DataChangeFrequency", "PrettyOften")
		Me.ExtendedProperties.Add("CachePriority", "Medium")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		' The cast holds because the base clone makes an instance of this same class.
		Dim cln As DJELATNIKDataSet = CType(MyBase.Clone, DJELATNIKDataSet)
		cln.InitVars()
		Return cln
	End Function

	Friend Sub InitVars()
		' If the set holds no table named DJELATNIK, the field is left Nothing and the null check
		' skips the column binding.
		Me.tableDJELATNIK = CType(Me.Tables("DJELATNIK"), DJELATNIKDataTable)
		If Not (Me.tableDJELATNIK Is Nothing) Then Me.tableDJELATNIK.InitVars()
	End Sub

	<Serializable()> Public Class DJELATNIKDataTable
		Inherits DataTable
		Implements IEnumerable

		''' <summary>
		''' These column fields let the row class reach its values by column object instead of
		''' looking up a name on each access.
		''' </summary>
		Public columnIDDJELATNIK As DataColumn
		Public columnADRESA As DataColumn
		Public columnEMAIL As DataColumn
		Public columnIME As DataColumn
		Public columnJMBG As DataColumn
		Public columnKUCNI As DataColumn
		Public columnMOBITEL As DataColumn
		Public columnOIB As DataColumn
		Public columnTELEFAX As DataColumn
		Public columnTELEFON As DataColumn
		Public columnTITULA As DataColumn
		Public columnZANIMANJE As DataColumn

		Friend Sub New()
			MyBase.New("DJELATNIK")
			InitClass()
		End Sub

		''' <summary>
		''' Here the columns come from the serialized data, so only their fields are bound. Calling
		''' InitClass would add each column a second time and throw on the duplicate name.
		''' </summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			InitVars()
		End Sub

		Public Default ReadOnly Property Item(ByVal index As Integer) As DJELATNIKRow
			Get
				' An index outside 0 to Rows.Count - 1 throws from Rows. The cast holds because
				' NewRowFromBuilder makes every row of this table a DJELATNIKRow.
				Return CType(Me.Rows(index), DJELATNIKRow)
			End Get
		End Property

		Public Sub AddDJELATNIKRow(ByVal row As DJELATNIKRow)
			' Add throws if the row belongs to another table, if IDDJELATNIK is still null, or if
			' its value is already in the table, which the primary key forbids.
			Me.Rows.Add(row)
		End Sub

		Public Function NewDJELATNIKRow() As DJELATNIKRow
			' The row stays detached until AddDJELATNIKRow is called. Its key must be set first,
			' because IDDJELATNIK has no auto-increment and refuses nulls.
			Return CType(Me.NewRow, DJELATNIKRow)
		End Function

		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			' Rows come out typed as DataRow, so callers cast them to DJELATNIKRow or use Item.
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			Dim cln As DJELATNIKDataTable = CType(MyBase.Clone, DJELATNIKDataTable)
			cln.InitVars()
			Return cln
		End Function

		Protected Overrides Function CreateInstance() As DataTable
			' Base Clone and Copy call this to create the new table, which is why the casts to
			' DJELATNIKDataTable succeed.
			Return New DJELATNIKDataTable()
		End Function

		Friend Sub InitVars()
			' Each column is looked up by name, so a missing column leaves its field Nothing
			' instead of throwing.
			columnIDDJELATNIK = Columns("IDDJELATNIK")
			columnADRESA = Columns("ADRESA")
			columnEMAIL = Columns("EMAIL")
			columnIME = Columns("IME")
			columnJMBG = Columns("JMBG")
			columnKUCNI = Columns("KUCNI")
			columnMOBITEL = Columns("MOBITEL")
			columnOIB = Columns("OIB")
			columnTELEFAX = Columns("TELEFAX")
			columnTELEFON = Columns("TELEFON")
			columnTITULA = Columns("TITULA")
			columnZANIMANJE = Columns("ZANIMANJE")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to, and
		''' the amounts worked out from a row's values, are filled by the adapter when it reads a row.
		''' </summary>
		Private Sub InitClass()
			columnIDDJELATNIK = New DataColumn("IDDJELATNIK", GetType(System.Int32), "", MappingType.Element)
			' AllowDBNull is off and, unlike the BLGVRSTEDOK key, there is no auto-increment, so
			' every new row needs an explicit IDDJELATNIK.
			columnIDDJELATNIK.AllowDBNull = False
			columnIDDJELATNIK.ExtendedProperties.Add("Vallevan.InternalName", "IDDJELATNIK")
			Me.Columns.Add(columnIDDJELATNIK)
			columnADRESA = New DataColumn("ADRESA", GetType(System.String), "", MappingType.Element)
			' Assigning a string longer than MaxLength throws; for example, a 151-character
			' address is refused here.
			columnADRESA.MaxLength = 150
			columnADRESA.ExtendedProperties.Add("Vallevan.InternalName", "ADRESA")
			Me.Columns.Add(columnADRESA)
			columnEMAIL = New DataColumn("EMAIL", GetType(System.String), "", MappingType.Element)
			columnEMAIL.MaxLength = 100
			columnEMAIL.ExtendedProperties.Add("Vallevan.InternalName", "EMAIL")
			Me.Columns.Add(columnEMAIL)
			columnIME = New DataColumn("IME", GetType(System.String), "", MappingType.Element)
			columnIME.MaxLength = 100
			columnIME.ExtendedProperties.Add("Vallevan.InternalName", "IME")
			Me.Columns.Add(columnIME)
			columnJMBG = New DataColumn("JMBG", GetType(System.String), "", MappingType.Element)
			' JMBG holds at most 13 characters and OIB, below, at most 11. Longer values are
			' refused on assignment, and shorter ones are stored as given.
			columnJMBG.MaxLength = 13
			columnJMBG.ExtendedProperties.Add("Vallevan.InternalName", "JMBG")
			Me.Columns.Add(columnJMBG)
			columnKUCNI = New DataColumn("KUCNI", GetType(System.String), "", MappingType.Element)
			columnKUCNI.MaxLength = 50
			columnKUCNI.ExtendedProperties.Add("Vallevan.InternalName", "KUCNI")
			Me.Columns.Add(columnKUCNI)
			columnMOBITEL = New DataColumn("MOBITEL", GetType(System.String), "", MappingType.Element)
			columnMOBITEL.MaxLength = 50
			columnMOBITEL.ExtendedProperties.Add("Vallevan.InternalName", "MOBITEL")
			Me.Columns.Add(columnMOBITEL)
			columnOIB = New DataColumn("OIB", GetType(System.String), "", MappingType.Element)
			columnOIB.MaxLength = 11
			columnOIB.ExtendedProperties.Add("Vallevan.InternalName", "OIB")
			Me.Columns.Add(columnOIB)
			columnTELEFAX = New DataColumn("TELEFAX", GetType(System.String), "", MappingType.Element)
			columnTELEFAX.MaxLength = 50
			columnTELEFAX.ExtendedProperties.Add("Vallevan.InternalName", "TELEFAX")
			Me.Columns.Add(columnTELEFAX)
			columnTELEFON = New DataColumn("TELEFON", GetType(System.String), "", MappingType.Element)
			columnTELEFON.MaxLength = 50
			columnTELEFON.ExtendedProperties.Add("Vallevan.InternalName", "TELEFON")
			Me.Columns.Add(columnTELEFON)
			columnTITULA = New DataColumn("TITULA", GetType(System.String), "", MappingType.Element)
			columnTITULA.MaxLength = 13
			columnTITULA.ExtendedProperties.Add("Vallevan.InternalName", "TITULA")
			Me.Columns.Add(columnTITULA)
			columnZANIMANJE = New DataColumn("ZANIMANJE", GetType(System.String), "", MappingType.Element)
			columnZANIMANJE.MaxLength = 50
			columnZANIMANJE.ExtendedProperties.Add("Vallevan.InternalName", "ZANIMANJE")
			Me.Columns.Add(columnZANIMANJE)
			' The primary key keeps IDDJELATNIK values unique and lets Rows.Find look a row up by
			' it.
			Me.PrimaryKey = New DataColumn() {columnIDDJELATNIK}
			Me.ExtendedProperties.Add("LevelName", "DJELATNIK")
		End Sub

		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			Return New DJELATNIKRow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(DJELATNIKRow)
		End Function
	End Class

	Public Class DJELATNIKRow
		Inherits DataRow

		''' <summary>
		''' Set once in the constructor from the owning table, so the property below reaches its
		''' column without a cast on each access.
		''' </summary>
		Public tableDJELATNIK As DJELATNIKDataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			tableDJELATNIK = CType(Me.Table, DJELATNIKDataTable)
		End Sub

		Public Property IDDJELATNIK() As Integer
			Get
				' Only the key has a typed property. The other columns are read through the row's
				' indexer, for example row("OIB").
				Return CType(Me(Me.tableDJELATNIK.columnIDDJELATNIK), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tableDJELATNIK.columnIDDJELATNIK) = Value
			End Set
		End Property
	End Class
End Class
