' Loads IRASPRANCA records from an open select reader into the typed IRASPRANCADataSet and
' declares the event and exception types this adapter uses. LoadChildIraspranca and each LoadBy
' method first start a scan (ScanStartIraspranca or a ScanBy method), then call
' LoadDataIraspranca. LoadDataIraspranca copies the current reader row into rowIRASPRANCA through
' ScanLoadIraspranca, hands it to LoadRowIraspranca, creates a fresh row and advances with
' ScanNextIraspranca. The shared flag RcdFound8 tells whether a current record exists, and
' rowIRASPRANCA is the row every step fills. ScanEndIraspranca then closes the reader and its
' connection.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Resources

Imports Vallevan
Imports Vallevan.Data

Imports Vallevan.Caching

Partial Public Class IRASPRANCADataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter
	Implements IIRASPRANCADataAdapter
	
	#Region "Generated typed dataSets"
	
	#End Region
	
	#Region "IRASPRANCA Events"
	
	''' <summary>
	''' The check reads the hidden backing field that Visual Basic creates for the event, so the
	''' event is raised only when a handler is attached.
	''' </summary>
	Private Sub OnIRASPRANCAUpdated(ByVal e As IRASPRANCAEventArgs)
		If Not (IRASPRANCAUpdatedEvent Is Nothing) Then
			RaiseEvent IRASPRANCAUpdated(Me, e)
		End If
	End Sub
	
	''' <summary>
	''' Raised through AfterConfirmIraspranca with the row and the current Gx_mode, so handlers see
	''' the row as it stands before it is written.
	''' </summary>
	Private Sub OnIRASPRANCAUpdating(ByVal e As IRASPRANCAEventArgs)
		If Not (IRASPRANCAUpdatingEvent Is Nothing) Then
			RaiseEvent IRASPRANCAUpdating(Me, e)
		End If
	End Sub
	
	#End Region
	
	#Region "Cleanup function"
	
	''' <summary>
	''' Disposes dsDefault, the object that the scan and load methods read from and close
	''' connections through, so this adapter should not load data after this call.
	''' </summary>
	Protected Sub Cleanup()
		dsDefault.Dispose()
	End Sub
	
	#End Region
	
	#Region "Initialize"
	
	''' <summary>
	''' Resets the per-operation state before a load: no record found, the remove and condition
	''' flags cleared, and the SQL buffer emptied.
	''' </summary>
	Private Sub Initialize()
		
		'BEGIN Initialize
		
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		' Zero means no current record, so LoadDataIraspranca skips reading unless a scan sets
		' this flag again.
		RcdFound8 = 0
		_Gxremove = False
		' Each original-value field gets a new empty Object rather than Nothing.
		m__OPISIRASPRANCAOriginal = New Object
		m__IDORGJEDOriginal = New Object
		m__IDMJESTOTROSKAOriginal = New Object
		m__IDTIPIRAOriginal = New Object
		m__IDKONTAPDVIDKONTOOriginal = New Object
		m__IDKONTAPOTRAZIVANJAIDKONTOOriginal = New Object
		m__IDKONTAPRIHODAIDKONTOOriginal = New Object
		m__STRANAPDVIDSTRANAOriginal = New Object
		m__STRANAPOTRAZIVANJEIDSTRANAOriginal = New Object
		m__STRANAPRIHODIDSTRANAOriginal = New Object
		_Condition = False
		
		'END Initialize
		
		scmdbuf = ""
		' An explicitly assigned Transaction takes precedence; otherwise the transaction stored in
		' this thread's "_Vallevan_Transaction" slot is used. Thread data slots are per thread, so
		' one set on another thread is not seen.
		If Transaction Is Nothing Then
			Transaction = CType(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("_Vallevan_Transaction")), System.Data.IDbTransaction)
		End If
	End Sub
	
	#End Region
	
	#Region "Scan functions"
	
	#Region "Scan for Iraspranca"
	
	''' <summary>
	''' Copies the reader's current row into rowIRASPRANCA by column position, so these ordinals
	''' must match the column order of the select behind IRASPRANCASelect5. If the reader has no
	''' more rows, RcdFound8 and the row are left unchanged, which lets the caller's check on
	''' RcdFound8 stop the load.
	''' </summary>
	Private Sub ScanLoadIraspranca()
		'BEGIN ScanLoadIraspranca
		
		Gx_mode = StatementType.Select
		' Gx_mode is set to Select even when no row is found, so later events report a select-mode
		' statement.
		If cmIRASPRANCASelect5.HasMoreRows Then
			RcdFound8 = 1
			' Ordinals 0 to 10 hold the key, description and the looked-up names of the related
			' accounts, sides, org unit, cost centre and type. Ordinals 11 to 19 hold the
			' foreign-key values.
			rowIRASPRANCA("IDIRASPRANCA") = dsDefault.Db.GetInt32(IRASPRANCASelect5, 0)
			rowIRASPRANCA("OPISIRASPRANCA") = dsDefault.Db.GetString(IRASPRANCASelect5, 1)
			rowIRASPRANCA("IDKONTAPDVNAZIVKONTO") = dsDefault.Db.GetString(IRASPRANCASelect5, 2)
			rowIRASPRANCA("STRANAPDVNAZIVSTRANE") = dsDefault.Db.GetString(IRASPRANCASelect5, 3)
			rowIRASPRANCA("IDKONTAPOTRAZIVANJANAZIVKONTO") = dsDefault.Db.GetString(IRASPRANCASelect5, 4)
			rowIRASPRANCA("STRANAPOTRAZIVANJENAZIVSTRANE") = dsDefault.Db.GetString(IRASPRANCASelect5, 5)
			rowIRASPRANCA("IDKONTAPRIHODANAZIVKONTO") = dsDefault.Db.GetString(IRASPRANCASelect5, 6)
			rowIRASPRANCA("STRANAPRIHODNAZIVSTRANE") = dsDefault.Db.GetString(IRASPRANCASelect5, 7)
			' Only the org unit and cost centre names are right-trimmed, so trailing blanks from
			' fixed-width columns do not reach the row. The other strings are stored as read.
			rowIRASPRANCA("NAZIVORGJED") = Vallevan.Utils.StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(IRASPRANCASelect5, 8))
			rowIRASPRANCA("NAZIVMJESTOTROSKA") = Vallevan.Utils.StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(IRASPRANCASelect5, 9))
			rowIRASPRANCA("NAZIVTIPIRA") = dsDefault.Db.GetString(IRASPRANCASelect5, 10)
			rowIRASPRANCA("IDORGJED") = dsDefault.Db.GetInt32(IRASPRANCASelect5, 11)
			rowIRASPRANCA("IDMJESTOTROSKA") = dsDefault.Db.GetInt32(IRASPRANCASelect5, 12)
			rowIRASPRANCA("IDTIPIRA") = dsDefault.Db.GetInt32(IRASPRANCASelect5, 13)
			rowIRASPRANCA("IDKONTAPDVIDKONTO") = dsDefault.Db.GetString(IRASPRANCASelect5, 14)
			rowIRASPRANCA("IDKONTAPOTRAZIVANJAIDKONTO") = dsDefault.Db.GetString(IRASPRANCASelect5, 15)
			rowIRASPRANCA("IDKONTAPRIHODAIDKONTO") = dsDefault.Db.GetString(IRASPRANCASelect5, 16)
			rowIRASPRANCA("STRANAPDVIDSTRANA") = dsDefault.Db.GetInt32(IRASPRANCASelect5, 17)
			rowIRASPRANCA("STRANAPOTRAZIVANJEIDSTRANA") = dsDefault.Db.GetInt32(IRASPRANCASelect5, 18)
			rowIRASPRANCA("STRANAPRIHODIDSTRANA") = dsDefault.Db.GetInt32(IRASPRANCASelect5, 19)
			' Ordinals 2 to 10 are written a second time into the same columns with the same
			' values, so the row ends up as the first block left it.
			rowIRASPRANCA("IDKONTAPDVNAZIVKONTO") = dsDefault.Db.GetString(IRASPRANCASelect5, 2)
			rowIRASPRANCA("STRANAPDVNAZIVSTRANE") = dsDefault.Db.GetString(IRASPRANCASelect5, 3)
			rowIRASPRANCA("IDKONTAPOTRAZIVANJANAZIVKONTO") = dsDefault.Db.GetString(IRASPRANCASelect5, 4)
			rowIRASPRANCA("STRANAPOTRAZIVANJENAZIVSTRANE") = dsDefault.Db.GetString(IRASPRANCASelect5, 5)
			rowIRASPRANCA("IDKONTAPRIHODANAZIVKONTO") = dsDefault.Db.GetString(IRASPRANCASelect5, 6)
			rowIRASPRANCA("STRANAPRIHODNAZIVSTRANE") = dsDefault.Db.GetString(IRASPRANCASelect5, 7)
			rowIRASPRANCA("NAZIVORGJED") = Vallevan.Utils.StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(IRASPRANCASelect5, 8))
			rowIRASPRANCA("NAZIVMJESTOTROSKA") = Vallevan.Utils.StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(IRASPRANCASelect5, 9))
			rowIRASPRANCA("NAZIVTIPIRA") = dsDefault.Db.GetString(IRASPRANCASelect5, 10)
		End If
		
		'END ScanLoadIraspranca
		
	End Sub
	
	''' <summary>
	''' Closes the reader before releasing its connection. LoadDataIraspranca calls this whether or
	''' not any row was found.
	''' </summary>
	Private Sub ScanEndIraspranca()
		'BEGIN ScanEndIraspranca
		
		IRASPRANCASelect5.Close()
		dsDefault.CloseConnection(connIRASPRANCASelect5)
		
		'END ScanEndIraspranca
		
	End Sub
	
	#End Region
	
	#End Region
	
	#Region "After Confirm functions"
	
	''' <summary>
	''' The event args are built inline and dropped after the call, so a handler that assigns e.Row
	''' changes only the args, not rowIRASPRANCA.
	''' </summary>
	Private Sub AfterConfirmIraspranca()
		'BEGIN AfterConfirmIraspranca
		
		OnIRASPRANCAUpdating(New IRASPRANCAEventArgs(rowIRASPRANCA, Gx_mode))
		
		'END AfterConfirmIraspranca
		
	End Sub
	
	#End Region
	
	#Region "CreateNewRow functions"
	
	''' <summary>
	''' NewIRASPRANCARow creates a row with the table's schema that stays detached until
	''' AddRowIraspranca adds it to the table.
	''' </summary>
	Private Sub CreateNewRowIraspranca()
		'BEGIN CreateNewRowIraspranca
		
		rowIRASPRANCA = IRASPRANCASet.IRASPRANCA.NewIRASPRANCARow
		
		'END CreateNewRowIraspranca
		
	End Sub
	
	#End Region
	
	#Region "LoadChild functions"
	
	''' <summary>
	''' The row is created before the scan starts so that ScanLoadIraspranca has a target to fill.
	''' </summary>
	Private Sub LoadChildIraspranca(ByVal startRow As Integer, ByVal maxRows As Integer)
		
		CreateNewRowIraspranca()
		ScanStartIraspranca(startRow, maxRows)
		LoadDataIraspranca(maxRows)
		
	End Sub
	
	#End Region
	
	#Region "LoadData functions"
	
	''' <summary>
	''' Reads at most maxRows records. Only the first is filled here by ScanLoadIraspranca; later
	''' rows depend on ScanNextIraspranca. For example, with maxRows = 3 and five matching records,
	''' the loop runs three times and ends when rowsRetrieved reaches 3. A maxRows of 0 loads
	''' nothing. A negative maxRows never equals the counter, so only RcdFound8 ends the loop.
	''' </summary>
	Private Sub LoadDataIraspranca(ByVal maxRows As Integer)
		
		' BeginLoadData suspends notifications, index upkeep and constraint checks during the bulk
		' load. EndLoadData turns them back on, and any constraint violation in the loaded rows
		' surfaces there.
		IRASPRANCASet.IRASPRANCA.BeginLoadData()
		Dim rowsRetrieved As Integer = 0
		If RcdFound8 <> 0 Then
			ScanLoadIraspranca()
			While (RcdFound8 <> 0) AndAlso rowsRetrieved <> maxRows
				rowsRetrieved = rowsRetrieved + 1
				LoadRowIraspranca()
				' A new row is created after each one is handed off, so the next scan step never
				' overwrites a row that was already loaded.
				CreateNewRowIraspranca()
				ScanNextIraspranca()
			End While
		End If
		' Runs after the loop whether or not rows were found, so the reader and its connection are
		' closed on an empty result too.
		ScanEndIraspranca()
		IRASPRANCASet.IRASPRANCA.EndLoadData()
		
	End Sub
	
	#End Region
	
	#Region "LoadBy functions"
	
	''' <summary>
	''' Unlike LoadChildIraspranca, the LoadBy methods do not create a row first. They rely on
	''' rowIRASPRANCA already holding one before the scan fills it.
	''' </summary>
	Private Sub LoadBySTRANAPDVIDSTRANA(ByVal startRow As Integer, ByVal maxRows As Integer)
		
		ScanBySTRANAPDVIDSTRANA(startRow, maxRows)
		LoadDataIraspranca(maxRows)
		
	End Sub
	
	Private Sub LoadBySTRANAPOTRAZIVANJEIDSTRANA(ByVal startRow As Integer, ByVal maxRows As Integer)
		
		ScanBySTRANAPOTRAZIVANJEIDSTRANA(startRow, maxRows)
		LoadDataIraspranca(maxRows)
		
	End Sub
	
	Private Sub LoadBySTRANAPRIHODIDSTRANA(ByVal startRow As Integer, ByVal maxRows As Integer)
		
		ScanBySTRANAPRIHODIDSTRANA(startRow, maxRows)
		LoadDataIraspranca(maxRows)
		
	End Sub
	
	Private Sub LoadByIDTIPIRA(ByVal startRow As Integer, ByVal maxRows As Integer)
		
		ScanByIDTIPIRA(startRow, maxRows)
		LoadDataIraspranca(maxRows)
		
	End Sub
	
	Private Sub LoadByIDMJESTOTROSKA(ByVal startRow As Integer, ByVal maxRows As Integer)
		
		ScanByIDMJESTOTROSKA(startRow, maxRows)
		LoadDataIraspranca(maxRows)
		
	End Sub
	
	Private Sub LoadByIDKONTAPDVIDKONTO(ByVal startRow As Integer, ByVal maxRows As Integer)
		
		ScanByIDKONTAPDVIDKONTO(startRow, maxRows)
		LoadDataIraspranca(maxRows)
		
	End Sub
	
	Private Sub LoadByIDKONTAPOTRAZIVANJAIDKONTO(ByVal startRow As Integer, ByVal maxRows As Integer)
		
		ScanByIDKONTAPOTRAZIVANJAIDKONTO(startRow, maxRows)
		LoadDataIraspranca(maxRows)
		
	End Sub
	
	Private Sub LoadByIDKONTAPRIHODAIDKONTO(ByVal startRow As Integer, ByVal maxRows As Integer)
		
		ScanByIDKONTAPRIHODAIDKONTO(startRow, maxRows)
		LoadDataIraspranca(maxRows)
		
	End Sub
	
	Private Sub LoadByIDORGJED(ByVal startRow As Integer, ByVal maxRows As Integer)
		
		ScanByIDORGJED(startRow, maxRows)
		LoadDataIraspranca(maxRows)
		
	End Sub
	
	#End Region
	
	#Region "AddRow function"
	
	''' <summary>
	''' Attaches the current detached row to the IRASPRANCA table. Adding the same row object twice
	''' would fail, which is why a new row is created after each load.
	''' </summary>
	Private Sub AddRowIraspranca()
		'BEGIN AddRowIraspranca
		
		IRASPRANCASet.IRASPRANCA.AddIRASPRANCARow(rowIRASPRANCA)
		
		'END AddRowIraspranca
		
	End Sub
	
	#End Region
	
	#Region "Nested classes"
	
	''' <summary>
	''' Carries the affected row and the statement kind to Updating and Updated handlers.
	''' </summary>
	Public Class IRASPRANCAEventArgs
		Inherits EventArgs
		
		''' <summary>
		''' The fields are public, so the statement kind can be changed directly even though the
		''' StatementType property is read-only.
		''' </summary>
		Public _statementType As StatementType
		Public _dataRow As IRASPRANCADataSet.IRASPRANCARow
		
		Public Sub New(ByVal row As IRASPRANCADataSet.IRASPRANCARow, ByVal statementType As StatementType)
			Me._dataRow = row
			Me._statementType = statementType
		End Sub
		
		Public ReadOnly Property StatementType() As StatementType
			Get
				Return Me._statementType
			End Get
		End Property
		
		Public Property Row() As IRASPRANCADataSet.IRASPRANCARow
			Get
				Return Me._dataRow
			End Get
			Set(ByVal Value As IRASPRANCADataSet.IRASPRANCARow)
				Me._dataRow = Value
			End Set
		End Property
		
	End Class
	
	''' <summary>
	''' Each exception type here has the usual four constructors. The protected one takes
	''' SerializationInfo, so the exception can be rebuilt after serialization, for example when it
	''' crosses a remoting boundary from this MarshalByRefObject adapter.
	''' </summary>
	<Serializable()> _
	Public Class IRASPRANCANotFoundException
		Inherits DataNotFoundException
		
		Public Sub New()
			MyBase.New()
		End Sub
		
		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
		
		Public Sub New(ByVal message As String, ByVal inner As System.Exception)
			MyBase.New(message, inner)
		End Sub
		
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	
	''' <summary>
	''' Thrown for a missing account reference; the row holds three such keys, for the VAT,
	''' receivable and revenue accounts.
	''' </summary>
	<Serializable()> _
	Public Class KONTOForeignKeyNotFoundException
		Inherits Vallevan.ForeignKeyNotFoundException
		
		Public Sub New()
			MyBase.New()
		End Sub
		
		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
		
		Public Sub New(ByVal message As String, ByVal inner As System.Exception)
			MyBase.New(message, inner)
		End Sub
		
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	
	''' <summary>
	''' Covers the three side references: VAT, receivable and revenue.
	''' </summary>
	<Serializable()> _
	Public Class STRANAKNJIZENJAForeignKeyNotFoundException
		Inherits Vallevan.ForeignKeyNotFoundException
		
		Public Sub New()
			MyBase.New()
		End Sub
		
		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
		
		Public Sub New(ByVal message As String, ByVal inner As System.Exception)
			MyBase.New(message, inner)
		End Sub
		
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	
	''' <summary>
	''' Signals a missing IDORGJED reference.
	''' </summary>
	<Serializable()> _
	Public Class ORGJEDForeignKeyNotFoundException
		Inherits Vallevan.ForeignKeyNotFoundException
		
		Public Sub New()
			MyBase.New()
		End Sub
		
		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
		
		Public Sub New(ByVal message As String, ByVal inner As System.Exception)
			MyBase.New(message, inner)
		End Sub
		
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	
	''' <summary>
	''' Signals a missing IDMJESTOTROSKA reference.
	''' </summary>
	<Serializable()> _
	Public Class MJESTOTROSKAForeignKeyNotFoundException
		Inherits Vallevan.ForeignKeyNotFoundException
		
		Public Sub New()
			MyBase.New()
		End Sub
		
		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
		
		Public Sub New(ByVal message As String, ByVal inner As System.Exception)
			MyBase.New(message, inner)
		End Sub
		
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	
	''' <summary>
	''' Signals a missing IDTIPIRA reference.
	''' </summary>
	<Serializable()> _
	Public Class TIPIRAForeignKeyNotFoundException
		Inherits Vallevan.ForeignKeyNotFoundException
		
		Public Sub New()
			MyBase.New()
		End Sub
		
		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
		
		Public Sub New(ByVal message As String, ByVal inner As System.Exception)
			MyBase.New(message, inner)
		End Sub
		
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	
	''' <summary>
	''' Derives from the library's DataLockedException, so callers that catch the general type also
	''' catch this one.
	''' </summary>
	<Serializable()> _
	Public Class IRASPRANCADataLockedException
		Inherits DataLockedException
		
		Public Sub New()
			MyBase.New()
		End Sub
		
		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
		
		Public Sub New(ByVal message As String, ByVal inner As System.Exception)
			MyBase.New(message, inner)
		End Sub
		
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	
	''' <summary>
	''' Derives from DataChangedException, so general handlers for changed data also catch this one.
	''' </summary>
	<Serializable()> _
	Public Class IRASPRANCADataChangedException
		Inherits DataChangedException
		
		Public Sub New()
			MyBase.New()
		End Sub
		
		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
		
		Public Sub New(ByVal message As String, ByVal inner As System.Exception)
			MyBase.New(message, inner)
		End Sub
		
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	
	''' <summary>
	''' Derives from DuplicateKeyException and is specific to IRASPRANCA keys.
	''' </summary>
	<Serializable()> _
	Public Class IRASPRANCADuplicateKeyException
		Inherits DuplicateKeyException
		
		Public Sub New()
			MyBase.New()
		End Sub
		
		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
		
		Public Sub New(ByVal message As String, ByVal inner As System.Exception)
			MyBase.New(message, inner)
		End Sub
		
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	
	''' <summary>
	''' Derives from InvalidDeleteException and is named for RACUN, which points to a delete blocked
	''' by dependent RACUN records.
	''' </summary>
	<Serializable()> _
	Public Class RACUNInvalidDeleteException
		Inherits InvalidDeleteException
		
		Public Sub New()
			MyBase.New()
		End Sub
		
		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
		
		Public Sub New(ByVal message As String, ByVal inner As System.Exception)
			MyBase.New(message, inner)
		End Sub
		
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	
	''' <summary>
	''' Its signature matches the (Me, e) pair passed by the RaiseEvent calls in OnIRASPRANCAUpdated
	''' and OnIRASPRANCAUpdating.
	''' </summary>
	Public Delegate Sub IRASPRANCAUpdateEventHandler(ByVal sender As Object, ByVal e As IRASPRANCAEventArgs)
	
	#End Region
	
	#Region "Private declarations"
	
	#End Region
	
End Class
