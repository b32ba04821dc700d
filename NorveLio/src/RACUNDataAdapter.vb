' Loads invoice (RACUN) rows and their RACUN1 rows from SQL Server into a typed RACUNDataSet, and
' writes changed RACUN rows back. Every public entry point calls InitializeMembers, points
' RACUNSet at the caller's data set, runs a load or save routine that reads its key values off
' rowRACUN, and ends with Cleanup in a Finally block. Fill methods check the EnterpriseLibrary
' cache first and return at once on a hit. After a database load they call AcceptChanges and store
' the result under the method name, the key columns and values, and, for paged calls, startRow and
' maxRows. Update saves every changed row inside one read-write transaction, and the RACUN1
' helpers keep the RACUN total in step with each inserted, updated or deleted RACUN1 row. Rows,
' readers, commands and mode flags live in instance fields, so each call depends on them being
' reset at its start.
Imports System.ComponentModel
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Resources
Imports System.Text
Imports Vallevan.Caching
Imports Vallevan.Data
Imports Vallevan.Utils

Partial Public Class RACUNDataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter
	Implements IRACUNDataAdapter

	#Region "Declarations"
	''' <summary>
	''' The data set the current call works on; InitializeMembers creates a fresh one, and each Fill
	''' or Update then replaces it with the caller's set.
	''' </summary>
	Public RACUNSet As RACUNDataSet
	''' <summary>
	''' Passed to GetReadWriteConnection in Update, so a transaction set through the Transaction
	''' property is the one the save runs under.
	''' </summary>
	Public daCurrentTransaction As IDbTransaction
	''' <summary>
	''' The RACUN1 row being processed; after ReadRowRacun1 this may be a clone of a deleted row
	''' rather than the row that sits in the table.
	''' </summary>
	Public rowRACUN1 As RACUNDataSet.RACUN1Row
	''' <summary>
	''' In the Fill methods this is a detached row that only carries key values to the load
	''' routines; in Update it is the row currently being saved.
	''' </summary>
	Public rowRACUN As RACUNDataSet.RACUNRow
	''' <summary>
	''' Created lazily by GetFillParameters; once element 0 has a Value, Fill(RACUNDataSet) loads by
	''' that key instead of loading everything.
	''' </summary>
	Public fillDataParameters As SqlParameter()
	Public Event RACUN1Updated As RACUN1UpdateEventHandler
	Public Event RACUN1Updating As RACUN1UpdateEventHandler
	Public Event RACUNUpdated As RACUNUpdateEventHandler
	Public Event RACUNUpdating As RACUNUpdateEventHandler
	''' <summary>
	''' Nonzero after LoadTableRacun when a RACUN row was found; FillByIDRACUNRACUNGODINA returns
	''' this as its Boolean and caches only in that case.
	''' </summary>
	Dim RcdFound60 As Short 
	Dim RcdFound61 As Short 
	Dim m_IDPOREZ As Integer 
	Dim m_IDPROIZVOD As Integer 
	''' <summary>
	''' Original iznos of the current RACUN1 row, subtracted from the total when that row is updated
	''' or deleted.
	''' </summary>
	Dim m__iznosPrevious As Decimal 
	Dim m__pdvstavkePrevious As Decimal 
	''' <summary>
	''' Starting total that StandaloneModalRacun1 adjusts by the change in one RACUN1 row.
	''' </summary>
	Dim m__ukupaniznosPrevious As Decimal 
	Dim m__PDVPrevious As Decimal 
	Dim m_iznos As Decimal 
	Dim m_pdvstavke As Decimal 
	Dim scmdbuf As String 
	''' <summary>
	''' Read by Update after ReadRowRacun to choose Delete over UpdateRacun for a row that is not
	''' Added.
	''' </summary>
	Dim _Gxremove As Boolean 
	''' <summary>
	''' True when the RACUN1 row just read was Deleted, in which case rowRACUN1 has been swapped for
	''' a clone.
	''' </summary>
	Dim _Gxremove73 As Boolean 
	Dim m__IDPOREZIsNull As Boolean 
	Dim _Condition As Boolean 
	Private dsDefault As DataStore				
	Private resourceManager As System.Resources.ResourceManager				
	Dim connRACUNSelect1 As ReadOnlyConnection				
	Dim cmRACUNSelect1 As ReadOnlyCommand				
	Private RACUNSelect1 As IDataReader				
	Dim connRACUNSelect2 As ReadOnlyConnection				
	Dim cmRACUNSelect2 As ReadOnlyCommand				
	Private RACUNSelect2 As IDataReader				
	Dim connDefault As ReadWriteConnection				
	Dim connRACUN1Select2 As ReadOnlyConnection				
	Dim cmRACUN1Select2 As ReadOnlyCommand				
	Private RACUN1Select2 As IDataReader				
	Dim connRACUNSelect5 As ReadOnlyConnection				
	Dim cmRACUNSelect5 As ReadOnlyCommand				
	Private RACUNSelect5 As IDataReader				
	''' <summary>
	''' Statement type derived from rowRACUN1.RowState in ReadRowRacun1; StandaloneModalRacun1 picks
	''' its total formula by it.
	''' </summary>
	Private Gx_mode As StatementType
	Private sMode61 As StatementType
	Private sMode60 As StatementType
	''' <summary>
	''' Filled by ReadRowRacun1 with the Original version for rows that already existed, and with
	''' current values for Added rows.
	''' </summary>
	Private m__cijenaproizvodaOriginal As Object 
	Private m__nabavnaproizvodaOriginal As Object 
	Private m__KOLICINAPROIZVODAOriginal As Object 
	Private m__rabatOriginal As Object 
	Private m__IDPROIZVODOriginal As Object 
	Private m__TKOJEODRADIOIDDJELATNIKOriginal As Object 
	Private m__DATUMRACUNOriginal As Object 
	Private m__VALUTARACUNOriginal As Object 
	Private m__ODDATUMAOriginal As Object 
	Private m__DODATUMAOriginal As Object 
	Private m__NAPOMENARACUNOriginal As Object 
	Private m__pozivOriginal As Object 
	Private m__MODELOriginal As Object 
	Private m__osobamjestobrojOriginal As Object 
	Private m__slovimaOriginal As Object 
	Private m__IDIRASPRANCAOriginal As Object 
	Private m__PARTNERRACUNIDPARTNEROriginal As Object 
  	#End Region


  	#Region "Generated Code"

	''' <summary>
	''' Does no other setup; InitializeMembers runs at the start of each public call instead, so a
	''' new instance needs no further preparation.
	''' </summary>
	Public Sub New()
		MyBase.New()
	End Sub
	
	''' <summary>
	''' Resets per-call state: a new data set, Initialize, and a new DataStore on the configured
	''' connection string. Callers overwrite RACUNSet right after this.
	''' </summary>
	Private Sub InitializeMembers()
		RACUNSet = new RACUNDataSet()
		Initialize()
		dsDefault = New DataStore(new SqlServerHandler, Configuration.ConnectionString)
	End Sub
		
	Public Property Transaction() As IDbTransaction
	Get
		Return daCurrentTransaction
	End Get
	Set
		daCurrentTransaction = value
	End Set
	End Property

	''' <summary>
	''' The getter always returns Passthrough and the setter discards its value, so the IDataAdapter
	''' contract is met but the setting has no effect.
	''' </summary>
	Public Property MissingMappingAction() As MissingMappingAction Implements IDataAdapter.MissingMappingAction
	Get
		Return System.Data.MissingMappingAction.Passthrough
	End Get
	Set
	End Set
	End Property

	''' <summary>
	''' Same pattern: always Ignore, and assignments are dropped.
	''' </summary>
	Public Property MissingSchemaAction() As MissingSchemaAction Implements IDataAdapter.MissingSchemaAction
	Get
		Return System.Data.MissingSchemaAction.Ignore
	End Get
	Set
	End Set
	End Property

	''' <summary>
	''' Each call returns a new, empty collection, so mappings added to it are not kept between
	''' calls.
	''' </summary>
	Public ReadOnly Property TableMappings() As ITableMappingCollection Implements IDataAdapter.TableMappings
	Get
		Return new DataTableMappingCollection()
	End Get
	End Property

	''' <summary>
	''' Returns the data set's existing tables without reading any schema from the database;
	''' schemaType is not used. With two tables the upper bound is Count - 1 = 1, which gives an
	''' array of two slots.
	''' </summary>
	Public Overridable Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements IDataAdapter.FillSchema
		Dim dataTables(dataSet.Tables.Count - 1) As DataTable

		dataSet.Tables.CopyTo(dataTables, 0)
		Return dataTables
	End Function		
    
	''' <summary>
	''' Reads IDRACUN and RACUNGODINA from the record and defers to the key Fill, so a key with no
	''' matching row raises RACUNNotFoundException.
	''' </summary>
	Public Overridable Function Fill(ByVal dataSet As RACUNDataSet, ByVal dataRecord As IDataRecord) As Integer
		Return Fill(dataSet, CInt(dataRecord("IDRACUN")), CStr(dataRecord("RACUNGODINA")))
	End Function
	    
	Public Overridable Function Fill(ByVal dataSet As RACUNDataSet, ByVal dataRecord As DataRow) As Integer
		Return Fill(dataSet, CInt(dataRecord("IDRACUN")), CStr(dataRecord("RACUNGODINA")))
	End Function
		
	''' <summary>
	''' On a cache hit this returns True without touching the database or calling InitializeMembers.
	''' </summary>
	Public Overridable Function FillByIDRACUNRACUNGODINA(ByVal dataSet As RACUNDataSet, ByVal iDRACUN As Integer, ByVal rACUNGODINA As String) As Boolean Implements IRACUNDataAdapter.FillByIDRACUNRACUNGODINA
		If EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillByIDRACUNRACUNGODINA", FillMethod.FillByPrimaryKey, New String() { "IDRACUN", "RACUNGODINA" }, New Object() { iDRACUN, rACUNGODINA }) Then
			Return True
		End If
		
		InitializeMembers()

		RACUNSet = dataSet
		' NewRACUNRow builds a row with the table's schema but does not add it to the table; here
		' it only carries the key to LoadTableRacun.
		rowRACUN = RACUNSet.RACUN.NewRACUNRow()
		
		rowRACUN.IDRACUN = iDRACUN
		rowRACUN.RACUNGODINA = rACUNGODINA
		
		Try
			LoadTableRacun()
			' AcceptChanges marks the loaded rows Unchanged, so a later Update does not treat them
			' as inserts.
			dataSet.AcceptChanges()
			' Only successful loads are cached, so a key that was not found is looked up in the
			' database again next time.
			If RcdFound60 <> 0 Then
				EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillByIDRACUNRACUNGODINA", FillMethod.FillByPrimaryKey, New String() { "IDRACUN", "RACUNGODINA" }, New Object() { iDRACUN, rACUNGODINA }, Configuration.Cache.PrettyOften)
			End If
	
		Finally
			Cleanup
		End Try
		
		Return RcdFound60 <> 0
	End Function
	
	''' <summary>
	''' Turns the Boolean from FillByIDRACUNRACUNGODINA into 0 or an exception whose message is the
	''' "inex" resource formatted with "RACUN".
	''' </summary>
	Public Overridable Function Fill(ByVal dataSet As RACUNDataSet, ByVal iDRACUN As Integer, ByVal rACUNGODINA As String) As Integer Implements IRACUNDataAdapter.Fill
		If FillByIDRACUNRACUNGODINA(dataSet, iDRACUN, rACUNGODINA) Then
			Return 0
		Else
			Throw new RACUNNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "RACUN"))
		End If
	End Function
	
	Public Overridable Function Fill(ByVal dataSet As RACUNDataSet) As Integer Implements IRACUNDataAdapter.Fill
	
		' Once GetFillParameters has been called and parameter 0 is set, this overload loads the
		' single invoice those parameters name. Parameter 0 must hold an integer IDRACUN and
		' parameter 1 the RACUNGODINA.
		If Not fillDataParameters Is Nothing AndAlso Not fillDataParameters(0).Value Is Nothing Then
			Fill(dataSet, Integer.Parse(fillDataParameters(0).Value.ToString), fillDataParameters(1).Value.ToString)	
		ElseIf Not EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "Fill", FillMethod.Fill, New String() {}, New Object() {}) Then		
			Try	
				InitializeMembers

				RACUNSet = dataSet
				
				LoadChildRacun(0, -1)
					
				dataSet.AcceptChanges()
					
				EnterpriseLibrary.Instance.GetCache().Add(dataSet, "Fill", FillMethod.Fill, New String() {}, New Object() {}, Configuration.Cache.PrettyOften)
					
			Finally
				Cleanup
			End Try
		End If
			
		Return 0	
	End Function
		
	''' <summary>
	''' Unlike the primary-key fill, this returns 0 whether or not any rows matched, and it caches
	''' an empty result too.
	''' </summary>
	Public Overridable Function FillByPARTNERRACUNIDPARTNER(ByVal dataSet As RACUNDataSet, ByVal pARTNERRACUNIDPARTNER As Integer) As Integer Implements IRACUNDataAdapter.FillByPARTNERRACUNIDPARTNER
		If EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillByPARTNERRACUNIDPARTNER", FillMethod.FillBy, New String() { "PARTNERRACUNIDPARTNER" }, New Object() { pARTNERRACUNIDPARTNER }) Then
			Return 0
		End If
		
		InitializeMembers()

		RACUNSet = dataSet
		rowRACUN = RACUNSet.RACUN.NewRACUNRow()
		
		rowRACUN.PARTNERRACUNIDPARTNER = pARTNERRACUNIDPARTNER
			
		Try
			LoadByPARTNERRACUNIDPARTNER(0, -1)
			dataSet.AcceptChanges()
			EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillByPARTNERRACUNIDPARTNER", FillMethod.FillBy, New String() { "PARTNERRACUNIDPARTNER" }, New Object() { pARTNERRACUNIDPARTNER }, Configuration.Cache.PrettyOften)
		Finally
			Cleanup
		End Try
		
		Return 0
	End Function
	
	''' <summary>
	''' startRow and maxRows go into both the cache key and the load, so each page is cached
	''' separately: startRow 20 and startRow 30 with maxRows 10 are two entries.
	''' </summary>
	Public Overridable Function FillPageByPARTNERRACUNIDPARTNER(ByVal dataSet As RACUNDataSet, ByVal pARTNERRACUNIDPARTNER As Integer, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IRACUNDataAdapter.FillPageByPARTNERRACUNIDPARTNER
		If EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillPageByPARTNERRACUNIDPARTNER", FillMethod.FillPageBy, New String() { "PARTNERRACUNIDPARTNER" }, New Object() { pARTNERRACUNIDPARTNER }, startRow, maxRows) Then
			Return 0
		End If
		
		InitializeMembers()

		RACUNSet = dataSet
		rowRACUN = RACUNSet.RACUN.NewRACUNRow()
					
		rowRACUN.PARTNERRACUNIDPARTNER = pARTNERRACUNIDPARTNER
			
		Try
			LoadByPARTNERRACUNIDPARTNER(startRow, maxRows)
			dataSet.AcceptChanges()
			EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillPageByPARTNERRACUNIDPARTNER", FillMethod.FillPageBy, New String() { "PARTNERRACUNIDPARTNER" }, New Object() { pARTNERRACUNIDPARTNER }, startRow, maxRows, Configuration.Cache.PrettyOften)		
		Finally
			Cleanup
		End Try
		
		Return 0
	End Function
	
	''' <summary>
	''' Counts bypass the cache and query the database on every call.
	''' </summary>
	Public Overridable Function GetRecordCountByPARTNERRACUNIDPARTNER(ByVal pARTNERRACUNIDPARTNER As Integer) As Integer Implements IRACUNDataAdapter.GetRecordCountByPARTNERRACUNIDPARTNER
		InitializeMembers()
		
		Try
			Return GetInternalRecordCountByPARTNERRACUNIDPARTNER(pARTNERRACUNIDPARTNER)
		Finally
			Cleanup()
		End Try
	End Function
	
	Private Function GetInternalRecordCountByPARTNERRACUNIDPARTNER(ByVal pARTNERRACUNIDPARTNER As Integer) As Integer
			connRACUNSelect1 = dsDefault.GetReadOnlyConnection()
			RACUNSelect1 = Nothing
			Try
				' NOLOCK is a SQL Server hint that reads without shared locks, so the count can
				' include rows from transactions that have not committed yet.
				cmRACUNSelect1 = connRACUNSelect1.GetCommand("SELECT COUNT(*) FROM [RACUN] (NOLOCK) WHERE [PARTNERRACUNIDPARTNER] = @PARTNERRACUNIDPARTNER ", false)
			
				' The parameter is added only to a command that has none, so a command that
				' already carries it does not get a second; SetParameter then fills slot 0 by
				' position.
				If cmRACUNSelect1.IDbCommand.Parameters.Count = 0 Then
					cmRACUNSelect1.IDbCommand.Parameters.Add(new SqlParameter("@PARTNERRACUNIDPARTNER", SqlDbType.Int))
				End If			
				cmRACUNSelect1.SetParameter(0, pARTNERRACUNIDPARTNER)
		
				RACUNSelect1 = cmRACUNSelect1.FetchData()
				' A NULL in the first column is reported as a count of 0.
				If RACUNSelect1.IsDBNull(0) Then
					GetInternalRecordCountByPARTNERRACUNIDPARTNER = 0
				Else
					GetInternalRecordCountByPARTNERRACUNIDPARTNER = RACUNSelect1.GetInt32(0)
				End If
			Finally
				' The reader is closed only if FetchData returned one, but the connection is
				' handed back to dsDefault in every case, including when an exception is thrown.
				If Not RACUNSelect1 Is Nothing Then RACUNSelect1.Close()
			
				dsDefault.CloseConnection(connRACUNSelect1)
			End Try
	End Function
		
	Public Overridable Function FillByIDIRASPRANCA(ByVal dataSet As RACUNDataSet, ByVal iDIRASPRANCA As Integer) As Integer Implements IRACUNDataAdapter.FillByIDIRASPRANCA
		If EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillByIDIRASPRANCA", FillMethod.FillBy, New String() { "IDIRASPRANCA" }, New Object() { iDIRASPRANCA }) Then
			Return 0
		End If
		
		InitializeMembers()

		RACUNSet = dataSet
		rowRACUN = RACUNSet.RACUN.NewRACUNRow()
		
		rowRACUN.IDIRASPRANCA = iDIRASPRANCA
			
		Try
			LoadByIDIRASPRANCA(0, -1)
			dataSet.AcceptChanges()
			EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillByIDIRASPRANCA", FillMethod.FillBy, New String() { "IDIRASPRANCA" }, New Object() { iDIRASPRANCA }, Configuration.Cache.PrettyOften)
		Finally
			Cleanup
		End Try
		
		Return 0
	End Function
	
	Public Overridable Function FillPageByIDIRASPRANCA(ByVal dataSet As RACUNDataSet, ByVal iDIRASPRANCA As Integer, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IRACUNDataAdapter.FillPageByIDIRASPRANCA
		If EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillPageByIDIRASPRANCA", FillMethod.FillPageBy, New String() { "IDIRASPRANCA" }, New Object() { iDIRASPRANCA }, startRow, maxRows) Then
			Return 0
		End If
		
		InitializeMembers()

		RACUNSet = dataSet
		rowRACUN = RACUNSet.RACUN.NewRACUNRow()
					
		rowRACUN.IDIRASPRANCA = iDIRASPRANCA
			
		Try
			LoadByIDIRASPRANCA(startRow, maxRows)
			dataSet.AcceptChanges()
			EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillPageByIDIRASPRANCA", FillMethod.FillPageBy, New String() { "IDIRASPRANCA" }, New Object() { iDIRASPRANCA }, startRow, maxRows, Configuration.Cache.PrettyOften)		
		Finally
			Cleanup
		End Try
		
		Return 0
	End Function
	
	Public Overridable Function GetRecordCountByIDIRASPRANCA(ByVal iDIRASPRANCA As Integer) As Integer Implements IRACUNDataAdapter.GetRecordCountByIDIRASPRANCA
		InitializeMembers()
		
		Try
			Return GetInternalRecordCountByIDIRASPRANCA(iDIRASPRANCA)
		Finally
			Cleanup()
		End Try
	End Function
	
	''' <summary>
	''' Same shape as the partner count, filtered on IDIRASPRANCA.
	''' </summary>
	Private Function GetInternalRecordCountByIDIRASPRANCA(ByVal iDIRASPRANCA As Integer) As Integer
			connRACUNSelect1 = dsDefault.GetReadOnlyConnection()
			RACUNSelect1 = Nothing
			Try
				cmRACUNSelect1 = connRACUNSelect1.GetCommand("SELECT COUNT(*) FROM [RACUN] (NOLOCK) WHERE [IDIRASPRANCA] = @IDIRASPRANCA ", false)
			
				If cmRACUNSelect1.IDbCommand.Parameters.Count = 0 Then
					cmRACUNSelect1.IDbCommand.Parameters.Add(new SqlParameter("@IDIRASPRANCA", SqlDbType.Int))
				End If			
				cmRACUNSelect1.SetParameter(0, iDIRASPRANCA)
		
				RACUNSelect1 = cmRACUNSelect1.FetchData()
				If RACUNSelect1.IsDBNull(0) Then
					GetInternalRecordCountByIDIRASPRANCA = 0
				Else
					GetInternalRecordCountByIDIRASPRANCA = RACUNSelect1.GetInt32(0)
				End If
			Finally
				If Not RACUNSelect1 Is Nothing Then RACUNSelect1.Close()
			
				dsDefault.CloseConnection(connRACUNSelect1)
			End Try
	End Function
		
	''' <summary>
	''' Unlike FillByIDRACUNRACUNGODINA, this sets only IDRACUN, uses FillMethod.FillBy, and returns
	''' 0 without checking whether anything was found.
	''' </summary>
	Public Overridable Function FillByIDRACUN(ByVal dataSet As RACUNDataSet, ByVal iDRACUN As Integer) As Integer Implements IRACUNDataAdapter.FillByIDRACUN
		If EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillByIDRACUN", FillMethod.FillBy, New String() { "IDRACUN" }, New Object() { iDRACUN }) Then
			Return 0
		End If
		
		InitializeMembers()

		RACUNSet = dataSet
		rowRACUN = RACUNSet.RACUN.NewRACUNRow()
		
		rowRACUN.IDRACUN = iDRACUN
			
		Try
			LoadByIDRACUN(0, -1)
			dataSet.AcceptChanges()
			EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillByIDRACUN", FillMethod.FillBy, New String() { "IDRACUN" }, New Object() { iDRACUN }, Configuration.Cache.PrettyOften)
		Finally
			Cleanup
		End Try
		
		Return 0
	End Function
	
	Public Overridable Function FillPageByIDRACUN(ByVal dataSet As RACUNDataSet, ByVal iDRACUN As Integer, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IRACUNDataAdapter.FillPageByIDRACUN
		If EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillPageByIDRACUN", FillMethod.FillPageBy, New String() { "IDRACUN" }, New Object() { iDRACUN }, startRow, maxRows) Then
			Return 0
		End If
		
		InitializeMembers()

		RACUNSet = dataSet
		rowRACUN = RACUNSet.RACUN.NewRACUNRow()
					
		rowRACUN.IDRACUN = iDRACUN
			
		Try
			LoadByIDRACUN(startRow, maxRows)
			dataSet.AcceptChanges()
			EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillPageByIDRACUN", FillMethod.FillPageBy, New String() { "IDRACUN" }, New Object() { iDRACUN }, startRow, maxRows, Configuration.Cache.PrettyOften)		
		Finally
			Cleanup
		End Try
		
		Return 0
	End Function
	
	Public Overridable Function GetRecordCountByIDRACUN(ByVal iDRACUN As Integer) As Integer Implements IRACUNDataAdapter.GetRecordCountByIDRACUN
		InitializeMembers()
		
		Try
			Return GetInternalRecordCountByIDRACUN(iDRACUN)
		Finally
			Cleanup()
		End Try
	End Function
	
	Private Function GetInternalRecordCountByIDRACUN(ByVal iDRACUN As Integer) As Integer
			connRACUNSelect1 = dsDefault.GetReadOnlyConnection()
			RACUNSelect1 = Nothing
			Try
				cmRACUNSelect1 = connRACUNSelect1.GetCommand("SELECT COUNT(*) FROM [RACUN] (NOLOCK) WHERE [IDRACUN] = @IDRACUN ", false)
			
				If cmRACUNSelect1.IDbCommand.Parameters.Count = 0 Then
					cmRACUNSelect1.IDbCommand.Parameters.Add(new SqlParameter("@IDRACUN", SqlDbType.Int))
				End If			
				cmRACUNSelect1.SetParameter(0, iDRACUN)
		
				RACUNSelect1 = cmRACUNSelect1.FetchData()
				If RACUNSelect1.IsDBNull(0) Then
					GetInternalRecordCountByIDRACUN = 0
				Else
					GetInternalRecordCountByIDRACUN = RACUNSelect1.GetInt32(0)
				End If
			Finally
				If Not RACUNSelect1 Is Nothing Then RACUNSelect1.Close()
			
				dsDefault.CloseConnection(connRACUNSelect1)
			End Try
	End Function
		
		
	''' <summary>
	''' A typed set is filled directly. Any other set gets a fresh RACUNDataSet loaded and merged
	''' into it, which leaves RACUNSet pointing at that temporary set.
	''' </summary>
	Public Overridable Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, IRACUNDataAdapter.Fill
		RACUNSet = TryCast(dataSet, RACUNDataSet)
		If Not RACUNSet Is Nothing Then
			Return Fill(RACUNSet)
		Else
			RACUNSet = new RACUNDataSet()
			
			Fill(RACUNSet)
		
			dataSet.Merge(RACUNSet)
			
			Return 0
		End If
	End Function

    ''' <summary>
    ''' Paged form of the whole-set load; it ignores fillDataParameters and caches by startRow and
    ''' maxRows.
    ''' </summary>
    Public Overridable Function FillPage(ByVal dataSet As RACUNDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IRACUNDataAdapter.FillPage
    	If Not EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillPage", FillMethod.FillPage, New String() {}, New Object() {}, startRow, maxRows) Then    	
			InitializeMembers

			RACUNSet = dataSet
						
			Try	
							
				LoadChildRacun(startRow, maxRows)
					
				dataSet.AcceptChanges()
				EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillPage", FillMethod.FillPage, New String() {}, New Object() {}, startRow, maxRows, Configuration.Cache.PrettyOften)				
			Finally
				Cleanup
			End Try			      
        End If		
        Return 0
    End Function

	Public Overridable Function GetRecordCount() As Integer Implements IRACUNDataAdapter.GetRecordCount
		InitializeMembers()
		
		Try
			Return GetInternalRecordCount()
		Finally
			Cleanup()
		End Try
	End Function
	
	Private Function GetInternalRecordCount() As Integer
			connRACUNSelect2 = dsDefault.GetReadOnlyConnection()
			RACUNSelect2 = Nothing
			Try
				' Has no WHERE clause and no parameters, so it counts every row of RACUN.
				cmRACUNSelect2 = connRACUNSelect2.GetCommand("SELECT COUNT(*) FROM [RACUN] (NOLOCK) ", false)
		
				RACUNSelect2 = cmRACUNSelect2.FetchData()
				If RACUNSelect2.IsDBNull(0) Then
					GetInternalRecordCount = 0
				Else
					GetInternalRecordCount = RACUNSelect2.GetInt32(0)
				End If
			Finally
				If Not RACUNSelect2 Is Nothing Then RACUNSelect2.Close()
			
				dsDefault.CloseConnection(connRACUNSelect2)
			End Try
	End Function


    ''' <summary>
    ''' The same array is returned on each call, so Values a caller sets on it are what
    ''' Fill(RACUNDataSet) reads later: index 0 is IDRACUN, index 1 is RACUNGODINA.
    ''' </summary>
    Public Overridable Function GetFillParameters() As IDataParameter() Implements IDataAdapter.GetFillParameters
        If fillDataParameters Is Nothing Then
	        fillDataParameters = New SqlParameter() { New SqlParameter("IDRACUN", SqlDbType.Int),
															 New SqlParameter("RACUNGODINA", SqlDbType.NVarChar)}			
	    End If
	    Return fillDataParameters
    End Function

	Public Overridable Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, IRACUNDataAdapter.Update
		InitializeMembers()
	
		' The read-write connection is obtained before the data set type is checked, and Cleanup
		' runs on both the typed and the untyped path.
		connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
		
		RACUNSet = TryCast(dataSet, RACUNDataSet)
		
		If Not RACUNSet Is Nothing Then
			Try
				connDefault.BeginTransaction()
				
				' All changed rows are saved in one transaction, so a failure on any row rolls
				' back the rows saved before it.
				For Each row As RACUNDataSet.RACUNRow In RACUNSet.RACUN
					rowRACUN = row
					' Unchanged rows are skipped and never reach ReadRowRacun.
					If Helpers.IsRowChanged(rowRACUN) Then
					
						' This must run before the branch below, because _Gxremove is read right
						' after it.
						ReadRowRacun()
						
					    If rowRACUN.RowState = DataRowState.Added Then
					        InsertRacun
					    Else
					    	If _Gxremove = true
					    		Delete
					    		
					    	Else
				            	UpdateRacun
				            End If 
				    	End If
			    	End If
				    
				Next
				connDefault.Commit()
				' The cache is updated after Commit and before AcceptChanges, while the row states
				' still show what changed.
				EnterpriseLibrary.Instance.GetCache().Update(RACUNSet, Configuration.Cache.PrettyOften)
				' AcceptChanges runs only after Commit; on a rollback the rows keep their changed
				' states, so the same data set can be submitted again.
				dataSet.AcceptChanges()
			Catch ex As Exception
				' The transaction is rolled back before the exception is rethrown, and Cleanup
				' runs after either path.
				connDefault.Rollback()
				
				Throw ex
			Finally
				Cleanup()
			End Try
		Else
			' A Nothing or untyped dataSet ends here, before any transaction is opened.
			Cleanup()
			Throw new ArgumentException(resourceManager.GetString("nulldset"))
		End If
		
		Return 0
	End Function

    ''' <summary>
    ''' Loads the currently selected Racun1 row.
    ''' </summary>
	Private Sub LoadRowRacun1()
        OnLoadActionsRacun1
		AddRowRacun1
	End Sub

    ''' <summary>
    ''' Captures the mode and the original values of rowRACUN1 before it is saved, and replaces a
    ''' deleted row with a readable clone.
    ''' </summary>
    Private Sub ReadRowRacun1()
        Gx_mode = Vallevan.Utils.Mode.FromRowState(rowRACUN1.RowState)

		If Not (rowRACUN1.RowState = DataRowState.Added) Then  
           ' ADO.NET throws when the Original version of an Added row is read, hence the Else
           ' branch with current values. The Insert formula in StandaloneModalRacun1 does not use
           ' m__iznosPrevious, so Added rows need no original amount.
           m__iznosPrevious = rowRACUN1("iznos", DataRowVersion.Original)
           m__pdvstavkePrevious = rowRACUN1("pdvstavke", DataRowVersion.Original)
		   m__cijenaproizvodaOriginal = rowRACUN1("cijenaproizvoda", DataRowVersion.Original)
           m__nabavnaproizvodaOriginal = rowRACUN1("nabavnaproizvoda", DataRowVersion.Original)
           m__KOLICINAPROIZVODAOriginal = rowRACUN1("KOLICINAPROIZVODA", DataRowVersion.Original)
           m__rabatOriginal = rowRACUN1("rabat", DataRowVersion.Original)
           m__IDPROIZVODOriginal = rowRACUN1("IDPROIZVOD", DataRowVersion.Original)
           m__TKOJEODRADIOIDDJELATNIKOriginal = rowRACUN1("TKOJEODRADIOIDDJELATNIK", DataRowVersion.Original)
		Else
           m__cijenaproizvodaOriginal = rowRACUN1("cijenaproizvoda")
           m__nabavnaproizvodaOriginal = rowRACUN1("nabavnaproizvoda")
           m__KOLICINAPROIZVODAOriginal = rowRACUN1("KOLICINAPROIZVODA")
           m__rabatOriginal = rowRACUN1("rabat")
           m__IDPROIZVODOriginal = rowRACUN1("IDPROIZVOD")
           m__TKOJEODRADIOIDDJELATNIKOriginal = rowRACUN1("TKOJEODRADIOIDDJELATNIK")
		End If

		' A Deleted row's current values cannot be read in ADO.NET, so rowRACUN1 is replaced by
		' the copy CloneOriginalDataRow returns, and later code reads that copy rather than the
		' table row.
		_Gxremove73 = (rowRACUN1.RowState = DataRowState.Deleted)
		If _Gxremove73 Then
			rowRACUN1 = DirectCast(DataSetUtil.CloneOriginalDataRow(rowRACUN1), RACUNDataSet.RACUN1Row)
		End If
    End Sub

    ''' <summary>
    ''' Adjusts rowRACUN.ukupaniznos for one RACUN1 change, starting from m__ukupaniznosPrevious;
    ''' any other mode leaves the total untouched.
    ''' </summary>
    Private Sub StandaloneModalRacun1()
		If Gx_mode = StatementType.Insert Then   
			' Insert: with a starting total of 100 and a new iznos of 30, the total becomes 130.
			rowRACUN.ukupaniznos = m__ukupaniznosPrevious + rowRACUN1.iznos
		End If
	
		If Gx_mode = StatementType.Update Then   
			' Update: if iznos changes from 30 to 45 on a total of 100, the result is 100 + 45 -
			' 30 = 115.
			rowRACUN.ukupaniznos = (m__ukupaniznosPrevious + rowRACUN1.iznos) - m__iznosPrevious
		End If
	
		If Gx_mode = StatementType.Delete Then   
			' Delete: a total of 100 less the original 30 gives 70; only stored previous values
			' are used, since rowRACUN1 may be the clone here.
			rowRACUN.ukupaniznos = m__ukupaniznosPrevious - m__iznosPrevious
		End If
    End Sub

    #End Region

End Class
