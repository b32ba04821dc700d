''' <summary>
''' Typed data set of Banke (BANKE): the one table BANKE, keyed by IDBANKE.
''' </summary>
<System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class BANKEDataSet
	Inherits DataSet

	''' <summary>
	''' Rebound by InitVars after a clone, so it always points at the BANKE table of this set.
	''' </summary>
	Public tableBANKE As BANKEDataTable

	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property BANKE() As BANKEDataTable
		Get
			Return Me.tableBANKE
		End Get
	End Property

	Public Sub New()
		MyBase.New()
		InitClass()
	End Sub

	Private Sub InitClass()
		DataSetName = "BANKEDataSet"
		Me.Namespace = "http://www.tempuri.org/BANKE"
		tableBANKE = New BANKEDataTable()
		Tables.Add(tableBANKE)
		' Metadata naming the adapter, the interface and the object that belong to this set. The
		' set carries it with it.
		ExtendedProperties.Add("DataAdapterName", "BANKEDataAdapter")
		ExtendedProperties.Add("DataSetName", "BANKEDataSet")
		ExtendedProperties.Add("DataAdapterInterfaceName", "IBANKEDataAdapter")
		ExtendedProperties.Add("ObjectName", "BANKE")
		ExtendedProperties.Add("ObjectDescription", "Banke")
		ExtendedProperties.Add("NameSpace", "ZalbeNex")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		Dim cln As BANKEDataSet = CType(MyBase.Clone, BANKEDataSet)
		cln.InitVars()
		Return cln
	End Function

	Friend Sub InitVars()
		' A set with no BANKE table leaves the field Nothing and skips the column binding.
		Me.tableBANKE = CType(Me.Tables("BANKE"), BANKEDataTable)
		If Not (Me.tableBANKE Is Nothing) Then Me.tableBANKE.InitVars()
	End Sub

	''' <summary>
	''' Enumerates Rows directly, so a For Each over the table yields its rows, as the loop in
	''' Update expects.
	''' </summary>
	Public Class BANKEDataTable
		Inherits DataTable
		Implements IEnumerable

		Public columnIDBANKE As DataColumn
		Public columnNAZIVBANKE1 As DataColumn
		Public columnNAZIVBANKE2 As DataColumn
		Public columnNAZIVBANKE3 As DataColumn
		Public columnVBDIBANKE As DataColumn
		Public columnZRNBANKE As DataColumn
		Public columnMOBANKA As DataColumn
		Public columnPOBANKA As DataColumn
		Public columnSIFRAOPISPLACANJABANKE As DataColumn
		Public columnOPISPLACANJABANKE As DataColumn

		''' <summary>
		''' Only code in this assembly can create the table. The data set does so in InitClass.
		''' </summary>
		Friend Sub New()
			MyBase.New("BANKE")
			InitClass()
		End Sub

		''' <summary>
		''' The cast holds because NewRowFromBuilder makes every row a BANKERow.
		''' </summary>
		Public Default ReadOnly Property Item(ByVal index As Integer) As BANKERow
			Get
				Return CType(Me.Rows(index), BANKERow)
			End Get
		End Property

		''' <summary>
		''' Because of the primary key, adding a second row with the same IDBANKE fails, except
		''' during a BeginLoadData, where the check waits for EndLoadData.
		''' </summary>
		Public Sub AddBANKERow(ByVal row As BANKERow)
			Me.Rows.Add(row)
		End Sub

		''' <summary>
		''' The new row is detached until AddBANKERow adds it.
		''' </summary>
		Public Function NewBANKERow() As BANKERow
			Return CType(Me.NewRow, BANKERow)
		End Function

		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function

		''' <summary>
		''' The base clone copies the columns but not the fields, so InitVars binds them to the
		''' clone's own columns.
		''' </summary>
		Public Overrides Function Clone() As DataTable
			Dim cln As BANKEDataTable = CType(MyBase.Clone, BANKEDataTable)
			cln.InitVars()
			Return cln
		End Function

		Friend Sub InitVars()
			' Columns are looked up by name. A missing one leaves its field Nothing.
			columnIDBANKE = Columns("IDBANKE")
			columnNAZIVBANKE1 = Columns("NAZIVBANKE1")
			columnNAZIVBANKE2 = Columns("NAZIVBANKE2")
			columnNAZIVBANKE3 = Columns("NAZIVBANKE3")
			columnVBDIBANKE = Columns("VBDIBANKE")
			columnZRNBANKE = Columns("ZRNBANKE")
			columnMOBANKA = Columns("MOBANKA")
			columnPOBANKA = Columns("POBANKA")
			columnSIFRAOPISPLACANJABANKE = Columns("SIFRAOPISPLACANJABANKE")
			columnOPISPLACANJABANKE = Columns("OPISPLACANJABANKE")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to are
		''' filled by the adapter when it reads or saves a row.
		''' </summary>
		Private Sub InitClass()
			' The empty expression makes each column a plain stored column, not a computed one.
			columnIDBANKE = New DataColumn("IDBANKE", GetType(System.Int32), "", MappingType.Element)
			columnIDBANKE.AllowDBNull = False
			Columns.Add(columnIDBANKE)
			columnNAZIVBANKE1 = New DataColumn("NAZIVBANKE1", GetType(System.String), "", MappingType.Element)
			columnNAZIVBANKE1.MaxLength = 20
			Columns.Add(columnNAZIVBANKE1)
			columnNAZIVBANKE2 = New DataColumn("NAZIVBANKE2", GetType(System.String), "", MappingType.Element)
			columnNAZIVBANKE2.MaxLength = 20
			Columns.Add(columnNAZIVBANKE2)
			columnNAZIVBANKE3 = New DataColumn("NAZIVBANKE3", GetType(System.String), "", MappingType.Element)
			columnNAZIVBANKE3.MaxLength = 20
			Columns.Add(columnNAZIVBANKE3)
			columnVBDIBANKE = New DataColumn("VBDIBANKE", GetType(System.String), "", MappingType.Element)
			columnVBDIBANKE.MaxLength = 7
			Columns.Add(columnVBDIBANKE)
			columnZRNBANKE = New DataColumn("ZRNBANKE", GetType(System.String), "", MappingType.Element)
			columnZRNBANKE.MaxLength = 10
			Columns.Add(columnZRNBANKE)
			columnMOBANKA = New DataColumn("MOBANKA", GetType(System.String), "", MappingType.Element)
			columnMOBANKA.MaxLength = 2
			Columns.Add(columnMOBANKA)
			columnPOBANKA = New DataColumn("POBANKA", GetType(System.String), "", MappingType.Element)
			columnPOBANKA.MaxLength = 22
			Columns.Add(columnPOBANKA)
			columnSIFRAOPISPLACANJABANKE = New DataColumn("SIFRAOPISPLACANJABANKE", GetType(System.String), "", MappingType.Element)
			columnSIFRAOPISPLACANJABANKE.MaxLength = 2
			Columns.Add(columnSIFRAOPISPLACANJABANKE)
			columnOPISPLACANJABANKE = New DataColumn("OPISPLACANJABANKE", GetType(System.String), "", MappingType.Element)
			columnOPISPLACANJABANKE.MaxLength = 36
			Columns.Add(columnOPISPLACANJABANKE)
			' The key on IDBANKE is what rejects duplicate rows and lets rows be found by it.
			Me.PrimaryKey = New DataColumn() {columnIDBANKE}
			ExtendedProperties.Add("LevelName", "BANKE")
		End Sub

		''' <summary>
		''' NewRow goes through here, so every row of the table is a BANKERow.
		''' </summary>
		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			Return New BANKERow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(BANKERow)
		End Function
	End Class

	Public Class BANKERow
		Inherits DataRow

		Public tableBANKE As BANKEDataTable

		''' <summary>
		''' Keeps a typed reference to the owning table, taken when the row is built.
		''' </summary>
		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			tableBANKE = CType(Me.Table, BANKEDataTable)
		End Sub
	End Class
End Class
