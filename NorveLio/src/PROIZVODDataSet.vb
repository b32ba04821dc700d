''' <summary>
''' Typed data set of Proizvodi (PROIZVOD): the table PROIZVOD.
''' </summary>
<Serializable(), System.ComponentModel.DesignerAttribute("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class PROIZVODDataSet
	Inherits DataSet

	''' <summary>
	''' Set by InitClass when the data set is built, and set again by InitVars after Clone, so the
	''' PROIZVOD property always returns the table held in this instance's Tables.
	''' </summary>
	Public tablePROIZVOD As PROIZVODDataTable

	''' <summary>
	''' Content visibility makes the designer serialize the table's contents rather than a reference
	''' to the table.
	''' </summary>
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property PROIZVOD() As PROIZVODDataTable
		Get
			Return Me.tablePROIZVOD
		End Get
	End Property

	Public Sub New()
		MyBase.New()
		' InitClass creates a new PROIZVODDataTable and adds it to Tables, so each data set owns
		' its own table.
		InitClass()
	End Sub

	''' <summary>
	''' ExtendedProperties.Add throws on a duplicate key, so this runs once per instance. The cache
	''' keys its entries by ObjectName and skips data sets whose DataChangeFrequency is PrettyOften.
	''' </summary>
	Private Sub InitClass()
		Me.DataSetName = "PROIZVODDataSet"
		' DataSetName and Namespace are the root element name and namespace that the DataSet uses
		' when it writes or reads XML and schemas.
		Me.Namespace = "http://www.tempuri.org/PROIZVOD"
		tablePROIZVOD = New PROIZVODDataTable()
		Me.Tables.Add(tablePROIZVOD)
		' These entries are plain string pairs that DataSet itself does not interpret, so their
		' keys must stay exactly as written.
		Me.ExtendedProperties.Add("DataAdapterName", "PROIZVODDataAdapter")
		Me.ExtendedProperties.Add("DataSetName", "PROIZVODDataSet")
		Me.ExtendedProperties.Add("DataAdapterInterfaceName", "IPROIZVODDataAdapter")
		Me.ExtendedProperties.Add("ObjectName", "PROIZVOD")
		Me.ExtendedProperties.Add("ObjectDescription", "Proizvodi")
		Me.ExtendedProperties.Add("NameSpace", "NorveLio")
		Me.ExtendedProperties.Add("DataChangeFrequency", "PrettyOften")
		Me.ExtendedProperties.Add("CachePriority", "Medium")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		' The cast holds because the base clone creates the copy from this instance's runtime
		' type. The copy gets the schema but no rows.
		Dim cln As PROIZVODDataSet = CType(MyBase.Clone, PROIZVODDataSet)
		cln.InitVars()
		Return cln
	End Function

	Friend Sub InitVars()
		' Looking up a table by a name that does not exist returns Nothing, which is why the next
		' line checks before rebinding the columns.
		Me.tablePROIZVOD = CType(Me.Tables("PROIZVOD"), PROIZVODDataTable)
		If Not (Me.tablePROIZVOD Is Nothing) Then Me.tablePROIZVOD.InitVars()
	End Sub

	''' <summary>
	''' Typed table whose rows are all PROIZVODRow objects. For Each over the table yields its rows
	''' in Rows order.
	''' </summary>
	<Serializable()> Public Class PROIZVODDataTable
		Inherits DataTable
		Implements IEnumerable

		''' <summary>
		''' Bound by InitClass on construction, or by InitVars after cloning or deserializing. The
		''' row properties read and write values through these fields.
		''' </summary>
		Public columnIDPROIZVOD As DataColumn
		Public columnCIJENA As DataColumn
		Public columnIDPOREZ As DataColumn
		Public columnIDTIPPROIZVODA As DataColumn
		Public columnNABAVNA As DataColumn
		Public columnNAZIVPROIZVOD As DataColumn
		Public columnNAZIVPOREZ As DataColumn
		Public columnSTOPA As DataColumn
		Public columnTIPPROIZVODANAZIV As DataColumn

		Friend Sub New()
			' The table name "PROIZVOD" must match the name InitVars in the data set uses to find
			' this table.
			MyBase.New("PROIZVOD")
			InitClass()
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			' The base constructor restores the columns from the serialized data, so InitVars only
			' binds the fields by name instead of creating the columns again.
			InitVars()
		End Sub

		Public ReadOnly Property IDPOREZColumn() As DataColumn
			Get
				Return columnIDPOREZ
			End Get
		End Property

		Public ReadOnly Property IDTIPPROIZVODAColumn() As DataColumn
			Get
				Return columnIDTIPPROIZVODA
			End Get
		End Property

		Public ReadOnly Property NAZIVPOREZColumn() As DataColumn
			Get
				Return columnNAZIVPOREZ
			End Get
		End Property

		Public ReadOnly Property STOPAColumn() As DataColumn
			Get
				Return columnSTOPA
			End Get
		End Property

		Public ReadOnly Property TIPPROIZVODANAZIVColumn() As DataColumn
			Get
				Return columnTIPPROIZVODANAZIV
			End Get
		End Property

		Public Default ReadOnly Property Item(ByVal index As Integer) As PROIZVODRow
			Get
				' An index outside 0 to Rows.Count - 1 throws from Rows. The cast holds because
				' NewRowFromBuilder makes every row a PROIZVODRow.
				Return CType(Me.Rows(index), PROIZVODRow)
			End Get
		End Property

		Public Sub AddPROIZVODRow(ByVal row As PROIZVODRow)
			' Rows.Add rejects a row created by another table. With constraints on, a second row
			' with the same IDPROIZVOD fails the primary key.
			Me.Rows.Add(row)
		End Sub

		Public Function NewPROIZVODRow() As PROIZVODRow
			' NewRow goes through NewRowFromBuilder, so the cast holds. The row stays detached
			' until AddPROIZVODRow adds it.
			Return CType(Me.NewRow, PROIZVODRow)
		End Function

		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			Dim cln As PROIZVODDataTable = CType(MyBase.Clone, PROIZVODDataTable)
			' The base clone builds the copy through CreateInstance, and InitVars then points the
			' column fields at the copy's own columns.
			cln.InitVars()
			Return cln
		End Function

		Protected Overrides Function CreateInstance() As DataTable
			Return New PROIZVODDataTable()
		End Function

		Friend Sub InitVars()
			' Lookups are by name, so these names must match the ones given in InitClass. A column
			' that is not found leaves its field Nothing, and every row accessor using that field
			' then fails.
			columnIDPROIZVOD = Columns("IDPROIZVOD")
			columnCIJENA = Columns("CIJENA")
			columnIDPOREZ = Columns("IDPOREZ")
			columnIDTIPPROIZVODA = Columns("IDTIPPROIZVODA")
			columnNABAVNA = Columns("NABAVNA")
			columnNAZIVPROIZVOD = Columns("NAZIVPROIZVOD")
			columnNAZIVPOREZ = Columns("NAZIVPOREZ")
			columnSTOPA = Columns("STOPA")
			columnTIPPROIZVODANAZIV = Columns("TIPPROIZVODANAZIV")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to, and
		''' the amounts worked out from a row's values, are filled by the adapter when it reads a row.
		''' </summary>
		Private Sub InitClass()
			' An empty expression makes this a stored column, not a computed one. Element mapping
			' writes it as an XML element.
			columnIDPROIZVOD = New DataColumn("IDPROIZVOD", GetType(System.Int32), "", MappingType.Element)
			columnIDPROIZVOD.AllowDBNull = False
			columnIDPROIZVOD.ExtendedProperties.Add("Vallevan.InternalName", "IDPROIZVOD")
			Me.Columns.Add(columnIDPROIZVOD)
			columnCIJENA = New DataColumn("CIJENA", GetType(System.Decimal), "", MappingType.Element)
			columnCIJENA.ExtendedProperties.Add("Vallevan.InternalName", "CIJENA")
			Me.Columns.Add(columnCIJENA)
			columnIDPOREZ = New DataColumn("IDPOREZ", GetType(System.Int32), "", MappingType.Element)
			columnIDPOREZ.ExtendedProperties.Add("Vallevan.InternalName", "IDPOREZ")
			Me.Columns.Add(columnIDPOREZ)
			columnIDTIPPROIZVODA = New DataColumn("IDTIPPROIZVODA", GetType(System.Int32), "", MappingType.Element)
			columnIDTIPPROIZVODA.ExtendedProperties.Add("Vallevan.InternalName", "IDTIPPROIZVODA")
			Me.Columns.Add(columnIDTIPPROIZVODA)
			columnNABAVNA = New DataColumn("NABAVNA", GetType(System.Decimal), "", MappingType.Element)
			columnNABAVNA.ExtendedProperties.Add("Vallevan.InternalName", "NABAVNA")
			Me.Columns.Add(columnNABAVNA)
			columnNAZIVPROIZVOD = New DataColumn("NAZIVPROIZVOD", GetType(System.String), "", MappingType.Element)
			' Assigning a longer string throws, so a 151-character product name is rejected when
			' it is set on the row.
			columnNAZIVPROIZVOD.MaxLength = 150
			columnNAZIVPROIZVOD.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVPROIZVOD")
			Me.Columns.Add(columnNAZIVPROIZVOD)
			columnNAZIVPOREZ = New DataColumn("NAZIVPOREZ", GetType(System.String), "", MappingType.Element)
			columnNAZIVPOREZ.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVPOREZ")
			Me.Columns.Add(columnNAZIVPOREZ)
			columnSTOPA = New DataColumn("STOPA", GetType(System.Decimal), "", MappingType.Element)
			columnSTOPA.ExtendedProperties.Add("Vallevan.InternalName", "STOPA")
			Me.Columns.Add(columnSTOPA)
			columnTIPPROIZVODANAZIV = New DataColumn("TIPPROIZVODANAZIV", GetType(System.String), "", MappingType.Element)
			columnTIPPROIZVODANAZIV.ExtendedProperties.Add("Vallevan.InternalName", "TIPPROIZVODANAZIV")
			Me.Columns.Add(columnTIPPROIZVODANAZIV)
			' The key makes IDPROIZVOD values unique within the table and lets rows be found by
			' their key.
			Me.PrimaryKey = New DataColumn() {columnIDPROIZVOD}
			Me.ExtendedProperties.Add("LevelName", "PROIZVOD")
		End Sub

		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			' Every row the table creates passes through here, which is what makes the casts to
			' PROIZVODRow elsewhere hold.
			Return New PROIZVODRow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(PROIZVODRow)
		End Function
	End Class

	Public Class PROIZVODRow
		Inherits DataRow

		Public tablePROIZVOD As PROIZVODDataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			' The base constructor has already attached the row to its table, so the typed
			' reference gives access to the public column fields.
			tablePROIZVOD = CType(Me.Table, PROIZVODDataTable)
		End Sub

		Public Property IDPROIZVOD() As Integer
			Get
				' There is no DBNull handling here because the column refuses nulls. On a new row
				' whose IDPROIZVOD was never set, the value is still DBNull, so this cast throws
				' InvalidCastException directly.
				Return CType(Me(Me.tablePROIZVOD.columnIDPROIZVOD), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tablePROIZVOD.columnIDPROIZVOD) = Value
			End Set
		End Property

		Public Property IDPOREZ() As Integer
			Get
				Try
					' Casting DBNull to Integer throws InvalidCastException, which is rethrown as
					' a StrongTypingException that names the column. Call IsIDPOREZNull first to
					' avoid it.
					Return CType(Me(Me.tablePROIZVOD.columnIDPOREZ), Integer)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value IDPOREZ because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tablePROIZVOD.columnIDPOREZ) = Value
			End Set
		End Property

		Public Function IsIDPOREZNull() As Boolean
			Return Me.IsNull(Me.tablePROIZVOD.columnIDPOREZ)
		End Function

		Public Property IDTIPPROIZVODA() As Integer
			Get
				Try
					Return CType(Me(Me.tablePROIZVOD.columnIDTIPPROIZVODA), Integer)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value IDTIPPROIZVODA because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tablePROIZVOD.columnIDTIPPROIZVODA) = Value
			End Set
		End Property

		Public Function IsIDTIPPROIZVODANull() As Boolean
			Return Me.IsNull(Me.tablePROIZVOD.columnIDTIPPROIZVODA)
		End Function

		Public Function IsNAZIVPOREZNull() As Boolean
			' NAZIVPOREZ has null checks but no typed property, so its value is read through the
			' table's column field.
			Return Me.IsNull(Me.tablePROIZVOD.columnNAZIVPOREZ)
		End Function

		Public Sub SetNAZIVPOREZNull()
			Me(Me.tablePROIZVOD.columnNAZIVPOREZ) = Convert.DBNull
		End Sub

		Public Property STOPA() As Decimal
			Get
				Try
					' STOPA follows the same DBNull rule as IDPOREZ: read IsSTOPANull first, and
					' use SetSTOPANull to clear the value.
					Return CType(Me(Me.tablePROIZVOD.columnSTOPA), Decimal)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value STOPA because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As Decimal)
				Me(Me.tablePROIZVOD.columnSTOPA) = Value
			End Set
		End Property

		Public Function IsSTOPANull() As Boolean
			Return Me.IsNull(Me.tablePROIZVOD.columnSTOPA)
		End Function

		Public Sub SetSTOPANull()
			Me(Me.tablePROIZVOD.columnSTOPA) = Convert.DBNull
		End Sub

		Public Function IsTIPPROIZVODANAZIVNull() As Boolean
			Return Me.IsNull(Me.tablePROIZVOD.columnTIPPROIZVODANAZIV)
		End Function

		Public Sub SetTIPPROIZVODANAZIVNull()
			Me(Me.tablePROIZVOD.columnTIPPROIZVODANAZIV) = Convert.DBNull
		End Sub
	End Class
End Class
