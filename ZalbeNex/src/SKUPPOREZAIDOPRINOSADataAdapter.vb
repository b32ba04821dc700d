Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading

Imports Vallevan.Data
Imports Vallevan.Utils

''' <summary>
''' Reads and writes the SKUPPOREZAIDOPRINOSA table (Skupine poreza i doprinosa) together with its rows in SKUPPOREZAIDOPRINOSA1 and SKUPPOREZAIDOPRINOSA2.
''' Every public call opens its own DataStore and releases it in Cleanup.
''' </summary>
Public Class SKUPPOREZAIDOPRINOSADataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, ISKUPPOREZAIDOPRINOSADataAdapter

	''' <summary>
	''' Points at the caller's data set during a call. InitializeMembers first makes an empty set,
	''' which each fill and Update then replace with their argument.
	''' </summary>
	Public SKUPPOREZAIDOPRINOSASet As SKUPPOREZAIDOPRINOSADataSet
	''' <summary>
	''' Cleanup does not clear it, so it lasts across calls. Once it is set, through the property or
	''' by Initialize from the thread slot, each later Update on this adapter hands it to
	''' GetReadWriteConnection.
	''' </summary>
	Public daCurrentTransaction As IDbTransaction
	''' <summary>
	''' The row being worked on. The load, write and check methods take their row from these fields
	''' rather than from parameters, so the right row must be in the field before such a method is
	''' called.
	''' </summary>
	Public rowSKUPPOREZAIDOPRINOSA As SKUPPOREZAIDOPRINOSADataSet.SKUPPOREZAIDOPRINOSARow
	Public rowSKUPPOREZAIDOPRINOSA1 As SKUPPOREZAIDOPRINOSADataSet.SKUPPOREZAIDOPRINOSA1Row
	Public rowSKUPPOREZAIDOPRINOSA2 As SKUPPOREZAIDOPRINOSADataSet.SKUPPOREZAIDOPRINOSA2Row

	''' <summary>
	''' Set to 0 before a read and to 1 as soon as one parent row is read.
	''' FillByIDSKUPPOREZAIDOPRINOSA turns it into its result.
	''' </summary>
	Private RcdFoundSKUPPOREZAIDOPRINOSA As Short
	Private scmdbuf As String
	''' <summary>
	''' True while the current parent row is one in the Deleted state. ReadRowSKUPPOREZAIDOPRINOSA
	''' sets it and the Update loop reads it.
	''' </summary>
	Private _Gxremove As Boolean
	''' <summary>
	''' Built anew by InitializeMembers at the start of each public call and disposed by Cleanup at
	''' its end.
	''' </summary>
	Private dsDefault As DataStore
	Private resourceManager As System.Resources.ResourceManager
	Private connDefault As ReadWriteConnection
	Private Gx_mode As StatementType
	''' <summary>
	''' The name the current parent row had when it was read. The concurrency check compares the
	''' stored name with it.
	''' </summary>
	Private m__NAZIVSKUPPOREZAIDOPRINOSAOriginal As Object
	''' <summary>
	''' This and the next date keep DateTime.MinValue, the default, until set, and that value means
	''' the child reads apply no date filter.
	''' </summary>
	Private m_DatumObracuna As DateTime
	Private m_DatumIsplate As DateTime

	''' <summary>
	''' Every public method calls this first, so each call starts with reset state and a fresh
	''' DataStore built from the configured connection string.
	''' </summary>
	Private Sub InitializeMembers()
		SKUPPOREZAIDOPRINOSASet = New SKUPPOREZAIDOPRINOSADataSet()
		Initialize()
		dsDefault = New DataStore(New SqlServerHandler(), Configuration.ConnectionString)
	End Sub

#Region "IDataAdapter"

	Public Property Transaction() As IDbTransaction
		Get
			Return daCurrentTransaction
		End Get
		Set(ByVal Value As IDbTransaction)
			' Setting Nothing lets the next call take the transaction from the thread slot again,
			' because Initialize looks there only when this is Nothing.
			daCurrentTransaction = Value
		End Set
	End Property

	Public Property MissingMappingAction() As MissingMappingAction Implements IDataAdapter.MissingMappingAction
		Get
			' A fixed value; the setter ignores what is assigned. MissingSchemaAction below works
			' the same way.
			Return System.Data.MissingMappingAction.Passthrough
		End Get
		Set(ByVal Value As MissingMappingAction)
		End Set
	End Property

	Public Property MissingSchemaAction() As MissingSchemaAction Implements IDataAdapter.MissingSchemaAction
		Get
			Return System.Data.MissingSchemaAction.Ignore
		End Get
		Set(ByVal Value As MissingSchemaAction)
		End Set
	End Property

	Public ReadOnly Property TableMappings() As ITableMappingCollection Implements IDataAdapter.TableMappings
		Get
			' A new empty collection is made on each read, so mappings added to it are not kept.
			Return New System.Data.Common.DataTableMappingCollection()
		End Get
	End Property

	Public Overridable Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements IDataAdapter.FillSchema
		' Tables.Count - 1 as the upper bound gives exactly one slot per table, and an empty data
		' set gives an empty array. The schema is returned as it stands and schemaType is not
		' used.
		Dim tables(dataSet.Tables.Count - 1) As DataTable
		dataSet.Tables.CopyTo(tables, 0)
		Return tables
	End Function

	Public Overridable Function GetFillParameters() As IDataParameter() Implements IDataAdapter.GetFillParameters
		Return New IDataParameter() {}
	End Function

	''' <summary>
	''' Returns False when no row has this key.
	''' </summary>
	Public Overridable Function FillByIDSKUPPOREZAIDOPRINOSA(ByVal dataSet As SKUPPOREZAIDOPRINOSADataSet, ByVal iDSKUPPOREZAIDOPRINOSA As Integer) As Boolean Implements ISKUPPOREZAIDOPRINOSADataAdapter.FillByIDSKUPPOREZAIDOPRINOSA
		' InitializeMembers replaces SKUPPOREZAIDOPRINOSASet with a new set, so it must run before
		' the caller's set is taken.
		InitializeMembers()
		SKUPPOREZAIDOPRINOSASet = dataSet
		Try
			' startRow 0 and maxRows -1 read every row with this key, together with its tax and
			' contribution rows.
			LoadDataSKUPPOREZAIDOPRINOSA("IDSKUPPOREZAIDOPRINOSA", iDSKUPPOREZAIDOPRINOSA, 0, -1)
			' Accepting makes the loaded rows Unchanged, so a later Update writes only what the
			' caller changes after the fill.
			dataSet.AcceptChanges()
		Finally
			' Runs even when the read throws, so the DataStore of this call is disposed in every
			' case.
			Cleanup()
		End Try
		Return (RcdFoundSKUPPOREZAIDOPRINOSA <> 0)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As SKUPPOREZAIDOPRINOSADataSet, ByVal iDSKUPPOREZAIDOPRINOSA As Integer) As Integer Implements ISKUPPOREZAIDOPRINOSADataAdapter.Fill
		If Not FillByIDSKUPPOREZAIDOPRINOSA(dataSet, iDSKUPPOREZAIDOPRINOSA) Then
			' resourceManager was set by the InitializeMembers call inside
			' FillByIDSKUPPOREZAIDOPRINOSA, so it is ready here. The message is the "inex" text
			' with the table name put in.
			Throw New SKUPPOREZAIDOPRINOSANotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "SKUPPOREZAIDOPRINOSA"))
		End If
		' The number of rows is not reported; a successful read returns 0.
		Return 0
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As SKUPPOREZAIDOPRINOSADataSet) As Integer Implements ISKUPPOREZAIDOPRINOSADataAdapter.Fill
		' A negative maxRows reads the whole table in key order, each parent with its child rows.
		Return FillPage(dataSet, 0, -1)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, ISKUPPOREZAIDOPRINOSADataAdapter.Fill
		' A data set of any other type fails at this cast with an InvalidCastException.
		Return Fill(CType(dataSet, SKUPPOREZAIDOPRINOSADataSet))
	End Function

	''' <summary>
	''' startRow rows are skipped and at most maxRows read, in key order; a negative maxRows reads all.
	''' </summary>
	Public Overridable Function FillPage(ByVal dataSet As SKUPPOREZAIDOPRINOSADataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements ISKUPPOREZAIDOPRINOSADataAdapter.FillPage
		InitializeMembers()
		SKUPPOREZAIDOPRINOSASet = dataSet
		Try
			' No column is given, so there is no WHERE and only the page limits the rows.
			LoadDataSKUPPOREZAIDOPRINOSA(Nothing, Nothing, startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return 0
	End Function

	Public Overridable Function GetRecordCount() As Integer Implements ISKUPPOREZAIDOPRINOSADataAdapter.GetRecordCount
		InitializeMembers()
		Dim connCount As ReadOnlyConnection = Nothing
		Try
			connCount = dsDefault.GetReadOnlyConnection()
			' NOLOCK reads without waiting on locks, so rows of transactions not yet committed can
			' be counted.
			Dim command As ReadOnlyCommand = connCount.GetCommand("SELECT COUNT(*) FROM [SKUPPOREZAIDOPRINOSA] (NOLOCK)", False)
			Dim reader As IDataReader = command.FetchData()
			Dim recordCount As Integer = 0
			' An empty result or a null count leaves 0.
			If command.HasMoreRows AndAlso Not reader.IsDBNull(0) Then recordCount = dsDefault.Db.GetInt32(reader, 0)
			reader.Close()
			Return recordCount
		Finally
			' The connection is closed before Cleanup disposes the DataStore, on success and on
			' failure alike.
			dsDefault.CloseConnection(connCount)
			Cleanup()
		End Try
	End Function

	''' <summary>
	''' DOPRINOS rows are read only when valid on this date (VRIJEDIOD to VRIJEDIDO); unset, all are read.
	''' </summary>
	Public Property DatumObracuna() As DateTime
		Get
			Return m_DatumObracuna
		End Get
		Set(ByVal Value As DateTime)
			m_DatumObracuna = Value
		End Set
	End Property

	''' <summary>
	''' POREZ rows are read only when valid on this date (VRIJEDIOD to VRIJEDIDO); unset, all are read.
	''' </summary>
	Public Property DatumIsplate() As DateTime
		Get
			Return m_DatumIsplate
		End Get
		Set(ByVal Value As DateTime)
			m_DatumIsplate = Value
		End Set
	End Property

	''' <summary>
	''' All changed rows are written in one transaction; any exception rolls back every row and leaves
	''' the row states as they were.
	''' </summary>
	Public Overridable Overloads Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, ISKUPPOREZAIDOPRINOSADataAdapter.Update
		InitializeMembers()
		connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
		' A data set of another type fails here with an InvalidCastException, before the Nothing
		' check below.
		SKUPPOREZAIDOPRINOSASet = CType(dataSet, SKUPPOREZAIDOPRINOSADataSet)
		If (Not (SKUPPOREZAIDOPRINOSASet) Is Nothing) Then
			Try
				connDefault.BeginTransaction()
				' Deleted child rows of both tables are removed first, so they are gone before a
				' parent row that owned them is deleted.
				For Each rowSKUPPOREZAIDOPRINOSA1 In SKUPPOREZAIDOPRINOSASet.SKUPPOREZAIDOPRINOSA1
					If rowSKUPPOREZAIDOPRINOSA1.RowState = DataRowState.Deleted Then DeleteSKUPPOREZAIDOPRINOSA1()
				Next
				For Each rowSKUPPOREZAIDOPRINOSA2 In SKUPPOREZAIDOPRINOSASet.SKUPPOREZAIDOPRINOSA2
					If rowSKUPPOREZAIDOPRINOSA2.RowState = DataRowState.Deleted Then DeleteSKUPPOREZAIDOPRINOSA2()
				Next
				For Each rowSKUPPOREZAIDOPRINOSA In SKUPPOREZAIDOPRINOSASet.SKUPPOREZAIDOPRINOSA
					' ReadRowSKUPPOREZAIDOPRINOSA must run before the branch. It sets Gx_mode, the
					' original name and _Gxremove, and for a deleted row swaps the field for a
					' copy of its original values.
					If (Helpers.IsRowChanged(rowSKUPPOREZAIDOPRINOSA)) Then
						ReadRowSKUPPOREZAIDOPRINOSA()
						If (rowSKUPPOREZAIDOPRINOSA.RowState = DataRowState.Added) Then
							InsertSKUPPOREZAIDOPRINOSA()
						ElseIf _Gxremove Then
							Delete()
						Else
							UpdateSKUPPOREZAIDOPRINOSA()
						End If
					End If
				Next
				' Added child rows are inserted last, after parent rows were inserted in the loop
				' above. A child row that is only modified is neither deleted nor inserted by this
				' method.
				For Each rowSKUPPOREZAIDOPRINOSA1 In SKUPPOREZAIDOPRINOSASet.SKUPPOREZAIDOPRINOSA1
					If rowSKUPPOREZAIDOPRINOSA1.RowState = DataRowState.Added Then
						InsertSKUPPOREZAIDOPRINOSA1()
					End If
				Next
				For Each rowSKUPPOREZAIDOPRINOSA2 In SKUPPOREZAIDOPRINOSASet.SKUPPOREZAIDOPRINOSA2
					If rowSKUPPOREZAIDOPRINOSA2.RowState = DataRowState.Added Then
						InsertSKUPPOREZAIDOPRINOSA2()
					End If
				Next
				connDefault.Commit()
				dataSet.AcceptChanges()
			Catch ex As Exception
				' Rollback undoes every statement of this call, including rows written before the
				' failing one, and the exception then goes on to the caller.
				connDefault.Rollback()
				Throw
			Finally
				Me.Cleanup()
			End Try
		Else
			Me.Cleanup()
			' Reached when the cast gave Nothing, that is, when a null data set was passed.
			Throw New ArgumentException(resourceManager.GetString("nulldset"))
		End If
		Return 0
	End Function

#End Region

	''' <summary>
	''' The WHERE condition of a read: by one column when one is given.
	''' </summary>
	Private Function ConditionSKUPPOREZAIDOPRINOSA(ByVal byColumn As String, ByVal prefix As String) As String
		Dim condition As String = ""
		' With byColumn IDSKUPPOREZAIDOPRINOSA and prefix "T1." this gives
		' T1.[IDSKUPPOREZAIDOPRINOSA] = @IDSKUPPOREZAIDOPRINOSA. With no column the result stays
		' empty and callers add no WHERE.
		If byColumn IsNot Nothing Then condition = prefix & "[" & byColumn & "] = @" & byColumn
		Return condition
	End Function

	Private Sub AddParametersSKUPPOREZAIDOPRINOSA(ByVal command As ReadOnlyCommand, ByVal byColumn As String, ByVal byValue As Object)
		' The parameter is added only when the command has none, so a command that already carries
		' it only gets the new value below. With no column, nothing is added or set.
		If command.IDbCommand.Parameters.Count = 0 Then
			If byColumn IsNot Nothing Then command.IDbCommand.Parameters.Add(New SqlParameter("@" & byColumn, byValue))
		End If
		If byColumn IsNot Nothing Then command.SetParameter(0, byValue)
	End Sub

	''' <summary>
	''' For a later page the nested TOP queries drop the first startRow keys, then take the next maxRows.
	''' </summary>
	Private Sub LoadDataSKUPPOREZAIDOPRINOSA(ByVal byColumn As String, ByVal byValue As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
		Dim condition As String = ConditionSKUPPOREZAIDOPRINOSA(byColumn, "")
		Dim conditionT1 As String = ConditionSKUPPOREZAIDOPRINOSA(byColumn, "T1.")
		If conditionT1.Length > 0 Then conditionT1 = " WHERE " & conditionT1
		Dim columns As String = " T1.[IDSKUPPOREZAIDOPRINOSA], T1.[NAZIVSKUPPOREZAIDOPRINOSA] FROM [SKUPPOREZAIDOPRINOSA] T1 (NOLOCK)"
		' Three shapes of query: all rows when maxRows is negative, a plain TOP for the first
		' page, and nested TOP queries for any later page.
		If maxRows < 0 Then
			scmdbuf = "SELECT" & columns & conditionT1 & " ORDER BY T1.[IDSKUPPOREZAIDOPRINOSA]"
		ElseIf startRow = 0 Then
			scmdbuf = "SELECT TOP " & maxRows.ToString & columns & conditionT1 & " ORDER BY T1.[IDSKUPPOREZAIDOPRINOSA]"
		Else
			Dim inner As String = ""
			If condition.Length > 0 Then inner = " WHERE " & condition
			If condition.Length > 0 Then condition &= " AND "
			' Example: startRow 20 and maxRows 10 exclude the first 20 keys in key order, take the
			' next 10 keys and read those rows, which are rows 21 to 30. Both inner selects use
			' the same condition, so the skipped keys come from the same filtered set.
			scmdbuf = "SELECT" & columns & " WHERE T1.[IDSKUPPOREZAIDOPRINOSA] IN (SELECT TOP " & maxRows.ToString & " [IDSKUPPOREZAIDOPRINOSA] FROM [SKUPPOREZAIDOPRINOSA] (NOLOCK) WHERE " & condition & "[IDSKUPPOREZAIDOPRINOSA] NOT IN (SELECT TOP " & startRow.ToString & " [IDSKUPPOREZAIDOPRINOSA] FROM [SKUPPOREZAIDOPRINOSA] (NOLOCK)" & inner & " ORDER BY [IDSKUPPOREZAIDOPRINOSA]) ORDER BY [IDSKUPPOREZAIDOPRINOSA]) ORDER BY T1.[IDSKUPPOREZAIDOPRINOSA]"
		End If
		Dim connSelect As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim command As ReadOnlyCommand = connSelect.GetCommand(scmdbuf, False)
		AddParametersSKUPPOREZAIDOPRINOSA(command, byColumn, byValue)
		Dim reader As IDataReader = command.FetchData()
		RcdFoundSKUPPOREZAIDOPRINOSA = 0
		' BeginLoadData suspends notifications, index upkeep and constraints while rows are added.
		' EndLoadData turns them back on and throws if a loaded row breaks a constraint.
		SKUPPOREZAIDOPRINOSASet.SKUPPOREZAIDOPRINOSA.BeginLoadData()
		' The loop runs while the command reports a current row. After each row, reader.Read()
		' tells whether another follows.
		Do While command.HasMoreRows
			RcdFoundSKUPPOREZAIDOPRINOSA = 1
			rowSKUPPOREZAIDOPRINOSA = SKUPPOREZAIDOPRINOSASet.SKUPPOREZAIDOPRINOSA.NewSKUPPOREZAIDOPRINOSARow()
			rowSKUPPOREZAIDOPRINOSA("IDSKUPPOREZAIDOPRINOSA") = dsDefault.Db.GetInt32(reader, 0)
			' Only the name may be null; a null name leaves the column DBNull in the new row.
			If Not reader.IsDBNull(1) Then rowSKUPPOREZAIDOPRINOSA("NAZIVSKUPPOREZAIDOPRINOSA") = dsDefault.Db.GetString(reader, 1)
			SKUPPOREZAIDOPRINOSASet.SKUPPOREZAIDOPRINOSA.AddSKUPPOREZAIDOPRINOSARow(rowSKUPPOREZAIDOPRINOSA)
			' Child rows are read for each parent while the parent reader is still open, each read
			' on its own connection from dsDefault. With 5 parent rows this makes 10 further
			' queries.
			LoadChildSKUPPOREZAIDOPRINOSA1(rowSKUPPOREZAIDOPRINOSA("IDSKUPPOREZAIDOPRINOSA"))
			LoadChildSKUPPOREZAIDOPRINOSA2(rowSKUPPOREZAIDOPRINOSA("IDSKUPPOREZAIDOPRINOSA"))
			command.HasMoreRows = reader.Read()
		Loop
		SKUPPOREZAIDOPRINOSASet.SKUPPOREZAIDOPRINOSA.EndLoadData()
		reader.Close()
		dsDefault.CloseConnection(connSelect)
	End Sub

	Private Sub LoadChildSKUPPOREZAIDOPRINOSA1(ByVal key As Object)
		Dim condition As String = ""
		' An unset date adds no filter. With a date set, BETWEEN keeps a row only when VRIJEDIOD
		' <= date <= VRIJEDIDO, both ends included. A row whose POREZ is missing, or has a null
		' bound, fails the test and is left out.
		If m_DatumIsplate <> DateTime.MinValue Then condition = " AND @DATUMISPLATE BETWEEN T2.[VRIJEDIOD] AND T2.[VRIJEDIDO]"
		Dim connChild As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		' The LEFT JOIN brings the POREZ columns into each child row for display. Inserts write
		' only the two key columns of SKUPPOREZAIDOPRINOSA1, so these columns are not stored
		' there.
		Dim command As ReadOnlyCommand = connChild.GetCommand("SELECT T1.[IDSKUPPOREZAIDOPRINOSA], T1.[IDPOREZ], T2.[NAZIVPOREZ], T2.[STOPAPOREZA], T2.[POREZMJESECNO], T2.[MOPOREZ], T2.[POPOREZ], T2.[MZPOREZ], T2.[PZPOREZ], T2.[PRIMATELJPOREZ1], T2.[PRIMATELJPOREZ2], T2.[SIFRAOPISAPLACANJAPOREZ], T2.[OPISPLACANJAPOREZ] FROM [SKUPPOREZAIDOPRINOSA1] T1 (NOLOCK) LEFT JOIN [POREZ] T2 (NOLOCK) ON T2.[IDPOREZ] = T1.[IDPOREZ] WHERE T1.[IDSKUPPOREZAIDOPRINOSA] = @IDSKUPPOREZAIDOPRINOSA" & condition & " ORDER BY T1.[IDSKUPPOREZAIDOPRINOSA], T1.[IDPOREZ]", False)
		' Parameter 0 is the parent key and parameter 1, present only with a date, is the date,
		' matching the SetParameter calls below.
		If command.IDbCommand.Parameters.Count = 0 Then
			If command.IDbCommand.Parameters.Count = 0 Then
				command.IDbCommand.Parameters.Add(New SqlParameter("@IDSKUPPOREZAIDOPRINOSA", SqlDbType.Int))
			End If
			If condition.Length > 0 Then command.IDbCommand.Parameters.Add(New SqlParameter("@DATUMISPLATE", SqlDbType.DateTime))
		End If
		command.SetParameter(0, key)
		If condition.Length > 0 Then command.SetParameter(1, m_DatumIsplate)
		Dim reader As IDataReader = command.FetchData()
		Do While command.HasMoreRows
			rowSKUPPOREZAIDOPRINOSA1 = SKUPPOREZAIDOPRINOSASet.SKUPPOREZAIDOPRINOSA1.NewSKUPPOREZAIDOPRINOSA1Row()
			rowSKUPPOREZAIDOPRINOSA1("IDSKUPPOREZAIDOPRINOSA") = dsDefault.Db.GetInt32(reader, 0)
			' Both key columns are read without a null check. The joined columns from index 2 on
			' may be null, for example when no POREZ row matches.
			rowSKUPPOREZAIDOPRINOSA1("IDPOREZ") = dsDefault.Db.GetInt32(reader, 1)
			If Not reader.IsDBNull(2) Then rowSKUPPOREZAIDOPRINOSA1("NAZIVPOREZ") = dsDefault.Db.GetString(reader, 2)
			If Not reader.IsDBNull(3) Then rowSKUPPOREZAIDOPRINOSA1("STOPAPOREZA") = dsDefault.Db.GetDecimal(reader, 3)
			If Not reader.IsDBNull(4) Then rowSKUPPOREZAIDOPRINOSA1("POREZMJESECNO") = dsDefault.Db.GetDecimal(reader, 4)
			If Not reader.IsDBNull(5) Then rowSKUPPOREZAIDOPRINOSA1("MOPOREZ") = dsDefault.Db.GetString(reader, 5)
			If Not reader.IsDBNull(6) Then rowSKUPPOREZAIDOPRINOSA1("POPOREZ") = dsDefault.Db.GetString(reader, 6)
			If Not reader.IsDBNull(7) Then rowSKUPPOREZAIDOPRINOSA1("MZPOREZ") = dsDefault.Db.GetString(reader, 7)
			If Not reader.IsDBNull(8) Then rowSKUPPOREZAIDOPRINOSA1("PZPOREZ") = dsDefault.Db.GetString(reader, 8)
			If Not reader.IsDBNull(9) Then rowSKUPPOREZAIDOPRINOSA1("PRIMATELJPOREZ1") = dsDefault.Db.GetString(reader, 9)
			If Not reader.IsDBNull(10) Then rowSKUPPOREZAIDOPRINOSA1("PRIMATELJPOREZ2") = dsDefault.Db.GetString(reader, 10)
			If Not reader.IsDBNull(11) Then rowSKUPPOREZAIDOPRINOSA1("SIFRAOPISAPLACANJAPOREZ") = dsDefault.Db.GetString(reader, 11)
			If Not reader.IsDBNull(12) Then rowSKUPPOREZAIDOPRINOSA1("OPISPLACANJAPOREZ") = dsDefault.Db.GetString(reader, 12)
			SKUPPOREZAIDOPRINOSASet.SKUPPOREZAIDOPRINOSA1.AddSKUPPOREZAIDOPRINOSA1Row(rowSKUPPOREZAIDOPRINOSA1)
			command.HasMoreRows = reader.Read()
		Loop
		reader.Close()
		dsDefault.CloseConnection(connChild)
	End Sub

	Private Sub LoadChildSKUPPOREZAIDOPRINOSA2(ByVal key As Object)
		Dim condition As String = ""
		' Same rule as for POREZ, with DatumObracuna tested against the validity range of the
		' DOPRINOS row.
		If m_DatumObracuna <> DateTime.MinValue Then condition = " AND @DATUMOBRACUNA BETWEEN T2.[VRIJEDIOD] AND T2.[VRIJEDIDO]"
		Dim connChild As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		' VRSTADOPRINOS is joined through DOPRINOS, so NAZIVVRSTADOPRINOS is null when either join
		' finds no row.
		Dim command As ReadOnlyCommand = connChild.GetCommand("SELECT T1.[IDSKUPPOREZAIDOPRINOSA], T1.[IDDOPRINOS], T2.[NAZIVDOPRINOS], T2.[IDVRSTADOPRINOS], T2.[STOPA], T2.[MODOPRINOS], T2.[PODOPRINOS], T2.[MZDOPRINOS], T2.[PZDOPRINOS], T2.[PRIMATELJDOPRINOS1], T2.[PRIMATELJDOPRINOS2], T2.[SIFRAOPISAPLACANJADOPRINOS], T2.[OPISPLACANJADOPRINOS], T2.[VBDIDOPRINOS], T2.[ZRNDOPRINOS], T2.[MINDOPRINOS], T2.[MAXDOPRINOS], T3.[NAZIVVRSTADOPRINOS] FROM [SKUPPOREZAIDOPRINOSA2] T1 (NOLOCK) LEFT JOIN [DOPRINOS] T2 (NOLOCK) ON T2.[IDDOPRINOS] = T1.[IDDOPRINOS] LEFT JOIN [VRSTADOPRINOS] T3 (NOLOCK) ON T3.[IDVRSTADOPRINOS] = T2.[IDVRSTADOPRINOS] WHERE T1.[IDSKUPPOREZAIDOPRINOSA] = @IDSKUPPOREZAIDOPRINOSA" & condition & " ORDER BY T1.[IDSKUPPOREZAIDOPRINOSA], T1.[IDDOPRINOS]", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			If command.IDbCommand.Parameters.Count = 0 Then
				command.IDbCommand.Parameters.Add(New SqlParameter("@IDSKUPPOREZAIDOPRINOSA", SqlDbType.Int))
			End If
			If condition.Length > 0 Then command.IDbCommand.Parameters.Add(New SqlParameter("@DATUMOBRACUNA", SqlDbType.DateTime))
		End If
		command.SetParameter(0, key)
		If condition.Length > 0 Then command.SetParameter(1, m_DatumObracuna)
		Dim reader As IDataReader = command.FetchData()
		Do While command.HasMoreRows
			rowSKUPPOREZAIDOPRINOSA2 = SKUPPOREZAIDOPRINOSASet.SKUPPOREZAIDOPRINOSA2.NewSKUPPOREZAIDOPRINOSA2Row()
			rowSKUPPOREZAIDOPRINOSA2("IDSKUPPOREZAIDOPRINOSA") = dsDefault.Db.GetInt32(reader, 0)
			rowSKUPPOREZAIDOPRINOSA2("IDDOPRINOS") = dsDefault.Db.GetInt32(reader, 1)
			If Not reader.IsDBNull(2) Then rowSKUPPOREZAIDOPRINOSA2("NAZIVDOPRINOS") = dsDefault.Db.GetString(reader, 2)
			If Not reader.IsDBNull(3) Then rowSKUPPOREZAIDOPRINOSA2("IDVRSTADOPRINOS") = dsDefault.Db.GetInt32(reader, 3)
			If Not reader.IsDBNull(4) Then rowSKUPPOREZAIDOPRINOSA2("STOPA") = dsDefault.Db.GetDecimal(reader, 4)
			If Not reader.IsDBNull(5) Then rowSKUPPOREZAIDOPRINOSA2("MODOPRINOS") = dsDefault.Db.GetString(reader, 5)
			If Not reader.IsDBNull(6) Then rowSKUPPOREZAIDOPRINOSA2("PODOPRINOS") = dsDefault.Db.GetString(reader, 6)
			If Not reader.IsDBNull(7) Then rowSKUPPOREZAIDOPRINOSA2("MZDOPRINOS") = dsDefault.Db.GetString(reader, 7)
			If Not reader.IsDBNull(8) Then rowSKUPPOREZAIDOPRINOSA2("PZDOPRINOS") = dsDefault.Db.GetString(reader, 8)
			If Not reader.IsDBNull(9) Then rowSKUPPOREZAIDOPRINOSA2("PRIMATELJDOPRINOS1") = dsDefault.Db.GetString(reader, 9)
			If Not reader.IsDBNull(10) Then rowSKUPPOREZAIDOPRINOSA2("PRIMATELJDOPRINOS2") = dsDefault.Db.GetString(reader, 10)
			If Not reader.IsDBNull(11) Then rowSKUPPOREZAIDOPRINOSA2("SIFRAOPISAPLACANJADOPRINOS") = dsDefault.Db.GetString(reader, 11)
			If Not reader.IsDBNull(12) Then rowSKUPPOREZAIDOPRINOSA2("OPISPLACANJADOPRINOS") = dsDefault.Db.GetString(reader, 12)
			If Not reader.IsDBNull(13) Then rowSKUPPOREZAIDOPRINOSA2("VBDIDOPRINOS") = dsDefault.Db.GetString(reader, 13)
			If Not reader.IsDBNull(14) Then rowSKUPPOREZAIDOPRINOSA2("ZRNDOPRINOS") = dsDefault.Db.GetString(reader, 14)
			If Not reader.IsDBNull(15) Then rowSKUPPOREZAIDOPRINOSA2("MINDOPRINOS") = dsDefault.Db.GetDecimal(reader, 15)
			If Not reader.IsDBNull(16) Then rowSKUPPOREZAIDOPRINOSA2("MAXDOPRINOS") = dsDefault.Db.GetDecimal(reader, 16)
			If Not reader.IsDBNull(17) Then rowSKUPPOREZAIDOPRINOSA2("NAZIVVRSTADOPRINOS") = dsDefault.Db.GetString(reader, 17)
			SKUPPOREZAIDOPRINOSASet.SKUPPOREZAIDOPRINOSA2.AddSKUPPOREZAIDOPRINOSA2Row(rowSKUPPOREZAIDOPRINOSA2)
			command.HasMoreRows = reader.Read()
		Loop
		reader.Close()
		dsDefault.CloseConnection(connChild)
	End Sub

	''' <summary>
	''' A deleted row gives no current values, so its original values are kept in a copy for the DELETE.
	''' </summary>
	Private Sub ReadRowSKUPPOREZAIDOPRINOSA()
		' Gx_mode follows the row state and decides whether
		' CheckOptimisticConcurrencySKUPPOREZAIDOPRINOSA compares anything.
		Gx_mode = Mode.FromRowState(rowSKUPPOREZAIDOPRINOSA.RowState)
		If (rowSKUPPOREZAIDOPRINOSA.RowState <> DataRowState.Added) Then
			' For a modified or deleted row the Original version holds the value last read from
			' the database. An added row has no Original version, so its current value is taken.
			m__NAZIVSKUPPOREZAIDOPRINOSAOriginal = rowSKUPPOREZAIDOPRINOSA("NAZIVSKUPPOREZAIDOPRINOSA", DataRowVersion.Original)
		Else
			m__NAZIVSKUPPOREZAIDOPRINOSAOriginal = rowSKUPPOREZAIDOPRINOSA("NAZIVSKUPPOREZAIDOPRINOSA")
		End If
		_Gxremove = (rowSKUPPOREZAIDOPRINOSA.RowState = DataRowState.Deleted)
		If _Gxremove Then
			' From here on the field holds the copy, so Delete and the checks read the key from it
			' instead of from the deleted row.
			rowSKUPPOREZAIDOPRINOSA = CType(DataSetUtil.CloneOriginalDataRow(rowSKUPPOREZAIDOPRINOSA), SKUPPOREZAIDOPRINOSADataSet.SKUPPOREZAIDOPRINOSARow)
		End If
	End Sub

	''' <summary>
	''' For a change or a deletion the stored row is read under UPDLOCK and compared with the values it
	''' had when it was read; a missing row counts as changed.
	''' </summary>
	Private Sub CheckOptimisticConcurrencySKUPPOREZAIDOPRINOSA()
		If (Gx_mode <> StatementType.Insert) Then
			' UPDLOCK keeps the row locked until the transaction ends, so it cannot change between
			' this check and the write that follows.
			Dim command As ReadWriteCommand = connDefault.GetCommand("SELECT [IDSKUPPOREZAIDOPRINOSA], [NAZIVSKUPPOREZAIDOPRINOSA] FROM [SKUPPOREZAIDOPRINOSA] (UPDLOCK) WHERE [IDSKUPPOREZAIDOPRINOSA] = @IDSKUPPOREZAIDOPRINOSA ", False)
			If command.IDbCommand.Parameters.Count = 0 Then
				command.IDbCommand.Parameters.Add(New SqlParameter("@IDSKUPPOREZAIDOPRINOSA", SqlDbType.Int))
			End If
			command.SetParameter(0, rowSKUPPOREZAIDOPRINOSA("IDSKUPPOREZAIDOPRINOSA"))
			Dim reader As IDataReader = command.FetchData()
			' A locked row throws before any comparison, and the reader is closed first.
			If command.Locked Then
				reader.Close()
				Throw New SKUPPOREZAIDOPRINOSADataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "SKUPPOREZAIDOPRINOSA"))
			End If
			' Only the name is compared, through StringUtil.ObjectStringEquals, with the value
			' saved by ReadRowSKUPPOREZAIDOPRINOSA. The key is only what finds the row.
			If Not command.HasMoreRows OrElse _
			   Not StringUtil.ObjectStringEquals(m__NAZIVSKUPPOREZAIDOPRINOSAOriginal, dsDefault.Db.GetString(reader, 1)) Then
				reader.Close()
				Throw New SKUPPOREZAIDOPRINOSADataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "SKUPPOREZAIDOPRINOSA"))
			End If
			reader.Close()
		End If
	End Sub

	Private Sub InsertSKUPPOREZAIDOPRINOSA()
		' The check is called here too; it compares only when Gx_mode is not Insert.
		CheckOptimisticConcurrencySKUPPOREZAIDOPRINOSA()
		Dim command As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [SKUPPOREZAIDOPRINOSA] ([IDSKUPPOREZAIDOPRINOSA], [NAZIVSKUPPOREZAIDOPRINOSA]) VALUES (@IDSKUPPOREZAIDOPRINOSA, @NAZIVSKUPPOREZAIDOPRINOSA)", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDSKUPPOREZAIDOPRINOSA", SqlDbType.Int))
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVSKUPPOREZAIDOPRINOSA", SqlDbType.NVarChar, 100))
		End If
		command.SetParameter(0, rowSKUPPOREZAIDOPRINOSA("IDSKUPPOREZAIDOPRINOSA"))
		command.SetParameter(1, rowSKUPPOREZAIDOPRINOSA("NAZIVSKUPPOREZAIDOPRINOSA"))
		command.ExecuteStmt()
		' When the command reports a duplicate key, the exception thrown here ends Update, which
		' rolls back everything written so far.
		If command.DupKey Then
			Throw New SKUPPOREZAIDOPRINOSADuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
	End Sub

	Private Sub UpdateSKUPPOREZAIDOPRINOSA()
		' The check comes first, so a name that was changed elsewhere after the read stops the
		' UPDATE before it runs.
		CheckOptimisticConcurrencySKUPPOREZAIDOPRINOSA()
		Dim command As ReadWriteCommand = connDefault.GetCommand("UPDATE [SKUPPOREZAIDOPRINOSA] SET [NAZIVSKUPPOREZAIDOPRINOSA]=@NAZIVSKUPPOREZAIDOPRINOSA WHERE [IDSKUPPOREZAIDOPRINOSA] = @IDSKUPPOREZAIDOPRINOSA", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVSKUPPOREZAIDOPRINOSA", SqlDbType.NVarChar, 100))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDSKUPPOREZAIDOPRINOSA", SqlDbType.Int))
		End If
		command.SetParameter(0, rowSKUPPOREZAIDOPRINOSA("NAZIVSKUPPOREZAIDOPRINOSA"))
		command.SetParameter(1, rowSKUPPOREZAIDOPRINOSA("IDSKUPPOREZAIDOPRINOSA"))
		command.ExecuteStmt()
	End Sub

	''' <summary>
	''' A row still referred to elsewhere is not deleted: the database refuses it and the table that
	''' refers to it is named in the exception.
	''' </summary>
	Private Sub Delete()
		' Gx_mode is set to Delete here so that the concurrency check below compares the stored
		' row.
		Gx_mode = StatementType.Delete
		CheckOptimisticConcurrencySKUPPOREZAIDOPRINOSA()
		' Both child tables lose their rows for this key before the parent row is deleted. All
		' three deletes belong to the same transaction and are undone if anything later fails.
		Dim commandSKUPPOREZAIDOPRINOSA1 As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [SKUPPOREZAIDOPRINOSA1] WHERE [IDSKUPPOREZAIDOPRINOSA] = @IDSKUPPOREZAIDOPRINOSA", False)
		If commandSKUPPOREZAIDOPRINOSA1.IDbCommand.Parameters.Count = 0 Then
			commandSKUPPOREZAIDOPRINOSA1.IDbCommand.Parameters.Add(New SqlParameter("@IDSKUPPOREZAIDOPRINOSA", SqlDbType.Int))
		End If
		commandSKUPPOREZAIDOPRINOSA1.SetParameter(0, rowSKUPPOREZAIDOPRINOSA("IDSKUPPOREZAIDOPRINOSA"))
		commandSKUPPOREZAIDOPRINOSA1.ExecuteStmt()
		Dim commandSKUPPOREZAIDOPRINOSA2 As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [SKUPPOREZAIDOPRINOSA2] WHERE [IDSKUPPOREZAIDOPRINOSA] = @IDSKUPPOREZAIDOPRINOSA", False)
		If commandSKUPPOREZAIDOPRINOSA2.IDbCommand.Parameters.Count = 0 Then
			commandSKUPPOREZAIDOPRINOSA2.IDbCommand.Parameters.Add(New SqlParameter("@IDSKUPPOREZAIDOPRINOSA", SqlDbType.Int))
		End If
		commandSKUPPOREZAIDOPRINOSA2.SetParameter(0, rowSKUPPOREZAIDOPRINOSA("IDSKUPPOREZAIDOPRINOSA"))
		commandSKUPPOREZAIDOPRINOSA2.ExecuteStmt()
		Dim command As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [SKUPPOREZAIDOPRINOSA] WHERE [IDSKUPPOREZAIDOPRINOSA] = @IDSKUPPOREZAIDOPRINOSA", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDSKUPPOREZAIDOPRINOSA", SqlDbType.Int))
		End If
		' With this mask set, a delete refused by a foreign key is read from ForeignKeyError
		' below.
		command.ErrorMask = ErrorMask.ForeignKey
		command.SetParameter(0, rowSKUPPOREZAIDOPRINOSA("IDSKUPPOREZAIDOPRINOSA"))
		command.ExecuteStmt()
		If command.ForeignKeyError Then
			CheckDeleteErrorsSKUPPOREZAIDOPRINOSA()
		End If
	End Sub

	''' <summary>
	''' The tables are looked at in this order and the first that refers to the row is reported.
	''' </summary>
	Private Sub CheckDeleteErrorsSKUPPOREZAIDOPRINOSA()
		Dim connRADNIKRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		' Runs on its own read-only connection from dsDefault rather than on connDefault, with
		' NOLOCK.
		Dim commandRADNIKRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA As ReadOnlyCommand = connRADNIKRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.GetCommand("SELECT TOP 1 [RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA] FROM [RADNIK] (NOLOCK) WHERE [RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA] = @IDSKUPPOREZAIDOPRINOSA ", False)
		If commandRADNIKRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.IDbCommand.Parameters.Count = 0 Then
			commandRADNIKRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.IDbCommand.Parameters.Add(New SqlParameter("@IDSKUPPOREZAIDOPRINOSA", SqlDbType.Int))
		End If
		commandRADNIKRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.SetParameter(0, rowSKUPPOREZAIDOPRINOSA("IDSKUPPOREZAIDOPRINOSA"))
		Dim readerRADNIKRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA As IDataReader = commandRADNIKRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.FetchData()
		' Only whether a RADNIK row exists matters, so TOP 1 is enough.
		Dim foundRADNIKRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA As Boolean = commandRADNIKRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.HasMoreRows
		readerRADNIKRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Close()
		dsDefault.CloseConnection(connRADNIKRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA)
		If foundRADNIKRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA Then
			' The message is the "del" text with the table name RADNIK put in.
			Throw New RADNIKInvalidDeleteException(String.Format(resourceManager.GetString("del"), "RADNIK"))
		End If
	End Sub

	Private Sub DeleteSKUPPOREZAIDOPRINOSA1()
		' Both key columns are in the WHERE, so only this pairing of group and tax is removed.
		Dim command As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [SKUPPOREZAIDOPRINOSA1] WHERE [IDSKUPPOREZAIDOPRINOSA] = @IDSKUPPOREZAIDOPRINOSA AND [IDPOREZ] = @IDPOREZ", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDSKUPPOREZAIDOPRINOSA", SqlDbType.Int))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDPOREZ", SqlDbType.Int))
		End If
		' Original values are used because the current values of a deleted row cannot be read.
		command.SetParameter(0, rowSKUPPOREZAIDOPRINOSA1("IDSKUPPOREZAIDOPRINOSA", DataRowVersion.Original))
		command.SetParameter(1, rowSKUPPOREZAIDOPRINOSA1("IDPOREZ", DataRowVersion.Original))
		command.ExecuteStmt()
	End Sub

	Private Sub CheckExtendedTableSKUPPOREZAIDOPRINOSA1()
		' Refreshes the POREZ columns of the new child row before it is inserted, so after a
		' successful Update the row shows the current POREZ values.
		If Not rowSKUPPOREZAIDOPRINOSA1.IsNull("IDPOREZ") Then
			Dim connPOREZ As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
			Dim cmPOREZ As ReadOnlyCommand = connPOREZ.GetCommand("SELECT T2.[NAZIVPOREZ], T2.[STOPAPOREZA], T2.[POREZMJESECNO], T2.[MOPOREZ], T2.[POPOREZ], T2.[MZPOREZ], T2.[PZPOREZ], T2.[PRIMATELJPOREZ1], T2.[PRIMATELJPOREZ2], T2.[SIFRAOPISAPLACANJAPOREZ], T2.[OPISPLACANJAPOREZ] FROM [POREZ] T2 (NOLOCK) WHERE T2.[IDPOREZ] = @IDPOREZ ", False)
			If cmPOREZ.IDbCommand.Parameters.Count = 0 Then
				cmPOREZ.IDbCommand.Parameters.Add(New SqlParameter("@IDPOREZ", SqlDbType.Int))
			End If
			cmPOREZ.SetParameter(0, rowSKUPPOREZAIDOPRINOSA1("IDPOREZ"))
			Dim POREZReader As IDataReader = cmPOREZ.FetchData()
			' A key with no POREZ row throws before the insert, after the reader and connection
			' are released.
			If Not cmPOREZ.HasMoreRows Then
				POREZReader.Close()
				dsDefault.CloseConnection(connPOREZ)
				Throw New POREZForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "POREZ"))
			End If
			If POREZReader.IsDBNull(0) Then rowSKUPPOREZAIDOPRINOSA1("NAZIVPOREZ") = DBNull.Value Else rowSKUPPOREZAIDOPRINOSA1("NAZIVPOREZ") = dsDefault.Db.GetString(POREZReader, 0)
			If POREZReader.IsDBNull(1) Then rowSKUPPOREZAIDOPRINOSA1("STOPAPOREZA") = DBNull.Value Else rowSKUPPOREZAIDOPRINOSA1("STOPAPOREZA") = dsDefault.Db.GetDecimal(POREZReader, 1)
			If POREZReader.IsDBNull(2) Then rowSKUPPOREZAIDOPRINOSA1("POREZMJESECNO") = DBNull.Value Else rowSKUPPOREZAIDOPRINOSA1("POREZMJESECNO") = dsDefault.Db.GetDecimal(POREZReader, 2)
			If POREZReader.IsDBNull(3) Then rowSKUPPOREZAIDOPRINOSA1("MOPOREZ") = DBNull.Value Else rowSKUPPOREZAIDOPRINOSA1("MOPOREZ") = dsDefault.Db.GetString(POREZReader, 3)
			If POREZReader.IsDBNull(4) Then rowSKUPPOREZAIDOPRINOSA1("POPOREZ") = DBNull.Value Else rowSKUPPOREZAIDOPRINOSA1("POPOREZ") = dsDefault.Db.GetString(POREZReader, 4)
			If POREZReader.IsDBNull(5) Then rowSKUPPOREZAIDOPRINOSA1("MZPOREZ") = DBNull.Value Else rowSKUPPOREZAIDOPRINOSA1("MZPOREZ") = dsDefault.Db.GetString(POREZReader, 5)
			If POREZReader.IsDBNull(6) Then rowSKUPPOREZAIDOPRINOSA1("PZPOREZ") = DBNull.Value Else rowSKUPPOREZAIDOPRINOSA1("PZPOREZ") = dsDefault.Db.GetString(POREZReader, 6)
			If POREZReader.IsDBNull(7) Then rowSKUPPOREZAIDOPRINOSA1("PRIMATELJPOREZ1") = DBNull.Value Else rowSKUPPOREZAIDOPRINOSA1("PRIMATELJPOREZ1") = dsDefault.Db.GetString(POREZReader, 7)
			If POREZReader.IsDBNull(8) Then rowSKUPPOREZAIDOPRINOSA1("PRIMATELJPOREZ2") = DBNull.Value Else rowSKUPPOREZAIDOPRINOSA1("PRIMATELJPOREZ2") = dsDefault.Db.GetString(POREZReader, 8)
			If POREZReader.IsDBNull(9) Then rowSKUPPOREZAIDOPRINOSA1("SIFRAOPISAPLACANJAPOREZ") = DBNull.Value Else rowSKUPPOREZAIDOPRINOSA1("SIFRAOPISAPLACANJAPOREZ") = dsDefault.Db.GetString(POREZReader, 9)
			If POREZReader.IsDBNull(10) Then rowSKUPPOREZAIDOPRINOSA1("OPISPLACANJAPOREZ") = DBNull.Value Else rowSKUPPOREZAIDOPRINOSA1("OPISPLACANJAPOREZ") = dsDefault.Db.GetString(POREZReader, 10)
			POREZReader.Close()
			dsDefault.CloseConnection(connPOREZ)
		Else
			' A null IDPOREZ clears all joined columns, so no values from an earlier POREZ remain
			' in the row.
			rowSKUPPOREZAIDOPRINOSA1("NAZIVPOREZ") = DBNull.Value
			rowSKUPPOREZAIDOPRINOSA1("STOPAPOREZA") = DBNull.Value
			rowSKUPPOREZAIDOPRINOSA1("POREZMJESECNO") = DBNull.Value
			rowSKUPPOREZAIDOPRINOSA1("MOPOREZ") = DBNull.Value
			rowSKUPPOREZAIDOPRINOSA1("POPOREZ") = DBNull.Value
			rowSKUPPOREZAIDOPRINOSA1("MZPOREZ") = DBNull.Value
			rowSKUPPOREZAIDOPRINOSA1("PZPOREZ") = DBNull.Value
			rowSKUPPOREZAIDOPRINOSA1("PRIMATELJPOREZ1") = DBNull.Value
			rowSKUPPOREZAIDOPRINOSA1("PRIMATELJPOREZ2") = DBNull.Value
			rowSKUPPOREZAIDOPRINOSA1("SIFRAOPISAPLACANJAPOREZ") = DBNull.Value
			rowSKUPPOREZAIDOPRINOSA1("OPISPLACANJAPOREZ") = DBNull.Value
		End If
	End Sub

	Private Sub InsertSKUPPOREZAIDOPRINOSA1()
		' Runs before the INSERT, so a missing POREZ stops the write. Only the two key columns are
		' stored.
		CheckExtendedTableSKUPPOREZAIDOPRINOSA1()
		Dim command As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [SKUPPOREZAIDOPRINOSA1] ([IDSKUPPOREZAIDOPRINOSA], [IDPOREZ]) VALUES (@IDSKUPPOREZAIDOPRINOSA, @IDPOREZ)", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDSKUPPOREZAIDOPRINOSA", SqlDbType.Int))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDPOREZ", SqlDbType.Int))
		End If
		command.SetParameter(0, rowSKUPPOREZAIDOPRINOSA1("IDSKUPPOREZAIDOPRINOSA"))
		command.SetParameter(1, rowSKUPPOREZAIDOPRINOSA1("IDPOREZ"))
		command.ExecuteStmt()
		If command.DupKey Then
			Throw New SKUPPOREZAIDOPRINOSA1DuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
	End Sub

	Private Sub DeleteSKUPPOREZAIDOPRINOSA2()
		Dim command As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [SKUPPOREZAIDOPRINOSA2] WHERE [IDSKUPPOREZAIDOPRINOSA] = @IDSKUPPOREZAIDOPRINOSA AND [IDDOPRINOS] = @IDDOPRINOS", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDSKUPPOREZAIDOPRINOSA", SqlDbType.Int))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDDOPRINOS", SqlDbType.Int))
		End If
		command.SetParameter(0, rowSKUPPOREZAIDOPRINOSA2("IDSKUPPOREZAIDOPRINOSA", DataRowVersion.Original))
		command.SetParameter(1, rowSKUPPOREZAIDOPRINOSA2("IDDOPRINOS", DataRowVersion.Original))
		command.ExecuteStmt()
	End Sub

	Private Sub CheckExtendedTableSKUPPOREZAIDOPRINOSA2()
		' Same steps as for POREZ, including the VRSTADOPRINOS name reached through DOPRINOS.
		If Not rowSKUPPOREZAIDOPRINOSA2.IsNull("IDDOPRINOS") Then
			Dim connDOPRINOS As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
			Dim cmDOPRINOS As ReadOnlyCommand = connDOPRINOS.GetCommand("SELECT T2.[NAZIVDOPRINOS], T2.[IDVRSTADOPRINOS], T2.[STOPA], T2.[MODOPRINOS], T2.[PODOPRINOS], T2.[MZDOPRINOS], T2.[PZDOPRINOS], T2.[PRIMATELJDOPRINOS1], T2.[PRIMATELJDOPRINOS2], T2.[SIFRAOPISAPLACANJADOPRINOS], T2.[OPISPLACANJADOPRINOS], T2.[VBDIDOPRINOS], T2.[ZRNDOPRINOS], T2.[MINDOPRINOS], T2.[MAXDOPRINOS], T3.[NAZIVVRSTADOPRINOS] FROM [DOPRINOS] T2 (NOLOCK) LEFT JOIN [VRSTADOPRINOS] T3 (NOLOCK) ON T3.[IDVRSTADOPRINOS] = T2.[IDVRSTADOPRINOS] WHERE T2.[IDDOPRINOS] = @IDDOPRINOS ", False)
			If cmDOPRINOS.IDbCommand.Parameters.Count = 0 Then
				cmDOPRINOS.IDbCommand.Parameters.Add(New SqlParameter("@IDDOPRINOS", SqlDbType.Int))
			End If
			cmDOPRINOS.SetParameter(0, rowSKUPPOREZAIDOPRINOSA2("IDDOPRINOS"))
			Dim DOPRINOSReader As IDataReader = cmDOPRINOS.FetchData()
			If Not cmDOPRINOS.HasMoreRows Then
				DOPRINOSReader.Close()
				dsDefault.CloseConnection(connDOPRINOS)
				Throw New DOPRINOSForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "DOPRINOS"))
			End If
			If DOPRINOSReader.IsDBNull(0) Then rowSKUPPOREZAIDOPRINOSA2("NAZIVDOPRINOS") = DBNull.Value Else rowSKUPPOREZAIDOPRINOSA2("NAZIVDOPRINOS") = dsDefault.Db.GetString(DOPRINOSReader, 0)
			If DOPRINOSReader.IsDBNull(1) Then rowSKUPPOREZAIDOPRINOSA2("IDVRSTADOPRINOS") = DBNull.Value Else rowSKUPPOREZAIDOPRINOSA2("IDVRSTADOPRINOS") = dsDefault.Db.GetInt32(DOPRINOSReader, 1)
			If DOPRINOSReader.IsDBNull(2) Then rowSKUPPOREZAIDOPRINOSA2("STOPA") = DBNull.Value Else rowSKUPPOREZAIDOPRINOSA2("STOPA") = dsDefault.Db.GetDecimal(DOPRINOSReader, 2)
			If DOPRINOSReader.IsDBNull(3) Then rowSKUPPOREZAIDOPRINOSA2("MODOPRINOS") = DBNull.Value Else rowSKUPPOREZAIDOPRINOSA2("MODOPRINOS") = dsDefault.Db.GetString(DOPRINOSReader, 3)
			If DOPRINOSReader.IsDBNull(4) Then rowSKUPPOREZAIDOPRINOSA2("PODOPRINOS") = DBNull.Value Else rowSKUPPOREZAIDOPRINOSA2("PODOPRINOS") = dsDefault.Db.GetString(DOPRINOSReader, 4)
			If DOPRINOSReader.IsDBNull(5) Then rowSKUPPOREZAIDOPRINOSA2("MZDOPRINOS") = DBNull.Value Else rowSKUPPOREZAIDOPRINOSA2("MZDOPRINOS") = dsDefault.Db.GetString(DOPRINOSReader, 5)
			If DOPRINOSReader.IsDBNull(6) Then rowSKUPPOREZAIDOPRINOSA2("PZDOPRINOS") = DBNull.Value Else rowSKUPPOREZAIDOPRINOSA2("PZDOPRINOS") = dsDefault.Db.GetString(DOPRINOSReader, 6)
			If DOPRINOSReader.IsDBNull(7) Then rowSKUPPOREZAIDOPRINOSA2("PRIMATELJDOPRINOS1") = DBNull.Value Else rowSKUPPOREZAIDOPRINOSA2("PRIMATELJDOPRINOS1") = dsDefault.Db.GetString(DOPRINOSReader, 7)
			If DOPRINOSReader.IsDBNull(8) Then rowSKUPPOREZAIDOPRINOSA2("PRIMATELJDOPRINOS2") = DBNull.Value Else rowSKUPPOREZAIDOPRINOSA2("PRIMATELJDOPRINOS2") = dsDefault.Db.GetString(DOPRINOSReader, 8)
			If DOPRINOSReader.IsDBNull(9) Then rowSKUPPOREZAIDOPRINOSA2("SIFRAOPISAPLACANJADOPRINOS") = DBNull.Value Else rowSKUPPOREZAIDOPRINOSA2("SIFRAOPISAPLACANJADOPRINOS") = dsDefault.Db.GetString(DOPRINOSReader, 9)
			If DOPRINOSReader.IsDBNull(10) Then rowSKUPPOREZAIDOPRINOSA2("OPISPLACANJADOPRINOS") = DBNull.Value Else rowSKUPPOREZAIDOPRINOSA2("OPISPLACANJADOPRINOS") = dsDefault.Db.GetString(DOPRINOSReader, 10)
			If DOPRINOSReader.IsDBNull(11) Then rowSKUPPOREZAIDOPRINOSA2("VBDIDOPRINOS") = DBNull.Value Else rowSKUPPOREZAIDOPRINOSA2("VBDIDOPRINOS") = dsDefault.Db.GetString(DOPRINOSReader, 11)
			If DOPRINOSReader.IsDBNull(12) Then rowSKUPPOREZAIDOPRINOSA2("ZRNDOPRINOS") = DBNull.Value Else rowSKUPPOREZAIDOPRINOSA2("ZRNDOPRINOS") = dsDefault.Db.GetString(DOPRINOSReader, 12)
			If DOPRINOSReader.IsDBNull(13) Then rowSKUPPOREZAIDOPRINOSA2("MINDOPRINOS") = DBNull.Value Else rowSKUPPOREZAIDOPRINOSA2("MINDOPRINOS") = dsDefault.Db.GetDecimal(DOPRINOSReader, 13)
			If DOPRINOSReader.IsDBNull(14) Then rowSKUPPOREZAIDOPRINOSA2("MAXDOPRINOS") = DBNull.Value Else rowSKUPPOREZAIDOPRINOSA2("MAXDOPRINOS") = dsDefault.Db.GetDecimal(DOPRINOSReader, 14)
			If DOPRINOSReader.IsDBNull(15) Then rowSKUPPOREZAIDOPRINOSA2("NAZIVVRSTADOPRINOS") = DBNull.Value Else rowSKUPPOREZAIDOPRINOSA2("NAZIVVRSTADOPRINOS") = dsDefault.Db.GetString(DOPRINOSReader, 15)
			DOPRINOSReader.Close()
			dsDefault.CloseConnection(connDOPRINOS)
		Else
			rowSKUPPOREZAIDOPRINOSA2("NAZIVDOPRINOS") = DBNull.Value
			rowSKUPPOREZAIDOPRINOSA2("IDVRSTADOPRINOS") = DBNull.Value
			rowSKUPPOREZAIDOPRINOSA2("STOPA") = DBNull.Value
			rowSKUPPOREZAIDOPRINOSA2("MODOPRINOS") = DBNull.Value
			rowSKUPPOREZAIDOPRINOSA2("PODOPRINOS") = DBNull.Value
			rowSKUPPOREZAIDOPRINOSA2("MZDOPRINOS") = DBNull.Value
			rowSKUPPOREZAIDOPRINOSA2("PZDOPRINOS") = DBNull.Value
			rowSKUPPOREZAIDOPRINOSA2("PRIMATELJDOPRINOS1") = DBNull.Value
			rowSKUPPOREZAIDOPRINOSA2("PRIMATELJDOPRINOS2") = DBNull.Value
			rowSKUPPOREZAIDOPRINOSA2("SIFRAOPISAPLACANJADOPRINOS") = DBNull.Value
			rowSKUPPOREZAIDOPRINOSA2("OPISPLACANJADOPRINOS") = DBNull.Value
			rowSKUPPOREZAIDOPRINOSA2("VBDIDOPRINOS") = DBNull.Value
			rowSKUPPOREZAIDOPRINOSA2("ZRNDOPRINOS") = DBNull.Value
			rowSKUPPOREZAIDOPRINOSA2("MINDOPRINOS") = DBNull.Value
			rowSKUPPOREZAIDOPRINOSA2("MAXDOPRINOS") = DBNull.Value
			rowSKUPPOREZAIDOPRINOSA2("NAZIVVRSTADOPRINOS") = DBNull.Value
		End If
	End Sub

	Private Sub InsertSKUPPOREZAIDOPRINOSA2()
		CheckExtendedTableSKUPPOREZAIDOPRINOSA2()
		Dim command As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [SKUPPOREZAIDOPRINOSA2] ([IDSKUPPOREZAIDOPRINOSA], [IDDOPRINOS]) VALUES (@IDSKUPPOREZAIDOPRINOSA, @IDDOPRINOS)", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDSKUPPOREZAIDOPRINOSA", SqlDbType.Int))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDDOPRINOS", SqlDbType.Int))
		End If
		command.SetParameter(0, rowSKUPPOREZAIDOPRINOSA2("IDSKUPPOREZAIDOPRINOSA"))
		command.SetParameter(1, rowSKUPPOREZAIDOPRINOSA2("IDDOPRINOS"))
		command.ExecuteStmt()
		If command.DupKey Then
			Throw New SKUPPOREZAIDOPRINOSA2DuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
	End Sub

	Protected Sub Cleanup()
		' Disposes the DataStore of this call; the next public call builds a new one through
		' InitializeMembers.
		dsDefault.Dispose()
	End Sub

	''' <summary>
	''' A transaction placed in the thread's "_Vallevan_Transaction" slot is used when none was set.
	''' </summary>
	Private Sub Initialize()
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		RcdFoundSKUPPOREZAIDOPRINOSA = 0
		_Gxremove = False
		scmdbuf = ""
		' The slot is read only when no transaction is set, so one given through the property wins
		' and stays for later calls.
		If (Transaction Is Nothing) Then
			' GetNamedDataSlot returns the same slot for the same name, so a transaction stored
			' under this name on the current thread is shared here. An empty slot gives Nothing.
			Transaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
		End If
	End Sub

	''' <summary>
	''' Thrown by Fill when no row has the requested key.
	''' </summary>
	Public Class SKUPPOREZAIDOPRINOSANotFoundException
		Inherits Vallevan.DataNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown by the concurrency check when the command reports the row as locked.
	''' </summary>
	Public Class SKUPPOREZAIDOPRINOSADataLockedException
		Inherits Vallevan.DataLockedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when the stored row is gone or its name differs from the one that was read.
	''' </summary>
	Public Class SKUPPOREZAIDOPRINOSADataChangedException
		Inherits Vallevan.DataChangedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown by the parent insert when the key already exists. The two classes below do the same
	''' for the two child tables.
	''' </summary>
	Public Class SKUPPOREZAIDOPRINOSADuplicateKeyException
		Inherits Vallevan.DuplicateKeyException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class SKUPPOREZAIDOPRINOSA1DuplicateKeyException
		Inherits Vallevan.DuplicateKeyException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class SKUPPOREZAIDOPRINOSA2DuplicateKeyException
		Inherits Vallevan.DuplicateKeyException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when a new child row names a POREZ row that does not exist. The DOPRINOS class below
	''' does the same for contributions.
	''' </summary>
	Public Class POREZForeignKeyNotFoundException
		Inherits Vallevan.ForeignKeyNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class DOPRINOSForeignKeyNotFoundException
		Inherits Vallevan.ForeignKeyNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when a parent row being deleted is still named by a RADNIK row.
	''' </summary>
	Public Class RADNIKInvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class
End Class
