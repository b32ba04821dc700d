''' <summary>
''' Typed data set of Grupe olakšica (GRUPEOLAKSICA): the one table GRUPEOLAKSICA, keyed by IDGRUPEOLAKSICA.
''' </summary>
<System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class GRUPEOLAKSICADataSet
	Inherits DataSet

	''' <summary>
	''' Public field behind the GRUPEOLAKSICA property; InitVars rebinds it after a clone.
	''' </summary>
	Public tableGRUPEOLAKSICA As GRUPEOLAKSICADataTable

	''' <summary>
	''' Content visibility makes a designer serialize the table's contents rather than the property
	''' reference.
	''' </summary>
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property GRUPEOLAKSICA() As GRUPEOLAKSICADataTable
		Get
			Return Me.tableGRUPEOLAKSICA
		End Get
	End Property

	Public Sub New()
		MyBase.New()
		InitClass()
	End Sub

	''' <summary>
	''' The extended properties only record names for tools that read the data set; nothing in the
	''' data set reads them back.
	''' </summary>
	Private Sub InitClass()
		DataSetName = "GRUPEOLAKSICADataSet"
		Me.Namespace = "http://www.tempuri.org/GRUPEOLAKSICA"
		tableGRUPEOLAKSICA = New GRUPEOLAKSICADataTable()
		Tables.Add(tableGRUPEOLAKSICA)
		ExtendedProperties.Add("DataAdapterName", "GRUPEOLAKSICADataAdapter")
		ExtendedProperties.Add("DataSetName", "GRUPEOLAKSICADataSet")
		ExtendedProperties.Add("DataAdapterInterfaceName", "IGRUPEOLAKSICADataAdapter")
		ExtendedProperties.Add("ObjectName", "GRUPEOLAKSICA")
		ExtendedProperties.Add("ObjectDescription", "Grupe olakšica")
		ExtendedProperties.Add("NameSpace", "ZalbeNex")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		Dim cln As GRUPEOLAKSICADataSet = CType(MyBase.Clone, GRUPEOLAKSICADataSet)
		cln.InitVars()
		Return cln
	End Function

	''' <summary>
	''' Looks the table up by name, so a data set without a GRUPEOLAKSICA table leaves the field
	''' Nothing and skips the column binding.
	''' </summary>
	Friend Sub InitVars()
		Me.tableGRUPEOLAKSICA = CType(Me.Tables("GRUPEOLAKSICA"), GRUPEOLAKSICADataTable)
		If Not (Me.tableGRUPEOLAKSICA Is Nothing) Then Me.tableGRUPEOLAKSICA.InitVars()
	End Sub

	''' <summary>
	''' Enumerating yields every row in Rows, deleted ones included; reading a field of a deleted
	''' row throws unless the Original version is asked for.
	''' </summary>
	Public Class GRUPEOLAKSICADataTable
		Inherits DataTable
		Implements IEnumerable

		Public columnIDGRUPEOLAKSICA As DataColumn
		Public columnNAZIVGRUPEOLAKSICA As DataColumn
		Public columnMAXIMALNIIZNOSGRUPE As DataColumn

		Friend Sub New()
			MyBase.New("GRUPEOLAKSICA")
			InitClass()
		End Sub

		''' <summary>
		''' An index outside 0 to Count - 1 throws.
		''' </summary>
		Public Default ReadOnly Property Item(ByVal index As Integer) As GRUPEOLAKSICARow
			Get
				Return CType(Me.Rows(index), GRUPEOLAKSICARow)
			End Get
		End Property

		''' <summary>
		''' The row must come from NewGRUPEOLAKSICARow of this table. Outside BeginLoadData, a NULL
		''' or repeated key is refused here.
		''' </summary>
		Public Sub AddGRUPEOLAKSICARow(ByVal row As GRUPEOLAKSICARow)
			Me.Rows.Add(row)
		End Sub

		Public Function NewGRUPEOLAKSICARow() As GRUPEOLAKSICARow
			Return CType(Me.NewRow, GRUPEOLAKSICARow)
		End Function

		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function

		''' <summary>
		''' The base clone copies the columns but not these fields, so InitVars binds the fields to
		''' the copy's columns.
		''' </summary>
		Public Overrides Function Clone() As DataTable
			Dim cln As GRUPEOLAKSICADataTable = CType(MyBase.Clone, GRUPEOLAKSICADataTable)
			cln.InitVars()
			Return cln
		End Function

		Friend Sub InitVars()
			columnIDGRUPEOLAKSICA = Columns("IDGRUPEOLAKSICA")
			columnNAZIVGRUPEOLAKSICA = Columns("NAZIVGRUPEOLAKSICA")
			columnMAXIMALNIIZNOSGRUPE = Columns("MAXIMALNIIZNOSGRUPE")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to are
		''' filled by the adapter when it reads or saves a row.
		''' </summary>
		Private Sub InitClass()
			columnIDGRUPEOLAKSICA = New DataColumn("IDGRUPEOLAKSICA", GetType(System.Int32), "", MappingType.Element)
			columnIDGRUPEOLAKSICA.AllowDBNull = False
			Columns.Add(columnIDGRUPEOLAKSICA)
			columnNAZIVGRUPEOLAKSICA = New DataColumn("NAZIVGRUPEOLAKSICA", GetType(System.String), "", MappingType.Element)
			' A longer name throws on assignment; 100 is also the length of the NVarChar
			' parameters the adapter writes.
			columnNAZIVGRUPEOLAKSICA.MaxLength = 100
			Columns.Add(columnNAZIVGRUPEOLAKSICA)
			columnMAXIMALNIIZNOSGRUPE = New DataColumn("MAXIMALNIIZNOSGRUPE", GetType(System.Decimal), "", MappingType.Element)
			Columns.Add(columnMAXIMALNIIZNOSGRUPE)
			' The primary key makes IDGRUPEOLAKSICA unique within the table.
			Me.PrimaryKey = New DataColumn() {columnIDGRUPEOLAKSICA}
			ExtendedProperties.Add("LevelName", "GRUPEOLAKSICA")
		End Sub

		''' <summary>
		''' Makes NewRow build GRUPEOLAKSICARow objects, which the casts in NewGRUPEOLAKSICARow and
		''' Item rely on.
		''' </summary>
		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			Return New GRUPEOLAKSICARow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(GRUPEOLAKSICARow)
		End Function
	End Class

	Public Class GRUPEOLAKSICARow
		Inherits DataRow

		''' <summary>
		''' Typed reference to the owning table, taken when the row is built.
		''' </summary>
		Public tableGRUPEOLAKSICA As GRUPEOLAKSICADataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			tableGRUPEOLAKSICA = CType(Me.Table, GRUPEOLAKSICADataTable)
		End Sub
	End Class
End Class
