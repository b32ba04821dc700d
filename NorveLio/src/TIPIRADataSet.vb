''' <summary>
''' Typed data set of Tipovi IRA (TIPIRA): the table TIPIRA.
''' </summary>
<Serializable(), System.ComponentModel.DesignerAttribute("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class TIPIRADataSet
	Inherits DataSet

	''' <summary>
	''' Points at the same TIPIRADataTable instance that sits in Tables. InitClass sets it when the
	''' data set is built, and InitVars sets it again by looking the table up by name.
	''' </summary>
	Public tableTIPIRA As TIPIRADataTable

	''' <summary>
	''' DesignerSerializationVisibility.Content makes the designer serialize the table's contents
	''' rather than the property reference.
	''' </summary>
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property TIPIRA() As TIPIRADataTable
		Get
			Return Me.tableTIPIRA
		End Get
	End Property

	Public Sub New()
		MyBase.New()
		InitClass()
	End Sub

	''' <summary>
	''' ExtendedProperties.Add throws on a duplicate key, so this runs once per instance. The cache
	''' keys its entries by ObjectName and skips data sets whose DataChangeFrequency is PrettyOften.
	''' </summary>
	Private Sub InitClass()
		Me.DataSetName = "TIPIRADataSet"
		' DataSetName and Namespace are written into the XML and schema that the DataSet produces.
		Me.Namespace = "http://www.tempuri.org/TIPIRA"
		tableTIPIRA = New TIPIRADataTable()
		' The field and the Tables entry are one instance. InitVars later finds it again under the
		' table name "TIPIRA".
		Me.Tables.Add(tableTIPIRA)
		Me.ExtendedProperties.Add("DataAdapterName", "TIPIRADataAdapter")
		Me.ExtendedProperties.Add("DataSetName", "TIPIRADataSet")
		Me.ExtendedProperties.Add("DataAdapterInterfaceName", "ITIPIRADataAdapter")
		Me.ExtendedProperties.Add("ObjectName", "TIPIRA")
		Me.ExtendedProperties.Add("ObjectDescription", "Tipovi IRA")
		Me.ExtendedProperties.Add("NameSpace", "NorveLio")
		Me.ExtendedProperties.Add("DataChangeFrequency", "AlmostNever")
		Me.ExtendedProperties.Add("CachePriority", "Medium")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		' DataSet.Clone copies the structure only, so the clone starts with no rows.
		Dim cln As TIPIRADataSet = CType(MyBase.Clone, TIPIRADataSet)
		cln.InitVars()
		Return cln
	End Function

	Friend Sub InitVars()
		' If no table named "TIPIRA" exists, the field becomes Nothing and the column rebinding is
		' skipped.
		Me.tableTIPIRA = CType(Me.Tables("TIPIRA"), TIPIRADataTable)
		If Not (Me.tableTIPIRA Is Nothing) Then Me.tableTIPIRA.InitVars()
	End Sub

	''' <summary>
	''' Through NewRowFromBuilder and GetRowType, every row this table creates is a TIPIRARow.
	''' </summary>
	<Serializable()> Public Class TIPIRADataTable
		Inherits DataTable
		Implements IEnumerable

		''' <summary>
		''' InitClass sets these fields for a new table. InitVars sets them by column name for a
		''' cloned or deserialized one.
		''' </summary>
		Public columnIDTIPIRA As DataColumn
		Public columnNAZIVTIPIRA As DataColumn

		Friend Sub New()
			MyBase.New("TIPIRA")
			InitClass()
		End Sub

		''' <summary>
		''' The columns come back from the serialized stream, so InitVars only rebinds the fields
		''' instead of creating the columns again.
		''' </summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			InitVars()
		End Sub

		Public ReadOnly Property IDTIPIRAColumn() As DataColumn
			Get
				Return columnIDTIPIRA
			End Get
		End Property

		Public ReadOnly Property NAZIVTIPIRAColumn() As DataColumn
			Get
				Return columnNAZIVTIPIRA
			End Get
		End Property

		''' <summary>
		''' An index outside 0 to Rows.Count - 1 throws from the Rows collection.
		''' </summary>
		Public Default ReadOnly Property Item(ByVal index As Integer) As TIPIRARow
			Get
				Return CType(Me.Rows(index), TIPIRARow)
			End Get
		End Property

		''' <summary>
		''' IDTIPIRA is the primary key and refuses nulls. Adding a row whose IDTIPIRA was never
		''' set, or repeats an existing key, therefore throws.
		''' </summary>
		Public Sub AddTIPIRARow(ByVal row As TIPIRARow)
			Me.Rows.Add(row)
		End Sub

		Public Function NewTIPIRARow() As TIPIRARow
			Return CType(Me.NewRow, TIPIRARow)
		End Function

		''' <summary>
		''' Enumerates Rows, which still holds rows marked Deleted until changes are accepted.
		''' </summary>
		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			Dim cln As TIPIRADataTable = CType(MyBase.Clone, TIPIRADataTable)
			cln.InitVars()
			Return cln
		End Function

		''' <summary>
		''' DataTable calls this whenever it needs a new empty instance, as in Clone, so the copy is
		''' a TIPIRADataTable and the CType in Clone holds.
		''' </summary>
		Protected Overrides Function CreateInstance() As DataTable
			Return New TIPIRADataTable()
		End Function

		Friend Sub InitVars()
			columnIDTIPIRA = Columns("IDTIPIRA")
			columnNAZIVTIPIRA = Columns("NAZIVTIPIRA")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to, and
		''' the amounts worked out from a row's values, are filled by the adapter when it reads a row.
		''' </summary>
		Private Sub InitClass()
			' The empty expression makes an ordinary stored column, not a computed one.
			columnIDTIPIRA = New DataColumn("IDTIPIRA", GetType(System.Int32), "", MappingType.Element)
			columnIDTIPIRA.AllowDBNull = False
			columnIDTIPIRA.ExtendedProperties.Add("Vallevan.InternalName", "IDTIPIRA")
			Me.Columns.Add(columnIDTIPIRA)
			columnNAZIVTIPIRA = New DataColumn("NAZIVTIPIRA", GetType(System.String), "", MappingType.Element)
			' Assigning a string longer than 100 characters to NAZIVTIPIRA throws.
			columnNAZIVTIPIRA.MaxLength = 100
			columnNAZIVTIPIRA.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVTIPIRA")
			Me.Columns.Add(columnNAZIVTIPIRA)
			' The primary key is what Rows.Find and LoadDataRow use to match rows by IDTIPIRA.
			Me.PrimaryKey = New DataColumn() {columnIDTIPIRA}
			Me.ExtendedProperties.Add("LevelName", "TIPIRA")
		End Sub

		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			Return New TIPIRARow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(TIPIRARow)
		End Function
	End Class

	Public Class TIPIRARow
		Inherits DataRow

		''' <summary>
		''' Set once in the constructor, so the properties reach the column fields without casting
		''' Table on each access.
		''' </summary>
		Public tableTIPIRA As TIPIRADataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			tableTIPIRA = CType(Me.Table, TIPIRADataTable)
		End Sub

		Public Property IDTIPIRA() As Integer
			Get
				' A DBNull value fails this cast, so call IsIDTIPIRANull first on rows that may
				' lack a key.
				Return CType(Me(Me.tableTIPIRA.columnIDTIPIRA), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tableTIPIRA.columnIDTIPIRA) = Value
			End Set
		End Property

		Public Function IsIDTIPIRANull() As Boolean
			Return Me.IsNull(Me.tableTIPIRA.columnIDTIPIRA)
		End Function

		Public Sub SetIDTIPIRANull()
			' IDTIPIRA refuses nulls, so a row left null here cannot be added to the table.
			Me(Me.tableTIPIRA.columnIDTIPIRA) = Convert.DBNull
		End Sub

		Public Function IsNAZIVTIPIRANull() As Boolean
			Return Me.IsNull(Me.tableTIPIRA.columnNAZIVTIPIRA)
		End Function

		Public Sub SetNAZIVTIPIRANull()
			' NAZIVTIPIRA accepts nulls, so this is how a name is cleared. The row has no typed
			' accessor for the name, so read it through NAZIVTIPIRAColumn.
			Me(Me.tableTIPIRA.columnNAZIVTIPIRA) = Convert.DBNull
		End Sub
	End Class
End Class
