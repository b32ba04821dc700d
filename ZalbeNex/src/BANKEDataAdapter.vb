Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading

Imports Vallevan.Data
Imports Vallevan.Utils

''' <summary>
''' Reads and writes the BANKE table (Banke).
''' Every public call opens its own DataStore and releases it in Cleanup.
''' </summary>
Public Class BANKEDataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, IBANKEDataAdapter

	''' <summary>
	''' The data set that reads fill and Update walks. InitializeMembers creates a new one on every
	''' public call, and the call then replaces it with the caller's set, so rows always land in the
	''' caller's set.
	''' </summary>
	Public BANKESet As BANKEDataSet
	''' <summary>
	''' The backing field of Transaction. Update passes it to GetReadWriteConnection, and Initialize
	''' fills it from the thread slot only while it is Nothing.
	''' </summary>
	Public daCurrentTransaction As IDbTransaction
	''' <summary>
	''' The row being loaded or written, shared by LoadDataBANKE, ReadRowBANKE, the concurrency
	''' check and the three write methods. For a deleted row ReadRowBANKE swaps it for a detached
	''' copy.
	''' </summary>
	Public rowBANKE As BANKEDataSet.BANKERow

	''' <summary>
	''' Set to 1 as soon as LoadDataBANKE adds a row, and reset to 0 before each read. FillByIDBANKE
	''' turns it into its result.
	''' </summary>
	Private RcdFoundBANKE As Short
	Private scmdbuf As String
	''' <summary>
	''' True while the current row in Update is a deleted one. It sends that row to Delete instead
	''' of UpdateBANKE.
	''' </summary>
	Private _Gxremove As Boolean
	''' <summary>
	''' Made anew by InitializeMembers and disposed by Cleanup, so each public call works on its own
	''' store.
	''' </summary>
	Private dsDefault As DataStore
	Private resourceManager As System.Resources.ResourceManager
	Private connDefault As ReadWriteConnection
	''' <summary>
	''' The statement kind of the current row. The concurrency check runs for every kind except
	''' Insert.
	''' </summary>
	Private Gx_mode As StatementType
	''' <summary>
	''' The values the current row had when it was read. The concurrency check compares them column
	''' by column with the stored row. For an added row they hold the current values.
	''' </summary>
	Private m__NAZIVBANKE1Original As Object
	Private m__NAZIVBANKE2Original As Object
	Private m__NAZIVBANKE3Original As Object
	Private m__VBDIBANKEOriginal As Object
	Private m__ZRNBANKEOriginal As Object
	Private m__MOBANKAOriginal As Object
	Private m__POBANKAOriginal As Object
	Private m__SIFRAOPISPLACANJABANKEOriginal As Object
	Private m__OPISPLACANJABANKEOriginal As Object

	''' <summary>
	''' Initialize must run before the store is made, because it sets resourceManager and the
	''' transaction that later steps use.
	''' </summary>
	Private Sub InitializeMembers()
		BANKESet = New BANKEDataSet()
		Initialize()
		dsDefault = New DataStore(New SqlServerHandler(), Configuration.ConnectionString)
	End Sub

#Region "IDataAdapter"

	''' <summary>
	''' Not part of IDataAdapter. Once set, directly or from the thread slot, it stays on the
	''' adapter for later calls.
	''' </summary>
	Public Property Transaction() As IDbTransaction
		Get
			Return daCurrentTransaction
		End Get
		Set(ByVal Value As IDbTransaction)
			daCurrentTransaction = Value
		End Set
	End Property

	''' <summary>
	''' Always Passthrough. The setter ignores its value.
	''' </summary>
	Public Property MissingMappingAction() As MissingMappingAction Implements IDataAdapter.MissingMappingAction
		Get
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

	''' <summary>
	''' A new, empty collection on each read, so mappings added to it are lost.
	''' </summary>
	Public ReadOnly Property TableMappings() As ITableMappingCollection Implements IDataAdapter.TableMappings
		Get
			Return New System.Data.Common.DataTableMappingCollection()
		End Get
	End Property

	''' <summary>
	''' The schema is not read from the database. The tables already in the set are returned
	''' whatever schemaType is, for example the single BANKE table of a BANKEDataSet.
	''' </summary>
	Public Overridable Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements IDataAdapter.FillSchema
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
	Public Overridable Function FillByIDBANKE(ByVal dataSet As BANKEDataSet, ByVal iDBANKE As Integer) As Boolean Implements IBANKEDataAdapter.FillByIDBANKE
		InitializeMembers()
		BANKESet = dataSet
		Try
			' A key read with startRow 0 and maxRows -1 takes the plain SELECT with a WHERE on
			' IDBANKE.
			LoadDataBANKE("IDBANKE", iDBANKE, 0, -1)
			' Marks every row of the set unchanged, including any the caller changed before the
			' call, so a following Update does not write the loaded rows again.
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		' Read after Cleanup. The field keeps its value because Cleanup only disposes the store.
		Return (RcdFoundBANKE <> 0)
	End Function

	''' <summary>
	''' Always returns 0. A missing key is reported by the exception. resourceManager is already set
	''' because FillByIDBANKE ran Initialize.
	''' </summary>
	Public Overridable Overloads Function Fill(ByVal dataSet As BANKEDataSet, ByVal iDBANKE As Integer) As Integer Implements IBANKEDataAdapter.Fill
		If Not FillByIDBANKE(dataSet, iDBANKE) Then
			Throw New BANKENotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "BANKE"))
		End If
		Return 0
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As BANKEDataSet) As Integer Implements IBANKEDataAdapter.Fill
		Return FillPage(dataSet, 0, -1)
	End Function

	''' <summary>
	''' A set of another type fails at the CType with an InvalidCastException.
	''' </summary>
	Public Overridable Overloads Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, IBANKEDataAdapter.Fill
		Return Fill(CType(dataSet, BANKEDataSet))
	End Function

	''' <summary>
	''' startRow rows are skipped and at most maxRows read, in key order; a negative maxRows reads all.
	''' </summary>
	Public Overridable Function FillPage(ByVal dataSet As BANKEDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IBANKEDataAdapter.FillPage
		' Returns 0, not the number of rows read.
		InitializeMembers()
		BANKESet = dataSet
		Try
			LoadDataBANKE(Nothing, Nothing, startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return 0
	End Function

	''' <summary>
	''' Counts all rows of BANKE, with no condition. NOLOCK lets the count include uncommitted rows.
	''' </summary>
	Public Overridable Function GetRecordCount() As Integer Implements IBANKEDataAdapter.GetRecordCount
		InitializeMembers()
		Dim connCount As ReadOnlyConnection = Nothing
		Try
			connCount = dsDefault.GetReadOnlyConnection()
			Dim command As ReadOnlyCommand = connCount.GetCommand("SELECT COUNT(*) FROM [BANKE] (NOLOCK)", False)
			' FetchData leaves the reader on the first row, and HasMoreRows tells whether there
			' was one, the same way LoadDataBANKE relies on it.
			Dim reader As IDataReader = command.FetchData()
			Dim recordCount As Integer = 0
			If command.HasMoreRows AndAlso Not reader.IsDBNull(0) Then recordCount = dsDefault.Db.GetInt32(reader, 0)
			reader.Close()
			Return recordCount
		Finally
			dsDefault.CloseConnection(connCount)
			Cleanup()
		End Try
	End Function

	''' <summary>
	''' All changed rows are written in one transaction; any exception rolls back every row and leaves
	''' the row states as they were.
	''' </summary>
	Public Overridable Overloads Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, IBANKEDataAdapter.Update
		InitializeMembers()
		' The connection is taken before the null check, with the transaction from Transaction or
		' the thread slot.
		connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
		BANKESet = CType(dataSet, BANKEDataSet)
		If (Not (BANKESet) Is Nothing) Then
			Try
				connDefault.BeginTransaction()
				' The field rowBANKE is the loop variable, so the helper methods see the current
				' row. Deleted rows are visited too.
				For Each rowBANKE In BANKESet.BANKE
					' Unchanged rows are skipped. The rest are routed by state: added to insert,
					' deleted to delete, any other change to update.
					If (Helpers.IsRowChanged(rowBANKE)) Then
						ReadRowBANKE()
						If (rowBANKE.RowState = DataRowState.Added) Then
							InsertBANKE()
						ElseIf _Gxremove Then
							Delete()
						Else
							UpdateBANKE()
						End If
					End If
				Next
				' AcceptChanges runs only after the commit. On failure the rows keep their states
				' and can be saved again.
				connDefault.Commit()
				dataSet.AcceptChanges()
			Catch ex As Exception
				' Throw with no argument keeps the original stack trace after the rollback.
				connDefault.Rollback()
				Throw
			Finally
				Me.Cleanup()
			End Try
		Else
			' A null set still gets its store disposed before the ArgumentException.
			Me.Cleanup()
			Throw New ArgumentException(resourceManager.GetString("nulldset"))
		End If
		Return 0
	End Function

#End Region

	''' <summary>
	''' The WHERE condition of a read: by one column when one is given.
	''' </summary>
	Private Function ConditionBANKE(ByVal byColumn As String, ByVal prefix As String) As String
		' Example: byColumn "IDBANKE" with prefix "T1." gives "T1.[IDBANKE] = @IDBANKE". Nothing
		' gives "", which means no condition.
		Dim condition As String = ""
		If byColumn IsNot Nothing Then condition = prefix & "[" & byColumn & "] = @" & byColumn
		Return condition
	End Function

	''' <summary>
	''' The parameter is added only to a command that has none yet. Its value is set at position 0
	''' either way.
	''' </summary>
	Private Sub AddParametersBANKE(ByVal command As ReadOnlyCommand, ByVal byColumn As String, ByVal byValue As Object)
		If command.IDbCommand.Parameters.Count = 0 Then
			If byColumn IsNot Nothing Then command.IDbCommand.Parameters.Add(New SqlParameter("@" & byColumn, byValue))
		End If
		If byColumn IsNot Nothing Then command.SetParameter(0, byValue)
	End Sub

	''' <summary>
	''' For a later page the nested TOP queries drop the first startRow keys, then take the next maxRows.
	''' </summary>
	Private Sub LoadDataBANKE(ByVal byColumn As String, ByVal byValue As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
		' The unprefixed form serves the inner subqueries and the T1 form serves the outer SELECT.
		Dim condition As String = ConditionBANKE(byColumn, "")
		Dim conditionT1 As String = ConditionBANKE(byColumn, "T1.")
		If conditionT1.Length > 0 Then conditionT1 = " WHERE " & conditionT1
		Dim columns As String = " T1.[IDBANKE], T1.[NAZIVBANKE1], T1.[NAZIVBANKE2], T1.[NAZIVBANKE3], T1.[VBDIBANKE], T1.[ZRNBANKE], T1.[MOBANKA], T1.[POBANKA], T1.[SIFRAOPISPLACANJABANKE], T1.[OPISPLACANJABANKE] FROM [BANKE] T1 (NOLOCK)"
		' A negative maxRows reads every matching row and ignores startRow.
		If maxRows < 0 Then
			scmdbuf = "SELECT" & columns & conditionT1 & " ORDER BY T1.[IDBANKE]"
		ElseIf startRow = 0 Then
			scmdbuf = "SELECT TOP " & maxRows.ToString & columns & conditionT1 & " ORDER BY T1.[IDBANKE]"
		Else
			' Example: startRow 20, maxRows 10 and no column. The innermost query takes the first
			' 20 keys, the middle one takes the next 10 keys not among them, and the outer query
			' reads keys 21 to 30 in key order. With a column, both subqueries use the same
			' @IDBANKE parameter.
			Dim inner As String = ""
			If condition.Length > 0 Then inner = " WHERE " & condition
			' " AND " is appended so that the NOT IN clause can follow the column condition.
			If condition.Length > 0 Then condition &= " AND "
			scmdbuf = "SELECT" & columns & " WHERE T1.[IDBANKE] IN (SELECT TOP " & maxRows.ToString & " [IDBANKE] FROM [BANKE] (NOLOCK) WHERE " & condition & "[IDBANKE] NOT IN (SELECT TOP " & startRow.ToString & " [IDBANKE] FROM [BANKE] (NOLOCK)" & inner & " ORDER BY [IDBANKE]) ORDER BY [IDBANKE]) ORDER BY T1.[IDBANKE]"
		End If
		Dim connSelect As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim command As ReadOnlyCommand = connSelect.GetCommand(scmdbuf, False)
		AddParametersBANKE(command, byColumn, byValue)
		Dim reader As IDataReader = command.FetchData()
		RcdFoundBANKE = 0
		' BeginLoadData suspends constraint checks while rows are added. EndLoadData checks them
		' again, so a key already in the caller's set fails there.
		BANKESet.BANKE.BeginLoadData()
		Do While command.HasMoreRows
			RcdFoundBANKE = 1
			rowBANKE = BANKESet.BANKE.NewBANKERow()
			' The key is read without a null test. A null column is left unset and stays DBNull in
			' the new row.
			rowBANKE("IDBANKE") = dsDefault.Db.GetInt32(reader, 0)
			If Not reader.IsDBNull(1) Then rowBANKE("NAZIVBANKE1") = dsDefault.Db.GetString(reader, 1)
			If Not reader.IsDBNull(2) Then rowBANKE("NAZIVBANKE2") = dsDefault.Db.GetString(reader, 2)
			If Not reader.IsDBNull(3) Then rowBANKE("NAZIVBANKE3") = dsDefault.Db.GetString(reader, 3)
			If Not reader.IsDBNull(4) Then rowBANKE("VBDIBANKE") = dsDefault.Db.GetString(reader, 4)
			If Not reader.IsDBNull(5) Then rowBANKE("ZRNBANKE") = dsDefault.Db.GetString(reader, 5)
			If Not reader.IsDBNull(6) Then rowBANKE("MOBANKA") = dsDefault.Db.GetString(reader, 6)
			If Not reader.IsDBNull(7) Then rowBANKE("POBANKA") = dsDefault.Db.GetString(reader, 7)
			If Not reader.IsDBNull(8) Then rowBANKE("SIFRAOPISPLACANJABANKE") = dsDefault.Db.GetString(reader, 8)
			If Not reader.IsDBNull(9) Then rowBANKE("OPISPLACANJABANKE") = dsDefault.Db.GetString(reader, 9)
			BANKESet.BANKE.AddBANKERow(rowBANKE)
			' The next Read decides whether the loop goes on and leaves the reader on that row.
			command.HasMoreRows = reader.Read()
		Loop
		BANKESet.BANKE.EndLoadData()
		' The reader is closed before its connection is released.
		reader.Close()
		dsDefault.CloseConnection(connSelect)
	End Sub

	''' <summary>
	''' A deleted row gives no current values, so its original values are kept in a copy for the DELETE.
	''' </summary>
	Private Sub ReadRowBANKE()
		' Delete sets Gx_mode again itself before checking.
		Gx_mode = Mode.FromRowState(rowBANKE.RowState)
		' An added row has no original version, so its current values are taken instead. The
		' concurrency check skips inserts anyway.
		If (rowBANKE.RowState <> DataRowState.Added) Then
			m__NAZIVBANKE1Original = rowBANKE("NAZIVBANKE1", DataRowVersion.Original)
			m__NAZIVBANKE2Original = rowBANKE("NAZIVBANKE2", DataRowVersion.Original)
			m__NAZIVBANKE3Original = rowBANKE("NAZIVBANKE3", DataRowVersion.Original)
			m__VBDIBANKEOriginal = rowBANKE("VBDIBANKE", DataRowVersion.Original)
			m__ZRNBANKEOriginal = rowBANKE("ZRNBANKE", DataRowVersion.Original)
			m__MOBANKAOriginal = rowBANKE("MOBANKA", DataRowVersion.Original)
			m__POBANKAOriginal = rowBANKE("POBANKA", DataRowVersion.Original)
			m__SIFRAOPISPLACANJABANKEOriginal = rowBANKE("SIFRAOPISPLACANJABANKE", DataRowVersion.Original)
			m__OPISPLACANJABANKEOriginal = rowBANKE("OPISPLACANJABANKE", DataRowVersion.Original)
		Else
			m__NAZIVBANKE1Original = rowBANKE("NAZIVBANKE1")
			m__NAZIVBANKE2Original = rowBANKE("NAZIVBANKE2")
			m__NAZIVBANKE3Original = rowBANKE("NAZIVBANKE3")
			m__VBDIBANKEOriginal = rowBANKE("VBDIBANKE")
			m__ZRNBANKEOriginal = rowBANKE("ZRNBANKE")
			m__MOBANKAOriginal = rowBANKE("MOBANKA")
			m__POBANKAOriginal = rowBANKE("POBANKA")
			m__SIFRAOPISPLACANJABANKEOriginal = rowBANKE("SIFRAOPISPLACANJABANKE")
			m__OPISPLACANJABANKEOriginal = rowBANKE("OPISPLACANJABANKE")
		End If
		_Gxremove = (rowBANKE.RowState = DataRowState.Deleted)
		If _Gxremove Then
			' From here rowBANKE is a detached copy, not the row in the table. The enumerator in
			' Update is unaffected, and the next iteration reassigns the field.
			rowBANKE = CType(DataSetUtil.CloneOriginalDataRow(rowBANKE), BANKEDataSet.BANKERow)
		End If
	End Sub

	''' <summary>
	''' For a change or a deletion the stored row is read under UPDLOCK and compared with the values it
	''' had when it was read; a missing row counts as changed.
	''' </summary>
	Private Sub CheckOptimisticConcurrencyBANKE()
		If (Gx_mode <> StatementType.Insert) Then
			' UPDLOCK holds the row for the rest of the transaction, so no other writer can change
			' it between this check and the write that follows.
			Dim command As ReadWriteCommand = connDefault.GetCommand("SELECT [IDBANKE], [NAZIVBANKE1], [NAZIVBANKE2], [NAZIVBANKE3], [VBDIBANKE], [ZRNBANKE], [MOBANKA], [POBANKA], [SIFRAOPISPLACANJABANKE], [OPISPLACANJABANKE] FROM [BANKE] (UPDLOCK) WHERE [IDBANKE] = @IDBANKE ", False)
			If command.IDbCommand.Parameters.Count = 0 Then
				command.IDbCommand.Parameters.Add(New SqlParameter("@IDBANKE", SqlDbType.Int))
			End If
			command.SetParameter(0, rowBANKE("IDBANKE"))
			Dim reader As IDataReader = command.FetchData()
			' A row held by another session raises the locked exception before any comparison.
			If command.Locked Then
				reader.Close()
				Throw New BANKEDataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "BANKE"))
			End If
			' IDBANKE is not compared because it was the lookup key. OrElse stops at the first
			' difference, and with no row the columns are never read. Example: a name read as "A"
			' that is now stored as "B" throws, and Update rolls back every row.
			If Not command.HasMoreRows OrElse _
			   Not StringUtil.ObjectStringEquals(m__NAZIVBANKE1Original, dsDefault.Db.GetString(reader, 1)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__NAZIVBANKE2Original, dsDefault.Db.GetString(reader, 2)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__NAZIVBANKE3Original, dsDefault.Db.GetString(reader, 3)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__VBDIBANKEOriginal, dsDefault.Db.GetString(reader, 4)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__ZRNBANKEOriginal, dsDefault.Db.GetString(reader, 5)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__MOBANKAOriginal, dsDefault.Db.GetString(reader, 6)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__POBANKAOriginal, dsDefault.Db.GetString(reader, 7)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__SIFRAOPISPLACANJABANKEOriginal, dsDefault.Db.GetString(reader, 8)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__OPISPLACANJABANKEOriginal, dsDefault.Db.GetString(reader, 9)) Then
				reader.Close()
				Throw New BANKEDataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "BANKE"))
			End If
			reader.Close()
		End If
	End Sub

	Private Sub InsertBANKE()
		CheckOptimisticConcurrencyBANKE()
		' The parameter sizes match the MaxLength of the columns in BANKEDataSet (20, 20, 20, 7,
		' 10, 2, 22, 2, 36).
		Dim command As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [BANKE] ([IDBANKE], [NAZIVBANKE1], [NAZIVBANKE2], [NAZIVBANKE3], [VBDIBANKE], [ZRNBANKE], [MOBANKA], [POBANKA], [SIFRAOPISPLACANJABANKE], [OPISPLACANJABANKE]) VALUES (@IDBANKE, @NAZIVBANKE1, @NAZIVBANKE2, @NAZIVBANKE3, @VBDIBANKE, @ZRNBANKE, @MOBANKA, @POBANKA, @SIFRAOPISPLACANJABANKE, @OPISPLACANJABANKE)", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDBANKE", SqlDbType.Int))
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVBANKE1", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVBANKE2", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVBANKE3", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@VBDIBANKE", SqlDbType.NVarChar, 7))
			command.IDbCommand.Parameters.Add(New SqlParameter("@ZRNBANKE", SqlDbType.NVarChar, 10))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MOBANKA", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@POBANKA", SqlDbType.NVarChar, 22))
			command.IDbCommand.Parameters.Add(New SqlParameter("@SIFRAOPISPLACANJABANKE", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@OPISPLACANJABANKE", SqlDbType.NVarChar, 36))
		End If
		' SetParameter works by position, so the order here must follow the order the parameters
		' were added, with IDBANKE first.
		command.SetParameter(0, rowBANKE("IDBANKE"))
		command.SetParameter(1, rowBANKE("NAZIVBANKE1"))
		command.SetParameter(2, rowBANKE("NAZIVBANKE2"))
		command.SetParameter(3, rowBANKE("NAZIVBANKE3"))
		command.SetParameter(4, rowBANKE("VBDIBANKE"))
		command.SetParameter(5, rowBANKE("ZRNBANKE"))
		command.SetParameter(6, rowBANKE("MOBANKA"))
		command.SetParameter(7, rowBANKE("POBANKA"))
		command.SetParameter(8, rowBANKE("SIFRAOPISPLACANJABANKE"))
		command.SetParameter(9, rowBANKE("OPISPLACANJABANKE"))
		command.ExecuteStmt()
		' The key comes from the row itself and is not generated, so an existing IDBANKE is
		' reported here.
		If command.DupKey Then
			Throw New BANKEDuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
	End Sub

	Private Sub UpdateBANKE()
		CheckOptimisticConcurrencyBANKE()
		' IDBANKE is added last because it serves the WHERE. Positions 0 to 8 are the SET columns
		' and 9 is the key.
		Dim command As ReadWriteCommand = connDefault.GetCommand("UPDATE [BANKE] SET [NAZIVBANKE1]=@NAZIVBANKE1, [NAZIVBANKE2]=@NAZIVBANKE2, [NAZIVBANKE3]=@NAZIVBANKE3, [VBDIBANKE]=@VBDIBANKE, [ZRNBANKE]=@ZRNBANKE, [MOBANKA]=@MOBANKA, [POBANKA]=@POBANKA, [SIFRAOPISPLACANJABANKE]=@SIFRAOPISPLACANJABANKE, [OPISPLACANJABANKE]=@OPISPLACANJABANKE WHERE [IDBANKE] = @IDBANKE", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVBANKE1", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVBANKE2", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVBANKE3", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@VBDIBANKE", SqlDbType.NVarChar, 7))
			command.IDbCommand.Parameters.Add(New SqlParameter("@ZRNBANKE", SqlDbType.NVarChar, 10))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MOBANKA", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@POBANKA", SqlDbType.NVarChar, 22))
			command.IDbCommand.Parameters.Add(New SqlParameter("@SIFRAOPISPLACANJABANKE", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@OPISPLACANJABANKE", SqlDbType.NVarChar, 36))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDBANKE", SqlDbType.Int))
		End If
		command.SetParameter(0, rowBANKE("NAZIVBANKE1"))
		command.SetParameter(1, rowBANKE("NAZIVBANKE2"))
		command.SetParameter(2, rowBANKE("NAZIVBANKE3"))
		command.SetParameter(3, rowBANKE("VBDIBANKE"))
		command.SetParameter(4, rowBANKE("ZRNBANKE"))
		command.SetParameter(5, rowBANKE("MOBANKA"))
		command.SetParameter(6, rowBANKE("POBANKA"))
		command.SetParameter(7, rowBANKE("SIFRAOPISPLACANJABANKE"))
		command.SetParameter(8, rowBANKE("OPISPLACANJABANKE"))
		command.SetParameter(9, rowBANKE("IDBANKE"))
		command.ExecuteStmt()
	End Sub

	''' <summary>
	''' A row still referred to elsewhere is not deleted: the database refuses it and the table that
	''' refers to it is named in the exception.
	''' </summary>
	Private Sub Delete()
		' Setting Delete makes the concurrency check run for this row.
		Gx_mode = StatementType.Delete
		CheckOptimisticConcurrencyBANKE()
		Dim command As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [BANKE] WHERE [IDBANKE] = @IDBANKE", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDBANKE", SqlDbType.Int))
		End If
		' With the foreign-key mask, a refused delete is read afterwards from ForeignKeyError.
		command.ErrorMask = ErrorMask.ForeignKey
		command.SetParameter(0, rowBANKE("IDBANKE"))
		command.ExecuteStmt()
		If command.ForeignKeyError Then
			CheckDeleteErrorsBANKE()
		End If
	End Sub

	''' <summary>
	''' The tables are looked at in this order and the first that refers to the row is reported.
	''' </summary>
	Private Sub CheckDeleteErrorsBANKE()
		' Each lookup uses its own read-only connection with NOLOCK, outside the write
		' transaction.
		Dim connRADNIKIDBANKE As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim commandRADNIKIDBANKE As ReadOnlyCommand = connRADNIKIDBANKE.GetCommand("SELECT TOP 1 [IDBANKE] FROM [RADNIK] (NOLOCK) WHERE [IDBANKE] = @IDBANKE ", False)
		If commandRADNIKIDBANKE.IDbCommand.Parameters.Count = 0 Then
			commandRADNIKIDBANKE.IDbCommand.Parameters.Add(New SqlParameter("@IDBANKE", SqlDbType.Int))
		End If
		commandRADNIKIDBANKE.SetParameter(0, rowBANKE("IDBANKE"))
		Dim readerRADNIKIDBANKE As IDataReader = commandRADNIKIDBANKE.FetchData()
		Dim foundRADNIKIDBANKE As Boolean = commandRADNIKIDBANKE.HasMoreRows
		readerRADNIKIDBANKE.Close()
		dsDefault.CloseConnection(connRADNIKIDBANKE)
		If foundRADNIKIDBANKE Then
			Throw New RADNIKInvalidDeleteException(String.Format(resourceManager.GetString("del"), "RADNIK"))
		End If
		' The second column, IDBANKE2, is matched through the same parameter name, @IDBANKE. Both
		' lookups report the table RADNIK.
		Dim connRADNIKIDBANKE2 As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim commandRADNIKIDBANKE2 As ReadOnlyCommand = connRADNIKIDBANKE2.GetCommand("SELECT TOP 1 [IDBANKE2] FROM [RADNIK] (NOLOCK) WHERE [IDBANKE2] = @IDBANKE ", False)
		If commandRADNIKIDBANKE2.IDbCommand.Parameters.Count = 0 Then
			commandRADNIKIDBANKE2.IDbCommand.Parameters.Add(New SqlParameter("@IDBANKE", SqlDbType.Int))
		End If
		commandRADNIKIDBANKE2.SetParameter(0, rowBANKE("IDBANKE"))
		Dim readerRADNIKIDBANKE2 As IDataReader = commandRADNIKIDBANKE2.FetchData()
		Dim foundRADNIKIDBANKE2 As Boolean = commandRADNIKIDBANKE2.HasMoreRows
		readerRADNIKIDBANKE2.Close()
		dsDefault.CloseConnection(connRADNIKIDBANKE2)
		If foundRADNIKIDBANKE2 Then
			Throw New RADNIKInvalidDeleteException(String.Format(resourceManager.GetString("del"), "RADNIK"))
		End If
	End Sub

	''' <summary>
	''' Disposes the store made by InitializeMembers. Every public call makes a new one, so the
	''' adapter can be used again afterwards.
	''' </summary>
	Protected Sub Cleanup()
		dsDefault.Dispose()
	End Sub

	''' <summary>
	''' A transaction placed in the thread's "_Vallevan_Transaction" slot is used when none was set.
	''' </summary>
	Private Sub Initialize()
		' Holds the message texts for every exception this adapter throws.
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		RcdFoundBANKE = 0
		_Gxremove = False
		scmdbuf = ""
		If (Transaction Is Nothing) Then
			' Thread.GetData gives Nothing for an empty slot, and the adapter then stays without a
			' transaction.
			Transaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
		End If
	End Sub

	''' <summary>
	''' Each exception class only passes its message to a base type, so callers can catch either the
	''' BANKE kind or the general one.
	''' </summary>
	Public Class BANKENotFoundException
		Inherits Vallevan.DataNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class BANKEDataLockedException
		Inherits Vallevan.DataLockedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class BANKEDataChangedException
		Inherits Vallevan.DataChangedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class BANKEDuplicateKeyException
		Inherits Vallevan.DuplicateKeyException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown by CheckDeleteErrorsBANKE when a RADNIK row still uses the bank in either of its two
	''' bank columns.
	''' </summary>
	Public Class RADNIKInvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class
End Class
