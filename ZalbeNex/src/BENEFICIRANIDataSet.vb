''' <summary>
''' Typed data set of Beneficirani staž (BENEFICIRANI): the one table BENEFICIRANI, keyed by IDBENEFICIRANI.
''' </summary>
<System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class BENEFICIRANIDataSet
	Inherits DataSet

	''' <summary>
	''' Bound to the table in InitClass and bound again by InitVars after a clone.
	''' </summary>
	Public tableBENEFICIRANI As BENEFICIRANIDataTable

	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property BENEFICIRANI() As BENEFICIRANIDataTable
		Get
			Return Me.tableBENEFICIRANI
		End Get
	End Property

	Public Sub New()
		MyBase.New()
		InitClass()
	End Sub

	Private Sub InitClass()
		DataSetName = "BENEFICIRANIDataSet"
		Me.Namespace = "http://www.tempuri.org/BENEFICIRANI"
		tableBENEFICIRANI = New BENEFICIRANIDataTable()
		Tables.Add(tableBENEFICIRANI)
		ExtendedProperties.Add("DataAdapterName", "BENEFICIRANIDataAdapter")
		ExtendedProperties.Add("DataSetName", "BENEFICIRANIDataSet")
		ExtendedProperties.Add("DataAdapterInterfaceName", "IBENEFICIRANIDataAdapter")
		ExtendedProperties.Add("ObjectName", "BENEFICIRANI")
		ExtendedProperties.Add("ObjectDescription", "Beneficirani staž")
		ExtendedProperties.Add("NameSpace", "ZalbeNex")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		Dim cln As BENEFICIRANIDataSet = CType(MyBase.Clone, BENEFICIRANIDataSet)
		cln.InitVars()
		Return cln
	End Function

	''' <summary>
	''' Looks the table up by name; when it is absent the field becomes Nothing and the table's own
	''' InitVars is skipped.
	''' </summary>
	Friend Sub InitVars()
		Me.tableBENEFICIRANI = CType(Me.Tables("BENEFICIRANI"), BENEFICIRANIDataTable)
		If Not (Me.tableBENEFICIRANI Is Nothing) Then Me.tableBENEFICIRANI.InitVars()
	End Sub

	''' <summary>
	''' Enumerating yields the rows of Rows, and Update's For Each relies on this, taking each one
	''' as a BENEFICIRANIRow.
	''' </summary>
	Public Class BENEFICIRANIDataTable
		Inherits DataTable
		Implements IEnumerable

		Public columnIDBENEFICIRANI As DataColumn
		Public columnNAZIVBENEFICIRANI As DataColumn
		Public columnBROJPRIZNATIHMJESECI As DataColumn

		Friend Sub New()
			MyBase.New("BENEFICIRANI")
			InitClass()
		End Sub

		''' <summary>
		''' The cast works because NewRowFromBuilder makes every row a BENEFICIRANIRow.
		''' </summary>
		Public Default ReadOnly Property Item(ByVal index As Integer) As BENEFICIRANIRow
			Get
				Return CType(Me.Rows(index), BENEFICIRANIRow)
			End Get
		End Property

		''' <summary>
		''' Adding applies the primary key, so a second row with the same IDBENEFICIRANI fails
		''' unless constraints are off, as they are between BeginLoadData and EndLoadData.
		''' </summary>
		Public Sub AddBENEFICIRANIRow(ByVal row As BENEFICIRANIRow)
			Me.Rows.Add(row)
		End Sub

		''' <summary>
		''' NewRow goes through NewRowFromBuilder, so this cast succeeds.
		''' </summary>
		Public Function NewBENEFICIRANIRow() As BENEFICIRANIRow
			Return CType(Me.NewRow, BENEFICIRANIRow)
		End Function

		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			Dim cln As BENEFICIRANIDataTable = CType(MyBase.Clone, BENEFICIRANIDataTable)
			cln.InitVars()
			Return cln
		End Function

		''' <summary>
		''' Columns(name) returns Nothing for a missing column, so a clone without one leaves its
		''' field Nothing.
		''' </summary>
		Friend Sub InitVars()
			columnIDBENEFICIRANI = Columns("IDBENEFICIRANI")
			columnNAZIVBENEFICIRANI = Columns("NAZIVBENEFICIRANI")
			columnBROJPRIZNATIHMJESECI = Columns("BROJPRIZNATIHMJESECI")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to are
		''' filled by the adapter when it reads or saves a row.
		''' </summary>
		Private Sub InitClass()
			' MaxLength 1 matches the NVarChar(1) key parameter in the adapter; a longer value is
			' refused when it is set.
			columnIDBENEFICIRANI = New DataColumn("IDBENEFICIRANI", GetType(System.String), "", MappingType.Element)
			columnIDBENEFICIRANI.AllowDBNull = False
			columnIDBENEFICIRANI.MaxLength = 1
			Columns.Add(columnIDBENEFICIRANI)
			columnNAZIVBENEFICIRANI = New DataColumn("NAZIVBENEFICIRANI", GetType(System.String), "", MappingType.Element)
			columnNAZIVBENEFICIRANI.MaxLength = 50
			Columns.Add(columnNAZIVBENEFICIRANI)
			' Int16 matches the SmallInt parameter and the GetInt16 read in the adapter.
			columnBROJPRIZNATIHMJESECI = New DataColumn("BROJPRIZNATIHMJESECI", GetType(System.Int16), "", MappingType.Element)
			Columns.Add(columnBROJPRIZNATIHMJESECI)
			' Making IDBENEFICIRANI the key also makes it unique and not null within the table.
			Me.PrimaryKey = New DataColumn() {columnIDBENEFICIRANI}
			ExtendedProperties.Add("LevelName", "BENEFICIRANI")
		End Sub

		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			Return New BENEFICIRANIRow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(BENEFICIRANIRow)
		End Function
	End Class

	Public Class BENEFICIRANIRow
		Inherits DataRow

		''' <summary>
		''' The row's table, cast once to the typed table.
		''' </summary>
		Public tableBENEFICIRANI As BENEFICIRANIDataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			tableBENEFICIRANI = CType(Me.Table, BENEFICIRANIDataTable)
		End Sub
	End Class
End Class
