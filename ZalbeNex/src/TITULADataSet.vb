''' <summary>
''' Typed data set of Titule (TITULA): the one table TITULA, keyed by IDTITULA.
''' </summary>
<System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class TITULADataSet
	Inherits DataSet

	''' <summary>
	''' InitClass binds this field in the constructor, and InitVars binds it again after a clone, so
	''' it always points at this set's own table.
	''' </summary>
	Public tableTITULA As TITULADataTable

	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property TITULA() As TITULADataTable
		Get
			Return Me.tableTITULA
		End Get
	End Property

	Public Sub New()
		MyBase.New()
		InitClass()
	End Sub

	Private Sub InitClass()
		DataSetName = "TITULADataSet"
		' DataSetName and Namespace appear in the XML that DataSet writes and reads, so changing
		' them changes that format.
		Me.Namespace = "http://www.tempuri.org/TITULA"
		tableTITULA = New TITULADataTable()
		Tables.Add(tableTITULA)
		' Metadata only; no code in this class reads these entries.
		ExtendedProperties.Add("DataAdapterName", "TITULADataAdapter")
		ExtendedProperties.Add("DataSetName", "TITULADataSet")
		ExtendedProperties.Add("DataAdapterInterfaceName", "ITITULADataAdapter")
		ExtendedProperties.Add("ObjectName", "TITULA")
		ExtendedProperties.Add("ObjectDescription", "Titule")
		ExtendedProperties.Add("NameSpace", "ZalbeNex")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		Dim cln As TITULADataSet = CType(MyBase.Clone, TITULADataSet)
		cln.InitVars()
		Return cln
	End Function

	Friend Sub InitVars()
		' The lookup is by name and relies on TITULADataTable passing "TITULA" to its base
		' constructor. If the table is not found, the field becomes Nothing and the columns are
		' not re-bound.
		Me.tableTITULA = CType(Me.Tables("TITULA"), TITULADataTable)
		If Not (Me.tableTITULA Is Nothing) Then Me.tableTITULA.InitVars()
	End Sub

	Public Class TITULADataTable
		Inherits DataTable
		Implements IEnumerable

		Public columnIDTITULA As DataColumn
		Public columnNAZIVTITULA As DataColumn

		Friend Sub New()
			MyBase.New("TITULA")
			InitClass()
		End Sub

		Public Default ReadOnly Property Item(ByVal index As Integer) As TITULARow
			Get
				Return CType(Me.Rows(index), TITULARow)
			End Get
		End Property

		Public Sub AddTITULARow(ByVal row As TITULARow)
			' Rows.Add enforces the key from InitClass. A duplicate IDTITULA raises a
			' ConstraintException, and a missing one raises a NoNullAllowedException.
			Me.Rows.Add(row)
		End Sub

		Public Function NewTITULARow() As TITULARow
			' NewRow goes through NewRowFromBuilder, so this cast cannot fail. The returned row is
			' detached until AddTITULARow is called.
			Return CType(Me.NewRow, TITULARow)
		End Function

		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			' This is the untyped enumerator of Rows, so it yields DataRow items, including
			' deleted rows.
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			Dim cln As TITULADataTable = CType(MyBase.Clone, TITULADataTable)
			cln.InitVars()
			Return cln
		End Function

		Friend Sub InitVars()
			' A cloned table has new column objects, so the fields are looked up again by name.
			columnIDTITULA = Columns("IDTITULA")
			columnNAZIVTITULA = Columns("NAZIVTITULA")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to are
		''' filled by the adapter when it reads or saves a row.
		''' </summary>
		Private Sub InitClass()
			columnIDTITULA = New DataColumn("IDTITULA", GetType(System.Int32), "", MappingType.Element)
			columnIDTITULA.AllowDBNull = False
			Columns.Add(columnIDTITULA)
			columnNAZIVTITULA = New DataColumn("NAZIVTITULA", GetType(System.String), "", MappingType.Element)
			' Assigning a longer string raises an ArgumentException. The limit matches the
			' NVarChar(50) parameters the adapter writes with.
			columnNAZIVTITULA.MaxLength = 50
			Columns.Add(columnNAZIVTITULA)
			' Setting the key also adds a unique constraint on IDTITULA.
			Me.PrimaryKey = New DataColumn() {columnIDTITULA}
			ExtendedProperties.Add("LevelName", "TITULA")
		End Sub

		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			' Every row this table creates, including rows from NewRow, is a TITULARow.
			Return New TITULARow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			' The DataTable base uses this type when it builds typed row arrays.
			Return GetType(TITULARow)
		End Function
	End Class

	Public Class TITULARow
		Inherits DataRow

		Public tableTITULA As TITULADataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			' Caches the owning table in its typed form.
			tableTITULA = CType(Me.Table, TITULADataTable)
		End Sub
	End Class
End Class
