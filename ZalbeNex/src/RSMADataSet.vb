''' <summary>
''' Typed data set of R-Sm obrazac: the table RSMA and, related to it by IDENTIFIKATOROBRASCA, RSMA1.
''' </summary>
<System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class RSMADataSet
	Inherits DataSet

	''' <summary>
	''' Bound in InitClass to the tables it creates, and bound again by InitVars after a clone, so
	''' that it points at the tables actually held in Tables.
	''' </summary>
	Public tableRSMA As RSMADataTable
	Public tableRSMA1 As RSMA1DataTable

	''' <summary>
	''' Content visibility makes the designer serialize the table's contents rather than replace the
	''' reference, so the field set up in InitClass stays the one in use.
	''' </summary>
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property RSMA() As RSMADataTable
		Get
			Return Me.tableRSMA
		End Get
	End Property

	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property RSMA1() As RSMA1DataTable
		Get
			Return Me.tableRSMA1
		End Get
	End Property

	Public Sub New()
		MyBase.New()
		InitClass()
	End Sub

	''' <summary>
	''' The order matters. Both tables must be in Tables before the relation can name their columns,
	''' and the handlers need the relation, because RSMA1RowChanged looks parents up by the name
	''' "RSMA_RSMA1".
	''' </summary>
	Private Sub InitClass()
		DataSetName = "RSMADataSet"
		' Used as the XML namespace when the data set is written or read as XML.
		Me.Namespace = "http://www.tempuri.org/RSMA"
		tableRSMA = New RSMADataTable()
		Tables.Add(tableRSMA)
		tableRSMA1 = New RSMA1DataTable()
		Tables.Add(tableRSMA1)
		' This overload of Relations.Add also creates constraints: a unique constraint on
		' RSMA.IDENTIFIKATOROBRASCA and a foreign key on RSMA1. While constraints are enforced, an
		' RSMA1 row whose IDENTIFIKATOROBRASCA has no RSMA row is rejected.
		Me.Relations.Add("RSMA_RSMA1", New DataColumn() {tableRSMA.Columns("IDENTIFIKATOROBRASCA")}, New DataColumn() {tableRSMA1.Columns("IDENTIFIKATOROBRASCA")})
		' With Nested set, the XML written for this data set places each form's RSMA1 elements
		' inside its RSMA element instead of listing them separately.
		Me.Relations("RSMA_RSMA1").Nested = True
		' RowChanged and RowDeleted both pass a DataRowChangeEventArgs, so one handler serves
		' both. Any add, edit or delete of a child row makes the parent's totals be recomputed.
		AddHandler tableRSMA1.RowChanged, AddressOf RSMA1RowChanged
		AddHandler tableRSMA1.RowDeleted, AddressOf RSMA1RowChanged
		' These are plain name/value entries carried with the data set; nothing in this class
		' reads them back, so their keys and values matter only to code that looks them up.
		ExtendedProperties.Add("DataAdapterName", "RSMADataAdapter")
		ExtendedProperties.Add("DataSetName", "RSMADataSet")
		ExtendedProperties.Add("DataAdapterInterfaceName", "IRSMADataAdapter")
		ExtendedProperties.Add("ObjectName", "RSMA")
		ExtendedProperties.Add("ObjectDescription", "R-Sm obrazac")
		ExtendedProperties.Add("NameSpace", "ZalbeNex")
	End Sub

	''' <summary>
	''' Page A's totals (section III) are the sums of page B's rows of the same form: each RSMA amount
	''' is the sum of the RSMA1 column of the same name ending in RSMB. A deleted row, found through its
	''' original values, is no longer among the form's child rows.
	''' </summary>
	Private Sub RSMA1RowChanged(ByVal sender As Object, ByVal e As DataRowChangeEventArgs)
		' Commit, Rollback and the other actions leave values unchanged, so they skip the
		' recompute. AcceptChanges or RejectChanges therefore do not touch the totals.
		If e.Action <> DataRowAction.Add AndAlso e.Action <> DataRowAction.Change AndAlso e.Action <> DataRowAction.Delete Then Return
		' After a delete the row has no Current version, so its parent is found through the
		' Original key. For add and change, Default resolves to the current values after the edit
		' has ended.
		Dim rowRSMA As DataRow = e.Row.GetParentRow("RSMA_RSMA1", If(e.Action = DataRowAction.Delete, DataRowVersion.Original, DataRowVersion.Default))
		' A child with no matching form, possible only while constraints are off, has no totals to
		' update.
		If rowRSMA Is Nothing Then Return
		' Each name here must exist in RSMA, and the same name with "RSMB" appended must exist in
		' RSMA1. Renaming a column in either table without changing this list makes the indexers
		' below throw.
		For Each stupac As String In New String() {"IZNOSOBRACUNANEPLACE", "IZNOSOSNOVICEZADOPRINOSE", "MIO1", "MIO2", "IZNOSISPLACENEPLACE"}
			' Null child amounts count as zero, and a form with no children gets 0 rather than
			' null. Example: MIO1RSMB values of 100.50, null and 20 give MIO1 = 120.50.
			Dim zbroj As Decimal = 0
			' GetChildRows uses the Default version, so the deleted row, and any other row marked
			' Deleted, is left out of the sum.
			For Each rowRSMA1 As DataRow In rowRSMA.GetChildRows("RSMA_RSMA1")
				If Not rowRSMA1.IsNull(stupac & "RSMB") Then zbroj += CDec(rowRSMA1(stupac & "RSMB"))
			Next
			' Decimal.Equals compares numeric value, so 120.5 and 120.50 match. A null parent cell
			' is a DBNull, which never equals a Decimal, so it is overwritten. Skipping equal
			' writes avoids raising RSMA's change events and marking the form Modified when
			' nothing moved.
			If Not zbroj.Equals(rowRSMA(stupac)) Then rowRSMA(stupac) = zbroj
		Next
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		' InitVars is what turns the clone's fields from the original's tables to the clone's own;
		' without it the typed properties would return tables the clone does not contain.
		Dim cln As RSMADataSet = CType(MyBase.Clone, RSMADataSet)
		cln.InitVars()
		Return cln
	End Function

	''' <summary>
	''' Tables are found by name, so the strings must match those passed to the table constructors.
	''' A missing table leaves the field Nothing and skips its column rebinding.
	''' </summary>
	Friend Sub InitVars()
		Me.tableRSMA = CType(Me.Tables("RSMA"), RSMADataTable)
		If Not (Me.tableRSMA Is Nothing) Then Me.tableRSMA.InitVars()
		Me.tableRSMA1 = CType(Me.Tables("RSMA1"), RSMA1DataTable)
		If Not (Me.tableRSMA1 Is Nothing) Then Me.tableRSMA1.InitVars()
	End Sub

	''' <summary>
	''' Typed wrapper over the form's header row: columns are exposed as fields, and rows come back
	''' already cast to RSMARow.
	''' </summary>
	Public Class RSMADataTable
		Inherits DataTable
		Implements IEnumerable

		Public columnIDENTIFIKATOROBRASCA As DataColumn
		Public columnSIFRAOBRACUNARSM As DataColumn
		Public columnIDRSVRSTEOBRACUNA As DataColumn
		Public columnIDRSVRSTEOBVEZNIKA As DataColumn
		Public columnMBOBVEZNIKA As DataColumn
		Public columnMBGOBVEZNIKA As DataColumn
		Public columnNAZIVOBVEZNIKA As DataColumn
		Public columnADRESA As DataColumn
		Public columnMJESECOBRACUNARSM As DataColumn
		Public columnGODINAOBRACUNARSM As DataColumn
		Public columnBROJOSIGURANIKA As DataColumn
		Public columnMJESECISPLATERSM As DataColumn
		Public columnGODINAISPLATERSM As DataColumn
		Public columnIZNOSOBRACUNANEPLACE As DataColumn
		Public columnIZNOSOSNOVICEZADOPRINOSE As DataColumn
		Public columnMIO1 As DataColumn
		Public columnMIO2 As DataColumn
		Public columnIZNOSISPLACENEPLACE As DataColumn
		Public columnNAZIVRSVRSTEOBRACUNA As DataColumn
		Public columnNAZIVRSVRSTEOBVEZNIKA As DataColumn

		Friend Sub New()
			MyBase.New("RSMA")
			InitClass()
		End Sub

		Public ReadOnly Property NAZIVRSVRSTEOBVEZNIKAColumn() As DataColumn
			Get
				Return Me.columnNAZIVRSVRSTEOBVEZNIKA
			End Get
		End Property

		Public ReadOnly Property NAZIVRSVRSTEOBRACUNAColumn() As DataColumn
			Get
				Return Me.columnNAZIVRSVRSTEOBRACUNA
			End Get
		End Property

		Public ReadOnly Property IDRSVRSTEOBVEZNIKAColumn() As DataColumn
			Get
				Return Me.columnIDRSVRSTEOBVEZNIKA
			End Get
		End Property

		Public ReadOnly Property IDRSVRSTEOBRACUNAColumn() As DataColumn
			Get
				Return Me.columnIDRSVRSTEOBRACUNA
			End Get
		End Property

		''' <summary>
		''' The cast holds because NewRowFromBuilder makes every row of this table an RSMARow.
		''' </summary>
		Public Default ReadOnly Property Item(ByVal index As Integer) As RSMARow
			Get
				Return CType(Me.Rows(index), RSMARow)
			End Get
		End Property

		''' <summary>
		''' Rows.Add enforces the primary key: a second row with the same IDENTIFIKATOROBRASCA
		''' raises a ConstraintException, and a null one raises NoNullAllowedException.
		''' </summary>
		Public Sub AddRSMARow(ByVal row As RSMARow)
			Me.Rows.Add(row)
		End Sub

		''' <summary>
		''' The new row is detached and carries column defaults; it belongs to the table only after
		''' AddRSMARow.
		''' </summary>
		Public Function NewRSMARow() As RSMARow
			Return CType(Me.NewRow, RSMARow)
		End Function

		''' <summary>
		''' Yields every row in the collection, including rows marked Deleted but not yet accepted,
		''' whose current values cannot be read.
		''' </summary>
		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			Dim cln As RSMADataTable = CType(MyBase.Clone, RSMADataTable)
			cln.InitVars()
			Return cln
		End Function

		''' <summary>
		''' Rebinds each column field by name; each name must match the one given in InitClass, or
		''' the field becomes Nothing.
		''' </summary>
		Friend Sub InitVars()
			columnIDENTIFIKATOROBRASCA = Columns("IDENTIFIKATOROBRASCA")
			columnSIFRAOBRACUNARSM = Columns("SIFRAOBRACUNARSM")
			columnIDRSVRSTEOBRACUNA = Columns("IDRSVRSTEOBRACUNA")
			columnIDRSVRSTEOBVEZNIKA = Columns("IDRSVRSTEOBVEZNIKA")
			columnMBOBVEZNIKA = Columns("MBOBVEZNIKA")
			columnMBGOBVEZNIKA = Columns("MBGOBVEZNIKA")
			columnNAZIVOBVEZNIKA = Columns("NAZIVOBVEZNIKA")
			columnADRESA = Columns("ADRESA")
			columnMJESECOBRACUNARSM = Columns("MJESECOBRACUNARSM")
			columnGODINAOBRACUNARSM = Columns("GODINAOBRACUNARSM")
			columnBROJOSIGURANIKA = Columns("BROJOSIGURANIKA")
			columnMJESECISPLATERSM = Columns("MJESECISPLATERSM")
			columnGODINAISPLATERSM = Columns("GODINAISPLATERSM")
			columnIZNOSOBRACUNANEPLACE = Columns("IZNOSOBRACUNANEPLACE")
			columnIZNOSOSNOVICEZADOPRINOSE = Columns("IZNOSOSNOVICEZADOPRINOSE")
			columnMIO1 = Columns("MIO1")
			columnMIO2 = Columns("MIO2")
			columnIZNOSISPLACENEPLACE = Columns("IZNOSISPLACENEPLACE")
			columnNAZIVRSVRSTEOBRACUNA = Columns("NAZIVRSVRSTEOBRACUNA")
			columnNAZIVRSVRSTEOBVEZNIKA = Columns("NAZIVRSVRSTEOBVEZNIKA")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to are
		''' filled by the adapter when it reads or saves a row.
		''' </summary>
		Private Sub InitClass()
			' The key is a string of at most 4 characters. Setting a longer value raises an
			' ArgumentException, and the same limit applies to the child's matching column.
			columnIDENTIFIKATOROBRASCA = New DataColumn("IDENTIFIKATOROBRASCA", GetType(System.String), "", MappingType.Element)
			columnIDENTIFIKATOROBRASCA.AllowDBNull = False
			columnIDENTIFIKATOROBRASCA.MaxLength = 4
			Columns.Add(columnIDENTIFIKATOROBRASCA)
			columnSIFRAOBRACUNARSM = New DataColumn("SIFRAOBRACUNARSM", GetType(System.String), "", MappingType.Element)
			columnSIFRAOBRACUNARSM.MaxLength = 11
			Columns.Add(columnSIFRAOBRACUNARSM)
			columnIDRSVRSTEOBRACUNA = New DataColumn("IDRSVRSTEOBRACUNA", GetType(System.String), "", MappingType.Element)
			columnIDRSVRSTEOBRACUNA.MaxLength = 2
			Columns.Add(columnIDRSVRSTEOBRACUNA)
			columnIDRSVRSTEOBVEZNIKA = New DataColumn("IDRSVRSTEOBVEZNIKA", GetType(System.String), "", MappingType.Element)
			columnIDRSVRSTEOBVEZNIKA.MaxLength = 2
			Columns.Add(columnIDRSVRSTEOBVEZNIKA)
			columnMBOBVEZNIKA = New DataColumn("MBOBVEZNIKA", GetType(System.String), "", MappingType.Element)
			columnMBOBVEZNIKA.MaxLength = 11
			Columns.Add(columnMBOBVEZNIKA)
			columnMBGOBVEZNIKA = New DataColumn("MBGOBVEZNIKA", GetType(System.String), "", MappingType.Element)
			columnMBGOBVEZNIKA.MaxLength = 13
			Columns.Add(columnMBGOBVEZNIKA)
			columnNAZIVOBVEZNIKA = New DataColumn("NAZIVOBVEZNIKA", GetType(System.String), "", MappingType.Element)
			columnNAZIVOBVEZNIKA.MaxLength = 50
			Columns.Add(columnNAZIVOBVEZNIKA)
			columnADRESA = New DataColumn("ADRESA", GetType(System.String), "", MappingType.Element)
			columnADRESA.MaxLength = 64
			Columns.Add(columnADRESA)
			columnMJESECOBRACUNARSM = New DataColumn("MJESECOBRACUNARSM", GetType(System.String), "", MappingType.Element)
			columnMJESECOBRACUNARSM.MaxLength = 2
			Columns.Add(columnMJESECOBRACUNARSM)
			columnGODINAOBRACUNARSM = New DataColumn("GODINAOBRACUNARSM", GetType(System.String), "", MappingType.Element)
			columnGODINAOBRACUNARSM.MaxLength = 4
			Columns.Add(columnGODINAOBRACUNARSM)
			columnBROJOSIGURANIKA = New DataColumn("BROJOSIGURANIKA", GetType(System.String), "", MappingType.Element)
			columnBROJOSIGURANIKA.MaxLength = 5
			Columns.Add(columnBROJOSIGURANIKA)
			columnMJESECISPLATERSM = New DataColumn("MJESECISPLATERSM", GetType(System.String), "", MappingType.Element)
			columnMJESECISPLATERSM.MaxLength = 2
			Columns.Add(columnMJESECISPLATERSM)
			columnGODINAISPLATERSM = New DataColumn("GODINAISPLATERSM", GetType(System.String), "", MappingType.Element)
			columnGODINAISPLATERSM.MaxLength = 4
			Columns.Add(columnGODINAISPLATERSM)
			' These five Decimal amounts are the totals written by RSMA1RowChanged; values typed
			' in here are overwritten at the next child add, edit or delete.
			columnIZNOSOBRACUNANEPLACE = New DataColumn("IZNOSOBRACUNANEPLACE", GetType(System.Decimal), "", MappingType.Element)
			Columns.Add(columnIZNOSOBRACUNANEPLACE)
			columnIZNOSOSNOVICEZADOPRINOSE = New DataColumn("IZNOSOSNOVICEZADOPRINOSE", GetType(System.Decimal), "", MappingType.Element)
			Columns.Add(columnIZNOSOSNOVICEZADOPRINOSE)
			columnMIO1 = New DataColumn("MIO1", GetType(System.Decimal), "", MappingType.Element)
			Columns.Add(columnMIO1)
			columnMIO2 = New DataColumn("MIO2", GetType(System.Decimal), "", MappingType.Element)
			Columns.Add(columnMIO2)
			columnIZNOSISPLACENEPLACE = New DataColumn("IZNOSISPLACENEPLACE", GetType(System.Decimal), "", MappingType.Element)
			Columns.Add(columnIZNOSISPLACENEPLACE)
			columnNAZIVRSVRSTEOBRACUNA = New DataColumn("NAZIVRSVRSTEOBRACUNA", GetType(System.String), "", MappingType.Element)
			columnNAZIVRSVRSTEOBRACUNA.MaxLength = 100
			Columns.Add(columnNAZIVRSVRSTEOBRACUNA)
			columnNAZIVRSVRSTEOBVEZNIKA = New DataColumn("NAZIVRSVRSTEOBVEZNIKA", GetType(System.String), "", MappingType.Element)
			columnNAZIVRSVRSTEOBVEZNIKA.MaxLength = 100
			Columns.Add(columnNAZIVRSVRSTEOBVEZNIKA)
			' The primary key adds a unique constraint, and it is the parent side of the
			' RSMA_RSMA1 relation.
			Me.PrimaryKey = New DataColumn() {columnIDENTIFIKATOROBRASCA}
			ExtendedProperties.Add("LevelName", "RSMA")
		End Sub

		''' <summary>
		''' Makes every row this table creates an RSMARow, which the casts in Item and NewRSMARow
		''' depend on.
		''' </summary>
		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			Return New RSMARow(builder)
		End Function

		''' <summary>
		''' Tells the table which row type to use when it builds arrays of its rows.
		''' </summary>
		Protected Overrides Function GetRowType() As System.Type
			Return GetType(RSMARow)
		End Function
	End Class

	Public Class RSMARow
		Inherits DataRow

		''' <summary>
		''' Set once in the constructor to the owning table, cast to its typed class.
		''' </summary>
		Public tableRSMA As RSMADataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			tableRSMA = CType(Me.Table, RSMADataTable)
		End Sub
	End Class

	''' <summary>
	''' Typed wrapper over the form's detail rows, one per insured person, each carrying the form
	''' key that links it to its RSMA row.
	''' </summary>
	Public Class RSMA1DataTable
		Inherits DataTable
		Implements IEnumerable

		Public columnIDENTIFIKATOROBRASCA As DataColumn
		Public columnID As DataColumn
		Public columnREDNIBROJ As DataColumn
		Public columnPREZIMEIIME As DataColumn
		Public columnOIBOSIGURANIKA As DataColumn
		Public columnMBGOSIGURANIKA As DataColumn
		Public columnSIFRAGRADARADA As DataColumn
		Public columnOO As DataColumn
		Public columnB As DataColumn
		Public columnOD As DataColumn
		Public columnDOO As DataColumn
		Public columnIZNOSOBRACUNANEPLACERSMB As DataColumn
		Public columnIZNOSOSNOVICEZADOPRINOSERSMB As DataColumn
		Public columnMIO1RSMB As DataColumn
		Public columnMIO2RSMB As DataColumn
		Public columnIZNOSISPLACENEPLACERSMB As DataColumn

		Friend Sub New()
			MyBase.New("RSMA1")
			InitClass()
		End Sub

		Public Default ReadOnly Property Item(ByVal index As Integer) As RSMA1Row
			Get
				Return CType(Me.Rows(index), RSMA1Row)
			End Get
		End Property

		Public Sub AddRSMA1Row(ByVal row As RSMA1Row)
			Me.Rows.Add(row)
		End Sub

		Public Function NewRSMA1Row() As RSMA1Row
			Return CType(Me.NewRow, RSMA1Row)
		End Function

		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			Dim cln As RSMA1DataTable = CType(MyBase.Clone, RSMA1DataTable)
			cln.InitVars()
			Return cln
		End Function

		Friend Sub InitVars()
			columnIDENTIFIKATOROBRASCA = Columns("IDENTIFIKATOROBRASCA")
			columnID = Columns("ID")
			columnREDNIBROJ = Columns("REDNIBROJ")
			columnPREZIMEIIME = Columns("PREZIMEIIME")
			columnOIBOSIGURANIKA = Columns("OIBOSIGURANIKA")
			columnMBGOSIGURANIKA = Columns("MBGOSIGURANIKA")
			columnSIFRAGRADARADA = Columns("SIFRAGRADARADA")
			columnOO = Columns("OO")
			columnB = Columns("B")
			columnOD = Columns("OD")
			columnDOO = Columns("DOO")
			columnIZNOSOBRACUNANEPLACERSMB = Columns("IZNOSOBRACUNANEPLACERSMB")
			columnIZNOSOSNOVICEZADOPRINOSERSMB = Columns("IZNOSOSNOVICEZADOPRINOSERSMB")
			columnMIO1RSMB = Columns("MIO1RSMB")
			columnMIO2RSMB = Columns("MIO2RSMB")
			columnIZNOSISPLACENEPLACERSMB = Columns("IZNOSISPLACENEPLACERSMB")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to are
		''' filled by the adapter when it reads or saves a row.
		''' </summary>
		Private Sub InitClass()
			columnIDENTIFIKATOROBRASCA = New DataColumn("IDENTIFIKATOROBRASCA", GetType(System.String), "", MappingType.Element)
			columnIDENTIFIKATOROBRASCA.AllowDBNull = False
			columnIDENTIFIKATOROBRASCA.MaxLength = 4
			Columns.Add(columnIDENTIFIKATOROBRASCA)
			' The per-form row number: ID is required and an Int32, and together with the form key
			' it identifies the row.
			columnID = New DataColumn("ID", GetType(System.Int32), "", MappingType.Element)
			columnID.AllowDBNull = False
			Columns.Add(columnID)
			columnREDNIBROJ = New DataColumn("REDNIBROJ", GetType(System.String), "", MappingType.Element)
			columnREDNIBROJ.MaxLength = 5
			Columns.Add(columnREDNIBROJ)
			columnPREZIMEIIME = New DataColumn("PREZIMEIIME", GetType(System.String), "", MappingType.Element)
			columnPREZIMEIIME.MaxLength = 30
			Columns.Add(columnPREZIMEIIME)
			columnOIBOSIGURANIKA = New DataColumn("OIBOSIGURANIKA", GetType(System.String), "", MappingType.Element)
			columnOIBOSIGURANIKA.MaxLength = 11
			Columns.Add(columnOIBOSIGURANIKA)
			columnMBGOSIGURANIKA = New DataColumn("MBGOSIGURANIKA", GetType(System.String), "", MappingType.Element)
			columnMBGOSIGURANIKA.MaxLength = 13
			Columns.Add(columnMBGOSIGURANIKA)
			columnSIFRAGRADARADA = New DataColumn("SIFRAGRADARADA", GetType(System.String), "", MappingType.Element)
			columnSIFRAGRADARADA.MaxLength = 5
			Columns.Add(columnSIFRAGRADARADA)
			columnOO = New DataColumn("OO", GetType(System.String), "", MappingType.Element)
			columnOO.MaxLength = 2
			Columns.Add(columnOO)
			columnB = New DataColumn("B", GetType(System.String), "", MappingType.Element)
			columnB.MaxLength = 1
			Columns.Add(columnB)
			columnOD = New DataColumn("OD", GetType(System.String), "", MappingType.Element)
			columnOD.MaxLength = 2
			Columns.Add(columnOD)
			columnDOO = New DataColumn("DOO", GetType(System.String), "", MappingType.Element)
			columnDOO.MaxLength = 2
			Columns.Add(columnDOO)
			' These five Decimal columns are the source amounts that RSMA1RowChanged sums into the
			' parent's columns of the same name without "RSMB".
			columnIZNOSOBRACUNANEPLACERSMB = New DataColumn("IZNOSOBRACUNANEPLACERSMB", GetType(System.Decimal), "", MappingType.Element)
			Columns.Add(columnIZNOSOBRACUNANEPLACERSMB)
			columnIZNOSOSNOVICEZADOPRINOSERSMB = New DataColumn("IZNOSOSNOVICEZADOPRINOSERSMB", GetType(System.Decimal), "", MappingType.Element)
			Columns.Add(columnIZNOSOSNOVICEZADOPRINOSERSMB)
			columnMIO1RSMB = New DataColumn("MIO1RSMB", GetType(System.Decimal), "", MappingType.Element)
			Columns.Add(columnMIO1RSMB)
			columnMIO2RSMB = New DataColumn("MIO2RSMB", GetType(System.Decimal), "", MappingType.Element)
			Columns.Add(columnMIO2RSMB)
			columnIZNOSISPLACENEPLACERSMB = New DataColumn("IZNOSISPLACENEPLACERSMB", GetType(System.Decimal), "", MappingType.Element)
			Columns.Add(columnIZNOSISPLACENEPLACERSMB)
			' The key is composite, so an ID need be unique only within one form. For example,
			' (A001, 1) and (A002, 1) can both exist, but a second (A001, 1) is rejected.
			Me.PrimaryKey = New DataColumn() {columnIDENTIFIKATOROBRASCA, columnID}
			ExtendedProperties.Add("LevelName", "RSMA1")
		End Sub

		''' <summary>
		''' Makes every row of this table an RSMA1Row, so the casts in Item and NewRSMA1Row succeed.
		''' </summary>
		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			Return New RSMA1Row(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(RSMA1Row)
		End Function
	End Class

	Public Class RSMA1Row
		Inherits DataRow

		''' <summary>
		''' Set once in the constructor to the owning table, cast to its typed class.
		''' </summary>
		Public tableRSMA1 As RSMA1DataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			tableRSMA1 = CType(Me.Table, RSMA1DataTable)
		End Sub
	End Class
End Class
