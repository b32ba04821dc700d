' Reads product-type records (an integer ID and a name of up to 100 characters) from SQL Server
' and holds them in memory in a strongly typed DataSet. TIPPROIZVODADataReader opens a
' forward-only reader over the TIPPROIZVODA table, either for all rows or for one ID.
' TIPPROIZVODADataSet contains one typed TIPPROIZVODADataTable, and that table builds
' TIPPROIZVODARow objects and raises typed row-change events. After the dataset is deserialized or
' cloned, InitVars must rebind the typed field references to the tables and columns it looks up by
' name.
Imports Vallevan
Imports Vallevan.Data
Imports Vallevan.Data.SQLClient
Imports Vallevan.DataContainers
Imports System.Data.SqlTypes
Imports System.Runtime.Serialization
Imports System

''' <summary>
''' Wraps one connection, one command and one open reader at a time; opening again first disposes
''' whatever the previous open left behind.
''' </summary>
Public Class TIPPROIZVODADataReader
	Implements IDisposable
	Private m_Disposed As Boolean

	Private dsDefault As DataStore
	Private connDefault As ReadWriteConnection
	Private cmTIPPROIZVODASelect5 As ReadWriteCommand
	Private TIPPROIZVODASelect5 As IDataReader


   	Public Sub New()

   	End Sub

	''' <summary>
	''' Runs before every open: Dispose closes any earlier reader and connection, and Initialize
	''' clears the disposed flag so the next Dispose does its work. On the first call every field is
	''' Nothing, so Dispose only reaches Cleanup.
	''' </summary>
	Private Sub init_reader()
		Dispose()
		Initialize()
		dsDefault = New DataStore(New SqlServerHandler(), Configuration.ConnectionString)
		m_Disposed = False
	End Sub


	Public Function Open() As IDataReader
		init_reader() 
		connDefault = dsDefault.GetReadWriteConnection()
		' The second argument of GetCommand is False here and in OpenByIDTIPPROIZVODA.
		cmTIPPROIZVODASelect5 = connDefault.GetCommand("SELECT [IDTIPPROIZVODA], [TIPPROIZVODANAZIV] FROM [TIPPROIZVODA] ORDER BY [IDTIPPROIZVODA] ", False)
		
		' CloseConnection ties the connection's lifetime to the reader, so a caller who closes the
		' returned reader also releases the connection.
		TIPPROIZVODASelect5 = cmTIPPROIZVODASelect5.ExecuteReader(CommandBehavior.CloseConnection)
		Return TIPPROIZVODASelect5
	End Function
   		
	Public Function OpenByIDTIPPROIZVODA( iDTIPPROIZVODA as Int32) As IDataReader
		init_reader() 
		connDefault = dsDefault.GetReadWriteConnection()
		cmTIPPROIZVODASelect5 = connDefault.GetCommand("SELECT [IDTIPPROIZVODA], [TIPPROIZVODANAZIV] FROM [TIPPROIZVODA] WHERE [IDTIPPROIZVODA] = @IDTIPPROIZVODA ORDER BY [IDTIPPROIZVODA] ", false)
		' A parameter is added only when the command has none; in either case the value is written
		' to position 0, so the parameter collection must hold this ID as its first entry.
		if cmTIPPROIZVODASelect5.IDbCommand.Parameters.Count = 0 then
			cmTIPPROIZVODASelect5.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDTIPPROIZVODA", SqlDbType.Int))
		end if
		cmTIPPROIZVODASelect5.SetParameter(0, iDTIPPROIZVODA)

		
		TIPPROIZVODASelect5 = cmTIPPROIZVODASelect5.ExecuteReader(CommandBehavior.CloseConnection)
		Return TIPPROIZVODASelect5
	End Function

	''' <summary>
	''' The flag makes repeated calls harmless. The nested Try/Finally blocks still close the
	''' connection and dispose the data store when closing the reader throws.
	''' </summary>
	Public Sub Dispose() Implements IDisposable.Dispose
		If Not (m_Disposed) Then
			m_Disposed = True
			Try
				If TIPPROIZVODASelect5 IsNot Nothing Then TIPPROIZVODASelect5.Close()
			Finally
				Try
					If connDefault IsNot Nothing Then connDefault.Close()
					
				Finally
					Cleanup()
				End Try
			End Try
		End If
	End Sub
	
	''' <summary>
	''' Same as Dispose.
	''' </summary>
	Public Sub Close()
		Dispose()
	End Sub
	
	 Protected Sub Cleanup()
		
   		If dsDefault IsNot Nothing Then dsDefault.Dispose
    		
	End Sub


	Private Sub Initialize()
		m_Disposed = False
	End Sub
   End Class

''' <summary>
''' Typed DataSet whose only table is TIPPROIZVODA; the table field is reached through the
''' TIPPROIZVODA property.
''' </summary>
<Serializable(), _
	System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class TIPPROIZVODADataSet
	Inherits DataSet
	
	Public tableTIPPROIZVODA As TIPPROIZVODADataTable
	
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property TIPPROIZVODA() As TIPPROIZVODADataTable
		Get
   			Return tableTIPPROIZVODA
		End Get
	End Property
	
	Public Sub New()
		MyBase.New()
		InitClass()
	End Sub
	
	''' <summary>
	''' Writes the dataset's schema into a memory stream, rewinds the stream and parses it back.
	''' This supplies the schema object used when the dataset is XML-serialized.
	''' </summary>
	Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
		
		Dim stream As System.IO.MemoryStream = New System.IO.MemoryStream
		WriteXmlSchema(New System.Xml.XmlTextWriter(stream, Nothing))
		stream.Position = 0
		Return System.Xml.Schema.XmlSchema.Read(New System.Xml.XmlTextReader(stream), Nothing)

	End Function
	
	''' <summary>
	''' Clears the dataset and loads the XML into a plain DataSet. If a TIPPROIZVODA table is
	''' present, a typed table with matching table-level settings is added first. Merge with
	''' MissingSchemaAction.Add then fills in its columns and rows, and InitVars rebinds the fields.
	''' </summary>
	Protected Overrides Sub ReadXmlSerializable(reader As System.Xml.XmlReader)
		
		Reset()
		Dim ds As DataSet = New DataSet
		ds.ReadXml(reader)
		If (Not ds.Tables("TIPPROIZVODA") Is Nothing) Then
			' The typed table made here has no columns; the Merge below adds them from ds.
			Tables.Add(New TIPPROIZVODADataTable(ds.Tables("TIPPROIZVODA")))
		End If
		Me.DataSetName = ds.DataSetName
		Me.Prefix = ds.Prefix
		Me.Namespace = ds.Namespace
		Me.Locale = ds.Locale
		Me.CaseSensitive = ds.CaseSensitive
		Me.EnforceConstraints = ds.EnforceConstraints
		Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
		Me.InitVars
	End Sub
	
	''' <summary>
	''' Serialization constructor. When an "XmlSchema" entry is present, it rebuilds the structure
	''' the same way ReadXmlSerializable does, but from schema only; otherwise it builds the default
	''' structure. GetSerializationData then restores the serialized content.
	''' </summary>
	Protected Sub New(info As SerializationInfo, context As StreamingContext)
		Dim schema As String = CType(info.GetValue("XmlSchema",GetType(System.String)), String)
		If (Not schema Is Nothing) Then
			Dim ds As DataSet = New DataSet
			ds.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(schema)))
			If (Not ds.Tables("TIPPROIZVODA") Is Nothing) Then
				Tables.Add(New TIPPROIZVODADataTable(ds.Tables("TIPPROIZVODA")))
			End If
			Me.DataSetName = ds.DataSetName
			Me.Prefix = ds.Prefix
			Me.Namespace = ds.Namespace
			Me.Locale = ds.Locale
			Me.CaseSensitive = ds.CaseSensitive
			Me.EnforceConstraints = ds.EnforceConstraints
			Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
			Me.InitVars
		Else
			Me.InitClass
		End If
		GetSerializationData(info, context)
	End Sub
	
	''' <summary>
	''' Builds the default structure: names the dataset, creates and adds the typed table, and
	''' stores descriptive metadata as extended properties.
	''' </summary>
	Private Sub InitClass()
		DataSetName = "TIPPROIZVODADataSet"
		Me.Namespace = "http://www.tempuri.org/TIPPROIZVODA"
		tableTIPPROIZVODA = New TIPPROIZVODADataTable
		Tables.Add(tableTIPPROIZVODA)

		ExtendedProperties.Add("DataAdapterName", "TIPPROIZVODADataAdapter")
		ExtendedProperties.Add("Vallevan.PermissionBaseId", "1021")
		ExtendedProperties.Add("DataSetName", "TIPPROIZVODADataSet")
		ExtendedProperties.Add("DataAdapterInterfaceName", "ITIPPROIZVODADataAdapter")
		ExtendedProperties.Add("ObjectName", "TIPPROIZVODA")
		ExtendedProperties.Add("ObjectDescription", "Tipovi proizvoda")
		ExtendedProperties.Add("ObjectType", "BusinessComponent")
		ExtendedProperties.Add("ObjectPath", "\BusinessComponents")
		ExtendedProperties.Add("NameSpace", "NorveLio")
		ExtendedProperties.Add("DataChangeFrequency", "PrettyOften")
		ExtendedProperties.Add("CachePriority", "Medium")
	End Sub
	
	''' <summary>
	''' The base Clone copies structure but not this class's table field, so InitVars rebinds it on
	''' the copy.
	''' </summary>
	Public Overloads Overrides Function Clone() As DataSet
		Dim cln As TIPPROIZVODADataSet = CType(MyBase.Clone, TIPPROIZVODADataSet)
		cln.InitVars	
		Return cln
	End Function
	
	''' <summary>
	''' Looks up the table by name; if no table has that name, the field becomes Nothing and the
	''' table's own InitVars is skipped.
	''' </summary>
	Friend Sub InitVars()
		tableTIPPROIZVODA = CType(Tables("TIPPROIZVODA"), TIPPROIZVODADataTable)
		If (Not tableTIPPROIZVODA Is Nothing) Then
			tableTIPPROIZVODA.InitVars
		End If
	End Sub
	
	''' <summary>
	''' Returning False keeps the Tables collection from being serialized separately.
	''' </summary>
	Protected Overrides Function ShouldSerializeTables() As Boolean
		Return False
	End Function
		
	Protected Overrides Function ShouldSerializeRelations() As Boolean
		Return False
	End Function  
	
	Private Function ShouldSerializeTIPPROIZVODA() As Boolean
		Return False
	End Function
	
	<Serializable()> _
	Public Class TIPPROIZVODADataTable
		Inherits DataTable
		Implements System.Collections.IEnumerable
		
		Public columnIDTIPPROIZVODA As DataColumn
		
		Public columnTIPPROIZVODANAZIV As DataColumn
		
		Friend Sub New
			MyBase.New("TIPPROIZVODA")
			InitClass
		End Sub
		
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			MyBase.New(info, context)
			InitVars
		End Sub
		
		''' <summary>
		''' Copies table-level settings from a table that must belong to a DataSet, because
		''' table.DataSet is read. Case sensitivity, locale and namespace are copied only when they
		''' differ from the owning dataset's, so otherwise they follow this dataset.
		''' </summary>
		Friend Sub New(table As DataTable)
			MyBase.New(table.TableName)
			If table.CaseSensitive <> table.DataSet.CaseSensitive Then
				Me.CaseSensitive = table.CaseSensitive
			End If
			If table.Locale.ToString <> table.DataSet.Locale.ToString Then
				Me.Locale = table.Locale
			End If
			If table.Namespace <> table.DataSet.Namespace Then
				Me.Namespace = table.Namespace
			End If
			Me.Prefix = table.Prefix
			Me.MinimumCapacity = table.MinimumCapacity
			Me.DisplayExpression = table.DisplayExpression
		End Sub
		
		Public ReadOnly Property Count() As Integer
			Get
				Return Me.Rows.Count
			End Get
		End Property
		
		Public ReadOnly Property IDTIPPROIZVODAColumn() As DataColumn
			Get
				Return columnIDTIPPROIZVODA
			End Get
		End Property
		
		Public ReadOnly Property TIPPROIZVODANAZIVColumn() As DataColumn
			Get
				Return columnTIPPROIZVODANAZIV
			End Get
		End Property
		
		''' <summary>
		''' The cast succeeds because NewRowFromBuilder makes every row of this table a
		''' TIPPROIZVODARow.
		''' </summary>
		Public Default ReadOnly Property Item(index As Integer) As TIPPROIZVODARow
			Get
				Return CType(Me.Rows(index),TIPPROIZVODARow)
			End Get
		End Property
		
		Public Event TIPPROIZVODARowChanged As TIPPROIZVODARowChangeEventHandler
		
		Public Event TIPPROIZVODARowChanging As TIPPROIZVODARowChangeEventHandler
		
		Public Event TIPPROIZVODARowDeleted As TIPPROIZVODARowChangeEventHandler
		
		Public Event TIPPROIZVODARowDeleting As TIPPROIZVODARowChangeEventHandler
		
		Public Overloads Sub AddTIPPROIZVODARow(row As TIPPROIZVODARow)
			Rows.Add(row)
		End Sub
		
		''' <summary>
		''' Fills the row by column name before Rows.Add, so the constraints from InitClass are
		''' checked on add. For example, adding ID 5 twice fails on the second add because the ID
		''' column is unique.
		''' </summary>
		Public Overloads Function AddTIPPROIZVODARow(iDTIPPROIZVODA As Integer, tIPPROIZVODANAZIV As String) As TIPPROIZVODARow
			Dim rowTIPPROIZVODARow As TIPPROIZVODARow = CType(Me.NewRow,TIPPROIZVODARow)
			rowTIPPROIZVODARow.Item("IDTIPPROIZVODA") = iDTIPPROIZVODA
			rowTIPPROIZVODARow.Item("TIPPROIZVODANAZIV") = tIPPROIZVODANAZIV
			Me.Rows.Add(rowTIPPROIZVODARow)
			Return rowTIPPROIZVODARow
		End Function
		
		''' <summary>
		''' Uses the primary key set in InitClass and returns Nothing when no row has the given ID.
		''' </summary>
		Public Function FindByIDTIPPROIZVODA(iDTIPPROIZVODA As Integer) As TIPPROIZVODARow
			Return CType(Me.Rows.Find(New Object() {iDTIPPROIZVODA}),TIPPROIZVODARow)
		End Function
		
		Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator
		End Function
		
		Public Overrides Function Clone() As DataTable
			Dim cln As TIPPROIZVODADataTable = CType(MyBase.Clone, TIPPROIZVODADataTable)
			cln.InitVars()
			Return cln
		End Function
		
		''' <summary>
		''' Rebinds the column fields by name after the columns have been created outside InitClass,
		''' for example by Merge, deserialization or Clone. A missing column leaves its field
		''' Nothing.
		''' </summary>
		Friend Sub InitVars()
			Me.columnIDTIPPROIZVODA = Me.Columns("IDTIPPROIZVODA")
			Me.columnTIPPROIZVODANAZIV = Me.Columns("TIPPROIZVODANAZIV")
		End Sub
		
		Public Sub InitClass()
			' The ID column is non-null, unique and the primary key, yet defaults to DBNull. A new
			' row must therefore get an ID before it is added, or the add fails.
			Me.columnIDTIPPROIZVODA = New DataColumn("IDTIPPROIZVODA", GetType(System.Int32), "", MappingType.Element)
			Me.columnIDTIPPROIZVODA.AllowDBNull = false
			Me.columnIDTIPPROIZVODA.Caption = "Šifra tip proizvoda"
			Me.columnIDTIPPROIZVODA.Unique = true
			Me.columnIDTIPPROIZVODA.DefaultValue = Convert.DBNull
			Me.columnIDTIPPROIZVODA.ExtendedProperties.Add("IsKey", "true")
			Me.columnIDTIPPROIZVODA.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnIDTIPPROIZVODA.ExtendedProperties.Add("VallevanType", "int")
			Me.columnIDTIPPROIZVODA.ExtendedProperties.Add("Description", "Šifra tip proizvoda")
			Me.columnIDTIPPROIZVODA.ExtendedProperties.Add("Length", "6")
			Me.columnIDTIPPROIZVODA.ExtendedProperties.Add("Decimals", "0")
			Me.columnIDTIPPROIZVODA.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnIDTIPPROIZVODA.ExtendedProperties.Add("IsInReader", "true")
			Me.columnIDTIPPROIZVODA.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnIDTIPPROIZVODA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnIDTIPPROIZVODA.ExtendedProperties.Add("Vallevan.InternalName", "IDTIPPROIZVODA")
			Me.Columns.Add(Me.columnIDTIPPROIZVODA)
			' The name column also defaults to DBNull but disallows nulls, and MaxLength 100
			' limits how long the stored string can be.
			Me.columnTIPPROIZVODANAZIV = New DataColumn("TIPPROIZVODANAZIV", GetType(System.String), "", MappingType.Element)
			Me.columnTIPPROIZVODANAZIV.AllowDBNull = false
			Me.columnTIPPROIZVODANAZIV.Caption = "Naziv tip proizvoda"
			Me.columnTIPPROIZVODANAZIV.MaxLength = 100
			Me.columnTIPPROIZVODANAZIV.DefaultValue = Convert.DBNull
			Me.columnTIPPROIZVODANAZIV.ExtendedProperties.Add("IsKey", "false")
			Me.columnTIPPROIZVODANAZIV.ExtendedProperties.Add("ReadOnly", "false")
			Me.columnTIPPROIZVODANAZIV.ExtendedProperties.Add("VallevanType", "svchar")
			Me.columnTIPPROIZVODANAZIV.ExtendedProperties.Add("Description", "Naziv tip proizvoda")
			Me.columnTIPPROIZVODANAZIV.ExtendedProperties.Add("Length", "100")
			Me.columnTIPPROIZVODANAZIV.ExtendedProperties.Add("Decimals", "0")
			Me.columnTIPPROIZVODANAZIV.ExtendedProperties.Add("AllowDBNulls", "false")
			Me.columnTIPPROIZVODANAZIV.ExtendedProperties.Add("IsInReader", "true")
			Me.columnTIPPROIZVODANAZIV.ExtendedProperties.Add("Vallevan.Casing", "default")
			Me.columnTIPPROIZVODANAZIV.ExtendedProperties.Add("Vallevan.IsPassword", "false")
			Me.columnTIPPROIZVODANAZIV.ExtendedProperties.Add("Vallevan.InternalName", "TIPPROIZVODANAZIV")
			Me.Columns.Add(Me.columnTIPPROIZVODANAZIV)
			Me.PrimaryKey = New DataColumn() {Me.columnIDTIPPROIZVODA}
			Me.ExtendedProperties.Add("ParentLvl", "")
			Me.ExtendedProperties.Add("LevelName", "TIPPROIZVODA")
			Me.ExtendedProperties.Add("Description", "Tipovi proizvoda")
			Me.ExtendedProperties.Add("Vallevan.EditInDataGrid", "True")
		End Sub
		
		Public Function NewTIPPROIZVODARow() As TIPPROIZVODARow
			Return CType(Me.NewRow,TIPPROIZVODARow)
		End Function
		
		''' <summary>
		''' This override makes NewRow and every row-creating path return TIPPROIZVODARow instances.
		''' </summary>
		Protected Overrides Function NewRowFromBuilder(builder As DataRowBuilder) As DataRow
			Return New TIPPROIZVODARow(builder)
		End Function
		
		Protected Overrides Function GetRowType() As System.Type
			Return GetType(TIPPROIZVODARow)
		End Function
		
		''' <summary>
		''' The base handler runs first. The typed event is raised only when there are subscribers;
		''' TIPPROIZVODARowChangedEvent is the event's implicit backing field. The next three
		''' overrides follow the same pattern.
		''' </summary>
		Protected Overrides Sub OnRowChanged(e As DataRowChangeEventArgs)
			MyBase.OnRowChanged(e)
			If (Not TIPPROIZVODARowChangedEvent Is Nothing) Then
				RaiseEvent TIPPROIZVODARowChanged(Me, New TIPPROIZVODARowChangeEvent(CType(e.Row,TIPPROIZVODARow), e.Action))
			End If
		End Sub
		
		Protected Overrides Sub OnRowChanging(e As DataRowChangeEventArgs)
			MyBase.OnRowChanging(e)
			If (Not TIPPROIZVODARowChangingEvent Is Nothing) Then
				RaiseEvent TIPPROIZVODARowChanging(Me, New TIPPROIZVODARowChangeEvent(CType(e.Row,TIPPROIZVODARow), e.Action))
			End If
		End Sub
		
		Protected Overrides Sub OnRowDeleted(e As DataRowChangeEventArgs)
			MyBase.OnRowDeleted(e)
			If (Not TIPPROIZVODARowDeletedEvent Is Nothing) Then
				RaiseEvent TIPPROIZVODARowDeleted(Me, New TIPPROIZVODARowChangeEvent(CType(e.Row,TIPPROIZVODARow), e.Action))
			End If
		End Sub
		
		Protected Overrides Sub OnRowDeleting(e As DataRowChangeEventArgs)
			MyBase.OnRowDeleting(e)
			If (Not TIPPROIZVODARowDeletingEvent Is Nothing) Then
				RaiseEvent TIPPROIZVODARowDeleting(Me, New TIPPROIZVODARowChangeEvent(CType(e.Row,TIPPROIZVODARow), e.Action))
			End If
		End Sub
		
		Public Sub RemoveTIPPROIZVODARow(row As TIPPROIZVODARow)
			Rows.Remove(row)
		End Sub
	End Class		
	
	Public Class TIPPROIZVODARow
		Inherits DataRow
		
		''' <summary>
		''' Cached in the constructor, so the column lookups in the properties below do not cast
		''' Me.Table each time.
		''' </summary>
		Public tableTIPPROIZVODA As TIPPROIZVODADataTable
		
		Friend Sub New(rb As DataRowBuilder)
			MyBase.New(rb)
			Me.tableTIPPROIZVODA = CType(Me.Table, TIPPROIZVODADataTable)
		End Sub
		
		Public Property IDTIPPROIZVODA() As Integer
			Get
				' A DBNull ID is not caught here, so the failed cast surfaces directly.
				' IsIDTIPPROIZVODANull can be checked first.
				Return CType(Me(Me.tableTIPPROIZVODA.IDTIPPROIZVODAColumn),Int32)
			End Get
			Set(value As Integer)
				Me(Me.tableTIPPROIZVODA.IDTIPPROIZVODAColumn) = value
			End Set
		End Property
		
		Public Function IsIDTIPPROIZVODANull() As Boolean
			Return Me.IsNull(Me.tableTIPPROIZVODA.IDTIPPROIZVODAColumn)
		End Function
		
		Public Property TIPPROIZVODANAZIV() As String
			Get
				' Turns the InvalidCastException that a DBNull value causes into a
				' StrongTypingException; callers can check IsTIPPROIZVODANAZIVNull first.
				Try 
					Return CType(Me(Me.tableTIPPROIZVODA.TIPPROIZVODANAZIVColumn),String)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value TIPPROIZVODANAZIV because it is DBNull.", e)
				End Try
			End Get
			Set(value As String)
				Me(Me.tableTIPPROIZVODA.TIPPROIZVODANAZIVColumn) = value
			End Set
		End Property
		
		Public Function IsTIPPROIZVODANAZIVNull() As Boolean
			Return Me.IsNull(Me.tableTIPPROIZVODA.TIPPROIZVODANAZIVColumn)
		End Function
		
		Public Sub SetTIPPROIZVODANAZIVNull()
			Me(Me.tableTIPPROIZVODA.TIPPROIZVODANAZIVColumn) = Convert.DBNull
		End Sub
	End Class 
	
	''' <summary>
	''' Event arguments that carry the affected typed row and the action reported by the underlying
	''' DataTable event.
	''' </summary>
	Public Class TIPPROIZVODARowChangeEvent
   	    Inherits EventArgs
		
		Public eventRow As TIPPROIZVODARow
   		
		Public eventAction As DataRowAction
   		
		Public Sub New(row As TIPPROIZVODARow, action As DataRowAction)
  				Me.eventRow = row
  				Me.eventAction = action
		End Sub
   		
		Public ReadOnly Property Row() As TIPPROIZVODARow
			Get
  					Return Me.eventRow
			End Get
		End Property
   		
		Public ReadOnly Property Action() As DataRowAction
			Get
  					Return Me.eventAction
			End Get
		End Property
	End Class 
	
	''' <summary>
	''' Signature shared by the four typed row events of TIPPROIZVODADataTable.
	''' </summary>
	Public Delegate Sub TIPPROIZVODARowChangeEventHandler(sender As Object, e As TIPPROIZVODARowChangeEvent)
	 
End Class 
