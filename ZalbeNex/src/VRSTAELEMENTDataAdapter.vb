Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading

Imports Vallevan.Data
Imports Vallevan.Utils

''' <summary>
''' Reads and writes the VRSTAELEMENT table (Vrste elemenata).
''' Every public call opens its own DataStore and releases it in Cleanup.
''' </summary>
Public Class VRSTAELEMENTDataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, IVRSTAELEMENTDataAdapter

	''' <summary>
	''' Each Fill, FillPage and Update call replaces this with the caller's data set, so it only
	''' refers to the data set of the most recent call.
	''' </summary>
	Public VRSTAELEMENTSet As VRSTAELEMENTDataSet
	''' <summary>
	''' Passed to GetReadWriteConnection in Update. Initialize fills it from the thread slot only
	''' while it is Nothing, so once set it stays for later calls.
	''' </summary>
	Public daCurrentTransaction As IDbTransaction
	''' <summary>
	''' This is the loop variable of Update and the row read by ReadRow, the concurrency check,
	''' Insert, Update and Delete. These must therefore run after it is set, and for a deleted row
	''' ReadRow swaps it for a copy.
	''' </summary>
	Public rowVRSTAELEMENT As VRSTAELEMENTDataSet.VRSTAELEMENTRow

	''' <summary>
	''' Set to 0 at the start of each load and to 1 on the first row read. FillByIDVRSTAELEMENTA
	''' turns it into its Boolean result.
	''' </summary>
	Private RcdFoundVRSTAELEMENT As Short
	Private scmdbuf As String
	''' <summary>
	''' Set by ReadRowVRSTAELEMENT. When true, Update sends the row to Delete instead of
	''' UpdateVRSTAELEMENT.
	''' </summary>
	Private _Gxremove As Boolean
	Private dsDefault As DataStore
	Private resourceManager As System.Resources.ResourceManager
	Private connDefault As ReadWriteConnection
	''' <summary>
	''' Taken from the row state by ReadRowVRSTAELEMENT and forced to Delete by Delete. The
	''' concurrency check runs only when it is not Insert.
	''' </summary>
	Private Gx_mode As StatementType
	''' <summary>
	''' The name as it was when the row was loaded. The concurrency check compares it with the
	''' stored name.
	''' </summary>
	Private m__NAZIVVRSTAELEMENTOriginal As Object

	''' <summary>
	''' Every public method calls this first. The throwaway data set made here is replaced by the
	''' caller's right after, and Initialize runs before the DataStore is created. Each call
	''' therefore gets a fresh DataStore that Cleanup disposes.
	''' </summary>
	Private Sub InitializeMembers()
		VRSTAELEMENTSet = New VRSTAELEMENTDataSet()
		Initialize()
		dsDefault = New DataStore(New SqlServerHandler(), Configuration.ConnectionString)
	End Sub

#Region "IDataAdapter"

	Public Property Transaction() As IDbTransaction
		Get
			Return daCurrentTransaction
		End Get
		Set(ByVal Value As IDbTransaction)
			daCurrentTransaction = Value
		End Set
	End Property

	Public Property MissingMappingAction() As MissingMappingAction Implements IDataAdapter.MissingMappingAction
		Get
			' Fixed value; the setter ignores what is assigned.
			Return System.Data.MissingMappingAction.Passthrough
		End Get
		Set(ByVal Value As MissingMappingAction)
		End Set
	End Property

	Public Property MissingSchemaAction() As MissingSchemaAction Implements IDataAdapter.MissingSchemaAction
		Get
			' Fixed value; the setter ignores what is assigned.
			Return System.Data.MissingSchemaAction.Ignore
		End Get
		Set(ByVal Value As MissingSchemaAction)
		End Set
	End Property

	Public ReadOnly Property TableMappings() As ITableMappingCollection Implements IDataAdapter.TableMappings
		Get
			' A new empty collection on every read, so mappings added to it are lost and never
			' used.
			Return New System.Data.Common.DataTableMappingCollection()
		End Get
	End Property

	Public Overridable Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements IDataAdapter.FillSchema
		' The upper bound Count - 1 gives an array of exactly Count tables, empty when there are
		' none. The tables already in the data set are returned as they are, and schemaType is
		' ignored.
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
	Public Overridable Function FillByIDVRSTAELEMENTA(ByVal dataSet As VRSTAELEMENTDataSet, ByVal iDVRSTAELEMENTA As Integer) As Boolean Implements IVRSTAELEMENTDataAdapter.FillByIDVRSTAELEMENTA
		' A key read goes through LoadData with startRow 0 and maxRows -1, which takes the unpaged
		' branch filtered by IDVRSTAELEMENTA.
		InitializeMembers()
		VRSTAELEMENTSet = dataSet
		Try
			LoadDataVRSTAELEMENT("IDVRSTAELEMENTA", iDVRSTAELEMENTA, 0, -1)
			' Accepting marks the loaded rows as unchanged, so a later Update writes none of them
			' back.
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		' The flag survives Cleanup, which only disposes the DataStore.
		Return (RcdFoundVRSTAELEMENT <> 0)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As VRSTAELEMENTDataSet, ByVal iDVRSTAELEMENTA As Integer) As Integer Implements IVRSTAELEMENTDataAdapter.Fill
		If Not FillByIDVRSTAELEMENTA(dataSet, iDVRSTAELEMENTA) Then
			' resourceManager was set by InitializeMembers during the FillByIDVRSTAELEMENTA call,
			' so the message lookup works here. On success the result is 0, not a row count.
			Throw New VRSTAELEMENTNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "VRSTAELEMENT"))
		End If
		Return 0
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As VRSTAELEMENTDataSet) As Integer Implements IVRSTAELEMENTDataAdapter.Fill
		' maxRows -1 reads every row, ordered by key.
		Return FillPage(dataSet, 0, -1)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, IVRSTAELEMENTDataAdapter.Fill
		' A data set of any other type fails this cast with InvalidCastException.
		Return Fill(CType(dataSet, VRSTAELEMENTDataSet))
	End Function

	''' <summary>
	''' startRow rows are skipped and at most maxRows read, in key order; a negative maxRows reads all.
	''' </summary>
	Public Overridable Function FillPage(ByVal dataSet As VRSTAELEMENTDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IVRSTAELEMENTDataAdapter.FillPage
		InitializeMembers()
		VRSTAELEMENTSet = dataSet
		Try
			' Nothing for the column means no WHERE filter, so startRow and maxRows alone decide
			' which rows are read.
			LoadDataVRSTAELEMENT(Nothing, Nothing, startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		' Returns 0 whatever number of rows was loaded.
		Return 0
	End Function

	Public Overridable Function GetRecordCount() As Integer Implements IVRSTAELEMENTDataAdapter.GetRecordCount
		InitializeMembers()
		Dim connCount As ReadOnlyConnection = Nothing
		Try
			connCount = dsDefault.GetReadOnlyConnection()
			Dim command As ReadOnlyCommand = connCount.GetCommand("SELECT COUNT(*) FROM [VRSTAELEMENT] (NOLOCK)", False)
			Dim reader As IDataReader = command.FetchData()
			Dim recordCount As Integer = 0
			' The count stays 0 unless the reader stands on a row with a non-null value.
			If command.HasMoreRows AndAlso Not reader.IsDBNull(0) Then recordCount = dsDefault.Db.GetInt32(reader, 0)
			reader.Close()
			' The Finally block still closes the connection and disposes the DataStore after this
			' value is taken.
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
	Public Overridable Overloads Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, IVRSTAELEMENTDataAdapter.Update
		InitializeMembers()
		' The connection is taken before the null check, so the Else branch must also call
		' Cleanup.
		connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
		VRSTAELEMENTSet = CType(dataSet, VRSTAELEMENTDataSet)
		' A Nothing argument casts to Nothing and reaches the Else branch; a data set of another
		' type throws in the cast above instead.
		If (Not (VRSTAELEMENTSet) Is Nothing) Then
			Try
				connDefault.BeginTransaction()
				' For Each assigns the shared rowVRSTAELEMENT field, which every private write
				' method reads.
				For Each rowVRSTAELEMENT In VRSTAELEMENTSet.VRSTAELEMENT
					' Unchanged rows are skipped, so no SQL is sent for them.
					If (Helpers.IsRowChanged(rowVRSTAELEMENT)) Then
						' This must come first: it sets Gx_mode, the original name and _Gxremove,
						' and replaces the field with a copy when the row is deleted.
						ReadRowVRSTAELEMENT()
						If (rowVRSTAELEMENT.RowState = DataRowState.Added) Then
							InsertVRSTAELEMENT()
						ElseIf _Gxremove Then
							Delete()
						Else
							UpdateVRSTAELEMENT()
						End If
					End If
				Next
				' The commit comes before AcceptChanges, so row states are reset only after the
				' database has taken every write.
				connDefault.Commit()
				dataSet.AcceptChanges()
			Catch ex As Exception
				' Throw without an operand rethrows the same exception with its stack. The Finally
				' block then disposes the DataStore.
				connDefault.Rollback()
				Throw
			Finally
				Me.Cleanup()
			End Try
		Else
			Me.Cleanup()
			' resourceManager was set by InitializeMembers, so the message is available even on
			' this path.
			Throw New ArgumentException(resourceManager.GetString("nulldset"))
		End If
		Return 0
	End Function

#End Region

	''' <summary>
	''' The WHERE condition of a read: by one column when one is given.
	''' </summary>
	Private Function ConditionVRSTAELEMENT(ByVal byColumn As String, ByVal prefix As String) As String
		Dim condition As String = ""
		' For example, byColumn "IDVRSTAELEMENTA" with prefix "T1." gives "T1.[IDVRSTAELEMENTA] =
		' @IDVRSTAELEMENTA", and Nothing gives "". The column name goes into the SQL text, so
		' callers pass only fixed column names.
		If byColumn IsNot Nothing Then condition = prefix & "[" & byColumn & "] = @" & byColumn
		Return condition
	End Function

	Private Sub AddParametersVRSTAELEMENT(ByVal command As ReadOnlyCommand, ByVal byColumn As String, ByVal byValue As Object)
		' The parameter is created only if the command has none. Its value is then always set at
		' index 0, and with no column there is no parameter at all.
		If command.IDbCommand.Parameters.Count = 0 Then
			If byColumn IsNot Nothing Then command.IDbCommand.Parameters.Add(New SqlParameter("@" & byColumn, byValue))
		End If
		If byColumn IsNot Nothing Then command.SetParameter(0, byValue)
	End Sub

	''' <summary>
	''' For a later page the nested TOP queries drop the first startRow keys, then take the next maxRows.
	''' </summary>
	Private Sub LoadDataVRSTAELEMENT(ByVal byColumn As String, ByVal byValue As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
		' The unprefixed form is for the paging subqueries, which use no T1 alias.
		Dim condition As String = ConditionVRSTAELEMENT(byColumn, "")
		Dim conditionT1 As String = ConditionVRSTAELEMENT(byColumn, "T1.")
		If conditionT1.Length > 0 Then conditionT1 = " WHERE " & conditionT1
		Dim columns As String = " T1.[IDVRSTAELEMENTA], T1.[NAZIVVRSTAELEMENT] FROM [VRSTAELEMENT] T1 (NOLOCK)"
		' A negative maxRows takes this branch even when startRow is not 0, so startRow is then
		' ignored and every row is read.
		If maxRows < 0 Then
			scmdbuf = "SELECT" & columns & conditionT1 & " ORDER BY T1.[IDVRSTAELEMENTA]"
		ElseIf startRow = 0 Then
			' A maxRows of 0 becomes TOP 0 and loads nothing.
			scmdbuf = "SELECT TOP " & maxRows.ToString & columns & conditionT1 & " ORDER BY T1.[IDVRSTAELEMENTA]"
		Else
			Dim inner As String = ""
			If condition.Length > 0 Then inner = " WHERE " & condition
			If condition.Length > 0 Then condition &= " AND "
			' With startRow 20 and maxRows 10, the innermost query takes the first 20 keys in key
			' order. The middle query takes the next 10 keys not among them, and the outer query
			' loads those rows. A key condition is added to both subqueries.
			scmdbuf = "SELECT" & columns & " WHERE T1.[IDVRSTAELEMENTA] IN (SELECT TOP " & maxRows.ToString & " [IDVRSTAELEMENTA] FROM [VRSTAELEMENT] (NOLOCK) WHERE " & condition & "[IDVRSTAELEMENTA] NOT IN (SELECT TOP " & startRow.ToString & " [IDVRSTAELEMENTA] FROM [VRSTAELEMENT] (NOLOCK)" & inner & " ORDER BY [IDVRSTAELEMENTA]) ORDER BY [IDVRSTAELEMENTA]) ORDER BY T1.[IDVRSTAELEMENTA]"
		End If
		Dim connSelect As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim command As ReadOnlyCommand = connSelect.GetCommand(scmdbuf, False)
		AddParametersVRSTAELEMENT(command, byColumn, byValue)
		Dim reader As IDataReader = command.FetchData()
		RcdFoundVRSTAELEMENT = 0
		' Constraint checks are suspended while loading and run again at EndLoadData, so a key
		' already present in the table throws there.
		VRSTAELEMENTSet.VRSTAELEMENT.BeginLoadData()
		' After FetchData, HasMoreRows tells whether a first row exists. Each pass then advances
		' it with reader.Read().
		Do While command.HasMoreRows
			RcdFoundVRSTAELEMENT = 1
			rowVRSTAELEMENT = VRSTAELEMENTSet.VRSTAELEMENT.NewVRSTAELEMENTRow()
			' The key is read without a null test. A null name is skipped, which leaves the column
			' DBNull.
			rowVRSTAELEMENT("IDVRSTAELEMENTA") = dsDefault.Db.GetInt32(reader, 0)
			If Not reader.IsDBNull(1) Then rowVRSTAELEMENT("NAZIVVRSTAELEMENT") = dsDefault.Db.GetString(reader, 1)
			VRSTAELEMENTSet.VRSTAELEMENT.AddVRSTAELEMENTRow(rowVRSTAELEMENT)
			command.HasMoreRows = reader.Read()
		Loop
		VRSTAELEMENTSet.VRSTAELEMENT.EndLoadData()
		reader.Close()
		dsDefault.CloseConnection(connSelect)
	End Sub

	''' <summary>
	''' A deleted row gives no current values, so its original values are kept in a copy for the DELETE.
	''' </summary>
	Private Sub ReadRowVRSTAELEMENT()
		' Gx_mode decides, in CheckOptimisticConcurrencyVRSTAELEMENT, whether the stored row is
		' checked at all.
		Gx_mode = Mode.FromRowState(rowVRSTAELEMENT.RowState)
		If (rowVRSTAELEMENT.RowState <> DataRowState.Added) Then
			' Modified and deleted rows keep the loaded value as their Original version. An added
			' row has no Original version, so its current value is used instead.
			m__NAZIVVRSTAELEMENTOriginal = rowVRSTAELEMENT("NAZIVVRSTAELEMENT", DataRowVersion.Original)
		Else
			m__NAZIVVRSTAELEMENTOriginal = rowVRSTAELEMENT("NAZIVVRSTAELEMENT")
		End If
		_Gxremove = (rowVRSTAELEMENT.RowState = DataRowState.Deleted)
		If _Gxremove Then
			' The copy replaces only the shared field. Delete and the concurrency check read the
			' key from it, while the row in the data set stays deleted.
			rowVRSTAELEMENT = CType(DataSetUtil.CloneOriginalDataRow(rowVRSTAELEMENT), VRSTAELEMENTDataSet.VRSTAELEMENTRow)
		End If
	End Sub

	''' <summary>
	''' For a change or a deletion the stored row is read under UPDLOCK and compared with the values it
	''' had when it was read; a missing row counts as changed.
	''' </summary>
	Private Sub CheckOptimisticConcurrencyVRSTAELEMENT()
		' An added row is in Insert mode, so the call from InsertVRSTAELEMENT does nothing.
		If (Gx_mode <> StatementType.Insert) Then
			' UPDLOCK holds the row inside the open transaction, so it cannot change between this
			' check and the write that follows.
			Dim command As ReadWriteCommand = connDefault.GetCommand("SELECT [IDVRSTAELEMENTA], [NAZIVVRSTAELEMENT] FROM [VRSTAELEMENT] (UPDLOCK) WHERE [IDVRSTAELEMENTA] = @IDVRSTAELEMENTA ", False)
			If command.IDbCommand.Parameters.Count = 0 Then
				command.IDbCommand.Parameters.Add(New SqlParameter("@IDVRSTAELEMENTA", SqlDbType.Int))
			End If
			' For a deleted row this key comes from the copy made in ReadRowVRSTAELEMENT.
			command.SetParameter(0, rowVRSTAELEMENT("IDVRSTAELEMENTA"))
			Dim reader As IDataReader = command.FetchData()
			If command.Locked Then
				reader.Close()
				Throw New VRSTAELEMENTDataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "VRSTAELEMENT"))
			End If
			' OrElse keeps GetString from being called when no row came back. Only the name is
			' compared, because the key already matched in the WHERE.
			If Not command.HasMoreRows OrElse _
			   Not StringUtil.ObjectStringEquals(m__NAZIVVRSTAELEMENTOriginal, dsDefault.Db.GetString(reader, 1)) Then
				reader.Close()
				Throw New VRSTAELEMENTDataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "VRSTAELEMENT"))
			End If
			reader.Close()
		End If
	End Sub

	Private Sub InsertVRSTAELEMENT()
		CheckOptimisticConcurrencyVRSTAELEMENT()
		Dim command As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [VRSTAELEMENT] ([IDVRSTAELEMENTA], [NAZIVVRSTAELEMENT]) VALUES (@IDVRSTAELEMENTA, @NAZIVVRSTAELEMENT)", False)
		' Parameters are added only when the command has none, and are then set by position: index
		' 0 is the key and index 1 the name, in the order of the Add calls.
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDVRSTAELEMENTA", SqlDbType.Int))
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVVRSTAELEMENT", SqlDbType.NVarChar, 50))
		End If
		command.SetParameter(0, rowVRSTAELEMENT("IDVRSTAELEMENTA"))
		command.SetParameter(1, rowVRSTAELEMENT("NAZIVVRSTAELEMENT"))
		command.ExecuteStmt()
		' A duplicate key is reported through DupKey, not as an exception. Throwing here inside
		' Update's Try rolls back the whole transaction.
		If command.DupKey Then
			Throw New VRSTAELEMENTDuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
	End Sub

	Private Sub UpdateVRSTAELEMENT()
		CheckOptimisticConcurrencyVRSTAELEMENT()
		' Only the name is written. Both the check and this WHERE use the row's current key value.
		Dim command As ReadWriteCommand = connDefault.GetCommand("UPDATE [VRSTAELEMENT] SET [NAZIVVRSTAELEMENT]=@NAZIVVRSTAELEMENT WHERE [IDVRSTAELEMENTA] = @IDVRSTAELEMENTA", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVVRSTAELEMENT", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDVRSTAELEMENTA", SqlDbType.Int))
		End If
		' Index 0 is the name and index 1 the key, following the Add order above and not the order
		' of the columns in the SQL text.
		command.SetParameter(0, rowVRSTAELEMENT("NAZIVVRSTAELEMENT"))
		command.SetParameter(1, rowVRSTAELEMENT("IDVRSTAELEMENTA"))
		command.ExecuteStmt()
	End Sub

	''' <summary>
	''' A row still referred to elsewhere is not deleted: the database refuses it and the table that
	''' refers to it is named in the exception.
	''' </summary>
	Private Sub Delete()
		' Setting the mode here makes the concurrency check run, whatever ReadRowVRSTAELEMENT
		' derived from the row state.
		Gx_mode = StatementType.Delete
		CheckOptimisticConcurrencyVRSTAELEMENT()
		Dim command As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [VRSTAELEMENT] WHERE [IDVRSTAELEMENTA] = @IDVRSTAELEMENTA", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDVRSTAELEMENTA", SqlDbType.Int))
		End If
		' With this mask set, a foreign-key refusal is read from ForeignKeyError after the
		' statement runs.
		command.ErrorMask = ErrorMask.ForeignKey
		command.SetParameter(0, rowVRSTAELEMENT("IDVRSTAELEMENTA"))
		command.ExecuteStmt()
		If command.ForeignKeyError Then
			CheckDeleteErrorsVRSTAELEMENT()
		End If
	End Sub

	''' <summary>
	''' The tables are looked at in this order and the first that refers to the row is reported.
	''' </summary>
	Private Sub CheckDeleteErrorsVRSTAELEMENT()
		' Each reference check uses its own read-only connection with NOLOCK, outside the write
		' transaction. TOP 1 is enough because only existence matters.
		Dim connELEMENTIDVRSTAELEMENTA As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim commandELEMENTIDVRSTAELEMENTA As ReadOnlyCommand = connELEMENTIDVRSTAELEMENTA.GetCommand("SELECT TOP 1 [IDVRSTAELEMENTA] FROM [ELEMENT] (NOLOCK) WHERE [IDVRSTAELEMENTA] = @IDVRSTAELEMENTA ", False)
		If commandELEMENTIDVRSTAELEMENTA.IDbCommand.Parameters.Count = 0 Then
			commandELEMENTIDVRSTAELEMENTA.IDbCommand.Parameters.Add(New SqlParameter("@IDVRSTAELEMENTA", SqlDbType.Int))
		End If
		commandELEMENTIDVRSTAELEMENTA.SetParameter(0, rowVRSTAELEMENT("IDVRSTAELEMENTA"))
		Dim readerELEMENTIDVRSTAELEMENTA As IDataReader = commandELEMENTIDVRSTAELEMENTA.FetchData()
		' HasMoreRows is true when at least one ELEMENT row refers to this key.
		Dim foundELEMENTIDVRSTAELEMENTA As Boolean = commandELEMENTIDVRSTAELEMENTA.HasMoreRows
		readerELEMENTIDVRSTAELEMENTA.Close()
		' The reader and connection are closed before any throw, so the exception does not leave
		' them open.
		dsDefault.CloseConnection(connELEMENTIDVRSTAELEMENTA)
		If foundELEMENTIDVRSTAELEMENTA Then
			Throw New ELEMENTInvalidDeleteException(String.Format(resourceManager.GetString("del"), "ELEMENT"))
		End If
		' OBRACUN2 is checked only when no ELEMENT row refers to the key.
		Dim connOBRACUN2IDVRSTAELEMENTA As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim commandOBRACUN2IDVRSTAELEMENTA As ReadOnlyCommand = connOBRACUN2IDVRSTAELEMENTA.GetCommand("SELECT TOP 1 [IDVRSTAELEMENTA] FROM [OBRACUN2] (NOLOCK) WHERE [IDVRSTAELEMENTA] = @IDVRSTAELEMENTA ", False)
		If commandOBRACUN2IDVRSTAELEMENTA.IDbCommand.Parameters.Count = 0 Then
			commandOBRACUN2IDVRSTAELEMENTA.IDbCommand.Parameters.Add(New SqlParameter("@IDVRSTAELEMENTA", SqlDbType.Int))
		End If
		commandOBRACUN2IDVRSTAELEMENTA.SetParameter(0, rowVRSTAELEMENT("IDVRSTAELEMENTA"))
		Dim readerOBRACUN2IDVRSTAELEMENTA As IDataReader = commandOBRACUN2IDVRSTAELEMENTA.FetchData()
		Dim foundOBRACUN2IDVRSTAELEMENTA As Boolean = commandOBRACUN2IDVRSTAELEMENTA.HasMoreRows
		readerOBRACUN2IDVRSTAELEMENTA.Close()
		dsDefault.CloseConnection(connOBRACUN2IDVRSTAELEMENTA)
		If foundOBRACUN2IDVRSTAELEMENTA Then
			Throw New OBRACUN2InvalidDeleteException(String.Format(resourceManager.GetString("del"), "OBRACUN2"))
		End If
	End Sub

	Protected Sub Cleanup()
		' Disposes the DataStore created by InitializeMembers. Because every public method makes a
		' new one, the same adapter can serve successive calls.
		dsDefault.Dispose()
	End Sub

	''' <summary>
	''' A transaction placed in the thread's "_Vallevan_Transaction" slot is used when none was set.
	''' </summary>
	Private Sub Initialize()
		' The shared resource manager supplies every exception message used by this adapter.
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		RcdFoundVRSTAELEMENT = 0
		_Gxremove = False
		scmdbuf = ""
		' Thread.GetData returns Nothing for an empty slot, so in that case the transaction stays
		' Nothing.
		If (Transaction Is Nothing) Then
			Transaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
		End If
	End Sub

	''' <summary>
	''' Thrown by Fill with a key when FillByIDVRSTAELEMENTA finds no row.
	''' </summary>
	Public Class VRSTAELEMENTNotFoundException
		Inherits Vallevan.DataNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown by the concurrency check when the command reports the row as locked.
	''' </summary>
	Public Class VRSTAELEMENTDataLockedException
		Inherits Vallevan.DataLockedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown by the concurrency check when the stored row is gone or its name differs from the
	''' loaded one.
	''' </summary>
	Public Class VRSTAELEMENTDataChangedException
		Inherits Vallevan.DataChangedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown by InsertVRSTAELEMENT when the command reports a duplicate key.
	''' </summary>
	Public Class VRSTAELEMENTDuplicateKeyException
		Inherits Vallevan.DuplicateKeyException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown by CheckDeleteErrorsVRSTAELEMENT when an ELEMENT row still refers to the key being
	''' deleted.
	''' </summary>
	Public Class ELEMENTInvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown by CheckDeleteErrorsVRSTAELEMENT when an OBRACUN2 row still refers to the key being
	''' deleted.
	''' </summary>
	Public Class OBRACUN2InvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class
End Class
