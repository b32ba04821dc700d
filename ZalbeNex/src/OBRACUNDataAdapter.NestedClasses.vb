' Part of OBRACUNDataAdapter: it resets the adapter's per-record state and holds the nested types
' the adapter uses to report row events and failures. Initialize sets the RcdFound counters to
' zero and the _Gxremove and _Condition flags to False. It gives each Original holder a fresh
' placeholder object, clears the command buffer and, last, may take an IDbTransaction from the
' current thread. The EventArgs classes pair one typed OBRACUNDataSet row with the
' System.Data.StatementType of the operation on it, one class per row type from OBRACUNRow to
' OBRACUN8Row. The exception classes derive from Vallevan base exceptions, so a caller can catch a
' whole category through the base type or one table or reference through the specific type.
Imports System.Data.SqlTypes
Imports System.Data.SqlClient


Imports Vallevan
Imports Vallevan.Security.Cryptography
Imports Vallevan.Parameters

Partial Public Class OBRACUNDataAdapter
	Inherits System.MarshalByRefObject
	Implements System.Data.IDataAdapter, IOBRACUNDataAdapter

	''' <summary>
	''' Sets every piece of per-record state to a known starting value. The fields are reset in
	''' groups, each made of one RcdFound counter, usually one _Gxremove flag, and that group's
	''' Original holders. The transaction lookup runs after all the field resets.
	''' </summary>
	Private Sub Initialize()
		' resourceManager is taken from ResourceManager.Instance each time Initialize runs rather
		' than being built here.
		Me.resourceManager = Vallevan.Utils.ResourceManager.Instance
		' Counters start at 0 and flags at False, so if Initialize runs again nothing from an
		' earlier record carries over.
		Me.RcdFound79 = 0
		Me._Gxremove = False
		' Each Original holder gets its own new Object instead of Nothing. Such an instance is
		' reference-equal only to itself, so it cannot match any value read from a row, Nothing or
		' DBNull.Value until a real value replaces it.
		Me.m__OSNOVICADRUGIDOHODAKODBITAKOriginal = New Object()
		Me.m__OBRACUNATODRUGIDOHODAKODBITAKOriginal = New Object()
		' The numeric suffixes on flags and counters follow no single order: _Gxremove273 is reset
		' in the same group as RcdFound87, and _Gxremove266 in the same group as RcdFound86.
		Me._Gxremove273 = False
		Me.RcdFound87 = 0
		' Five holders belong to the RcdFound87 group; a new column in that group needs its own
		' holder reset here as well.
		Me.m__PRETHODNEBRUTOOriginal = New Object()
		Me.m__PRETHODNEDOPRINOSIIZOriginal = New Object()
		Me.m__PRETHODNEPOREZIOriginal = New Object()
		Me.m__PRETHODNEPRIREZIOriginal = New Object()
		Me.m__PRETHODNEOOOriginal = New Object()
		Me._Gxremove266 = False
		Me.RcdFound86 = 0
		' The RcdFound86 group has a single Original holder.
		Me.m__OBRACUNATAOLAKSICAOriginal = New Object()
		Me._Gxremove245 = False
		Me.RcdFound85 = 0
		' The largest group: seventeen holders from OBRACUNATAOBUSTAVA to IDVALUTA, reset together
		' with RcdFound85 and _Gxremove245.
		Me.m__OBRACUNATAOBUSTAVAOriginal = New Object()
		Me.m__POSTOTAKOBUSTAVEOriginal = New Object()
		Me.m__IZNOSOBUSTAVEOriginal = New Object()
		Me.m__BROJRATAOBUSTAVEOriginal = New Object()
		Me.m__IZNOSUVALUTIOriginal = New Object()
		Me.m__VECOTPLACENOBROJRATAOriginal = New Object()
		Me.m__VECOTPLACENOUKUPNIIZNOSOriginal = New Object()
		Me.m__UKUPNIZNOSKREDITAOriginal = New Object()
		Me.m__MOOBUSTAVAUNIQUEOBROriginal = New Object()
		Me.m__POOBUSTAVAUNIQUEOBROriginal = New Object()
		Me.m__MZOBUSTAVAUNIQUEOBROriginal = New Object()
		Me.m__PZOBUSTAVAUNIQUEOBROriginal = New Object()
		Me.m__SIFRAOPISAPLACANJAUNIQUEOBROriginal = New Object()
		Me.m__OPISPLACANJAUNIQUEOBROriginal = New Object()
		Me.m__ISPLACENOKASAOriginal = New Object()
		Me.m__SALDOKASAOriginal = New Object()
		Me.m__IDVALUTAOriginal = New Object()
		Me._Gxremove214 = False
		' _Condition is the only Boolean here whose name is not a _Gxremove flag; it is reset to
		' False alongside _Gxremove214.
		Me._Condition = False
		Me.RcdFound84 = 0
		' Two holders for the RcdFound84 group, followed by its _Gxremove199 flag.
		Me.m__OBRACUNATIPOREZOriginal = New Object()
		Me.m__OSNOVICAPOREZOriginal = New Object()
		Me._Gxremove199 = False
		Me.RcdFound83 = 0
		' Two holders for the RcdFound83 group, followed by its _Gxremove179 flag.
		Me.m__OBRACUNATIDOPRINOSOriginal = New Object()
		Me.m__OSNOVICADOPRINOSOriginal = New Object()
		Me._Gxremove179 = False
		Me.RcdFound82 = 0
		' Four holders for the RcdFound82 group, followed by its _Gxremove165 flag.
		Me.m__OBRSATIOriginal = New Object()
		Me.m__OBRSATNICAOriginal = New Object()
		Me.m__OBRIZNOSOriginal = New Object()
		Me.m__OBRPOSTOTAKOriginal = New Object()
		Me._Gxremove165 = False
		Me.RcdFound81 = 0
		' Eight holders for the RcdFound81 group.
		Me.m__SIFRAOPCINESTANOVANJAOriginal = New Object()
		Me.m__OBRACUNSKIKOEFICIJENTOriginal = New Object()
		Me.m__PocetakPeriodaOriginal = New Object()
		Me.m__ZavrsetakPeriodaOriginal = New Object()
		Me.m__ZasticeniIznosOriginal = New Object()
		Me.m__ISKORISTENOOOOriginal = New Object()
		Me.m__OBRACUNATIPRIREZOriginal = New Object()
		Me.m__faktooOriginal = New Object()
		' RcdFound80 begins the last group, whose sixteen holders run to SVRHAOBRACUNA; unlike
		' most groups above, no _Gxremove flag is reset with it.
		Me.RcdFound80 = 0
		Me.m__VRSTAOBRACUNAOriginal = New Object()
		Me.m__MJESECOBRACUNAOriginal = New Object()
		Me.m__GODINAOBRACUNAOriginal = New Object()
		Me.m__MJESECISPLATEOriginal = New Object()
		Me.m__GODINAISPLATEOriginal = New Object()
		Me.m__DATUMISPLATEOriginal = New Object()
		Me.m__tjednifondsatiobracunOriginal = New Object()
		Me.m__MJESECNIFONDSATIOBRACUNOriginal = New Object()
		Me.m__OSNOVNIOOOriginal = New Object()
		Me.m__OBRACUNSKAOSNOVICAOriginal = New Object()
		Me.m__DATUMOBRACUNASTAZAOriginal = New Object()
		Me.m__OBRPOSTOTNIHOriginal = New Object()
		Me.m__OBRFIKSNIHOriginal = New Object()
		Me.m__OBRKREDITNIHOriginal = New Object()
		Me.m__ZAKLJOriginal = New Object()
		Me.m__SVRHAOBRACUNAOriginal = New Object()
		Me.scmdbuf = ""
#If Not Vallevan_TwoTierWebNonRemoteBusiness Then
		' This block compiles only when Vallevan_TwoTierWebNonRemoteBusiness is not defined.
		' With that symbol defined, Transaction is left as it was. A Transaction that is
		' already set is always kept. Only when none is set does the adapter look for one
		' stored on the current thread.
		If Me.Transaction Is Nothing Then
			' Named data slots are per thread, so a transaction stored under
			' "_Vallevan_Transaction" on another thread is not seen here. If the slot is
			' empty, GetData returns Nothing and Transaction stays Nothing. If the slot holds
			' an object that is not an IDbTransaction, CType throws InvalidCastException.
			' GetNamedDataSlot allocates the slot when no slot has that name yet.
			Me.Transaction = CType(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("_Vallevan_Transaction")), System.Data.IDbTransaction)
		End If
#End If
	End Sub
#Region " Nested Classes"
	''' <summary>
	''' Event data for an OBRACUN8Row. It carries the row being processed and the StatementType of
	''' the operation on it, typed so a handler reads the row without a cast.
	''' </summary>
	Public Class OBRACUN8EventArgs
		Inherits System.EventArgs
		''' <summary>
		''' Both backing fields are Public, so code can change _statementType directly even though
		''' the StatementType property has no setter.
		''' </summary>
		Public _statementType As System.Data.StatementType
		Public _dataRow As OBRACUNDataSet.OBRACUN8Row

		''' <summary>
		''' Stores both arguments exactly as given with no check; a Nothing row is stored and
		''' returned by Row as Nothing.
		''' </summary>
		Public Sub New(ByVal row As OBRACUNDataSet.OBRACUN8Row, ByVal statementType As System.Data.StatementType)
			Me._dataRow = row
			Me._statementType = statementType
		End Sub

		''' <summary>
		''' Read-only through the property, so a handler sees the operation kind but cannot change
		''' it this way.
		''' </summary>
		Public ReadOnly Property StatementType() As System.Data.StatementType
			Get
				Return Me._statementType
			End Get
		End Property
		''' <summary>
		''' The setter writes the same _dataRow field the constructor filled, so a handler can
		''' replace the row object the event carries.
		''' </summary>
		Public Property Row() As OBRACUNDataSet.OBRACUN8Row
			Get
				Return Me._dataRow
			End Get
			Set(ByVal Value As OBRACUNDataSet.OBRACUN8Row)
				Me._dataRow = Value
			End Set
		End Property
	End Class
	''' <summary>
	''' Same shape as OBRACUN8EventArgs, typed to OBRACUN7Row.
	''' </summary>
	Public Class OBRACUN7EventArgs
		Inherits System.EventArgs
		Public _statementType As System.Data.StatementType
		Public _dataRow As OBRACUNDataSet.OBRACUN7Row

		''' <summary>
		''' No validation: the row and statement type are kept as passed.
		''' </summary>
		Public Sub New(ByVal row As OBRACUNDataSet.OBRACUN7Row, ByVal statementType As System.Data.StatementType)
			Me._dataRow = row
			Me._statementType = statementType
		End Sub

		Public ReadOnly Property StatementType() As System.Data.StatementType
			Get
				Return Me._statementType
			End Get
		End Property
		''' <summary>
		''' Get and Set both use _dataRow; the getter returns whatever was set last.
		''' </summary>
		Public Property Row() As OBRACUNDataSet.OBRACUN7Row
			Get
				Return Me._dataRow
			End Get
			Set(ByVal Value As OBRACUNDataSet.OBRACUN7Row)
				Me._dataRow = Value
			End Set
		End Property
	End Class
	''' <summary>
	''' Same shape as OBRACUN8EventArgs, typed to OBRACUN6Row.
	''' </summary>
	Public Class OBRACUN6EventArgs
		Inherits System.EventArgs
		Public _statementType As System.Data.StatementType
		Public _dataRow As OBRACUNDataSet.OBRACUN6Row

		Public Sub New(ByVal row As OBRACUNDataSet.OBRACUN6Row, ByVal statementType As System.Data.StatementType)
			Me._dataRow = row
			Me._statementType = statementType
		End Sub

		Public ReadOnly Property StatementType() As System.Data.StatementType
			Get
				Return Me._statementType
			End Get
		End Property
		''' <summary>
		''' Replacing the row here changes only this event object; StatementType stays as the
		''' constructor set it.
		''' </summary>
		Public Property Row() As OBRACUNDataSet.OBRACUN6Row
			Get
				Return Me._dataRow
			End Get
			Set(ByVal Value As OBRACUNDataSet.OBRACUN6Row)
				Me._dataRow = Value
			End Set
		End Property
	End Class
	''' <summary>
	''' Same shape as OBRACUN8EventArgs, typed to OBRACUN5Row.
	''' </summary>
	Public Class OBRACUN5EventArgs
		Inherits System.EventArgs
		Public _statementType As System.Data.StatementType
		Public _dataRow As OBRACUNDataSet.OBRACUN5Row

		''' <summary>
		''' Row and statement type are stored without checks, as in the other event classes.
		''' </summary>
		Public Sub New(ByVal row As OBRACUNDataSet.OBRACUN5Row, ByVal statementType As System.Data.StatementType)
			Me._dataRow = row
			Me._statementType = statementType
		End Sub

		Public ReadOnly Property StatementType() As System.Data.StatementType
			Get
				Return Me._statementType
			End Get
		End Property
		Public Property Row() As OBRACUNDataSet.OBRACUN5Row
			Get
				Return Me._dataRow
			End Get
			Set(ByVal Value As OBRACUNDataSet.OBRACUN5Row)
				Me._dataRow = Value
			End Set
		End Property
	End Class
	''' <summary>
	''' Same shape as OBRACUN8EventArgs, typed to OBRACUN4Row.
	''' </summary>
	Public Class OBRACUN4EventArgs
		Inherits System.EventArgs
		Public _statementType As System.Data.StatementType
		Public _dataRow As OBRACUNDataSet.OBRACUN4Row

		Public Sub New(ByVal row As OBRACUNDataSet.OBRACUN4Row, ByVal statementType As System.Data.StatementType)
			Me._dataRow = row
			Me._statementType = statementType
		End Sub

		Public ReadOnly Property StatementType() As System.Data.StatementType
			Get
				Return Me._statementType
			End Get
		End Property
		''' <summary>
		''' Settable like the other Row properties; the public _dataRow field gives the same access.
		''' </summary>
		Public Property Row() As OBRACUNDataSet.OBRACUN4Row
			Get
				Return Me._dataRow
			End Get
			Set(ByVal Value As OBRACUNDataSet.OBRACUN4Row)
				Me._dataRow = Value
			End Set
		End Property
	End Class
	''' <summary>
	''' Same shape as OBRACUN8EventArgs, typed to OBRACUN3Row.
	''' </summary>
	Public Class OBRACUN3EventArgs
		Inherits System.EventArgs
		Public _statementType As System.Data.StatementType
		Public _dataRow As OBRACUNDataSet.OBRACUN3Row

		Public Sub New(ByVal row As OBRACUNDataSet.OBRACUN3Row, ByVal statementType As System.Data.StatementType)
			Me._dataRow = row
			Me._statementType = statementType
		End Sub

		Public ReadOnly Property StatementType() As System.Data.StatementType
			Get
				Return Me._statementType
			End Get
		End Property
		Public Property Row() As OBRACUNDataSet.OBRACUN3Row
			Get
				Return Me._dataRow
			End Get
			Set(ByVal Value As OBRACUNDataSet.OBRACUN3Row)
				Me._dataRow = Value
			End Set
		End Property
	End Class
	''' <summary>
	''' Same shape as OBRACUN8EventArgs, typed to OBRACUN2Row.
	''' </summary>
	Public Class OBRACUN2EventArgs
		Inherits System.EventArgs
		Public _statementType As System.Data.StatementType
		Public _dataRow As OBRACUNDataSet.OBRACUN2Row

		Public Sub New(ByVal row As OBRACUNDataSet.OBRACUN2Row, ByVal statementType As System.Data.StatementType)
			Me._dataRow = row
			Me._statementType = statementType
		End Sub

		Public ReadOnly Property StatementType() As System.Data.StatementType
			Get
				Return Me._statementType
			End Get
		End Property
		Public Property Row() As OBRACUNDataSet.OBRACUN2Row
			Get
				Return Me._dataRow
			End Get
			Set(ByVal Value As OBRACUNDataSet.OBRACUN2Row)
				Me._dataRow = Value
			End Set
		End Property
	End Class
	''' <summary>
	''' Same shape as OBRACUN8EventArgs, typed to OBRACUN1Row.
	''' </summary>
	Public Class OBRACUN1EventArgs
		Inherits System.EventArgs
		Public _statementType As System.Data.StatementType
		Public _dataRow As OBRACUNDataSet.OBRACUN1Row

		Public Sub New(ByVal row As OBRACUNDataSet.OBRACUN1Row, ByVal statementType As System.Data.StatementType)
			Me._dataRow = row
			Me._statementType = statementType
		End Sub

		Public ReadOnly Property StatementType() As System.Data.StatementType
			Get
				Return Me._statementType
			End Get
		End Property
		Public Property Row() As OBRACUNDataSet.OBRACUN1Row
			Get
				Return Me._dataRow
			End Get
			Set(ByVal Value As OBRACUNDataSet.OBRACUN1Row)
				Me._dataRow = Value
			End Set
		End Property
	End Class
	''' <summary>
	''' Event data for the top-level OBRACUNRow, with the same fields and properties as the numbered
	''' event classes.
	''' </summary>
	Public Class OBRACUNEventArgs
		Inherits System.EventArgs
		Public _statementType As System.Data.StatementType
		Public _dataRow As OBRACUNDataSet.OBRACUNRow

		''' <summary>
		''' StatementType values come from System.Data.StatementType, such as Insert, Update or
		''' Delete; the constructor accepts any of them unchecked.
		''' </summary>
		Public Sub New(ByVal row As OBRACUNDataSet.OBRACUNRow, ByVal statementType As System.Data.StatementType)
			Me._dataRow = row
			Me._statementType = statementType
		End Sub

		Public ReadOnly Property StatementType() As System.Data.StatementType
			Get
				Return Me._statementType
			End Get
		End Property
		Public Property Row() As OBRACUNDataSet.OBRACUNRow
			Get
				Return Me._dataRow
			End Get
			Set(ByVal Value As OBRACUNDataSet.OBRACUNRow)
				Me._dataRow = Value
			End Set
		End Property
	End Class
	''' <summary>
	''' Marked Serializable and given the protected SerializationInfo constructor, so an
	''' instance can be rebuilt after crossing an AppDomain or remoting boundary. The adapter is
	''' a MarshalByRefObject, so its calls may run remotely. Deriving from
	''' Vallevan.DataNotFoundException lets a handler for the base type catch it as well.
	''' </summary>
	<Serializable()> Public Class OBRACUNNotFoundException
		Inherits Vallevan.DataNotFoundException

		''' <summary>
		''' Parameterless form; the message is whatever the base class supplies by default.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Passes the caller's text to the base, where it becomes the exception's Message.
		''' </summary>
		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		''' <summary>
		''' Keeps the causing exception in InnerException, so the original error and its stack trace
		''' are not lost when it is wrapped.
		''' </summary>
		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		''' <summary>
		''' Called by the serialization runtime, not by user code; the base reads the stored message
		''' and inner exception back from info.
		''' </summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	''' <summary>
	''' Each foreign-key exception type is named after one referenced entity. All of them derive
	''' from Vallevan.ForeignKeyNotFoundException, so a single handler can catch every broken
	''' reference, while a handler for this type catches only DRUGIDOHODAKODBITAK.
	''' </summary>
	<Serializable()> Public Class DRUGIDOHODAKODBITAKForeignKeyNotFoundException
		Inherits Vallevan.ForeignKeyNotFoundException

		''' <summary>
		''' The four constructors repeat the pattern of OBRACUNNotFoundException; only the base type
		''' differs.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		''' <summary>
		''' Wraps the original exception as InnerException together with the given message.
		''' </summary>
		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	''' <summary>
	''' The locked, changed and duplicate-key types come in sets of three per row level. Each
	''' derives from the matching Vallevan base type. A caller can catch the base type to handle
	''' every level, or this type to handle OBRACUN8 alone.
	''' </summary>
	<Serializable()> Public Class OBRACUN8DataLockedException
		Inherits Vallevan.DataLockedException

		''' <summary>
		''' Default message from DataLockedException.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		''' <summary>
		''' The inner exception keeps the failure that caused the lock report.
		''' </summary>
		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	''' <summary>
	''' Derives from Vallevan.DataChangedException; specific to OBRACUN8.
	''' </summary>
	<Serializable()> Public Class OBRACUN8DataChangedException
		Inherits Vallevan.DataChangedException

		''' <summary>
		''' Default message from DataChangedException.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	''' <summary>
	''' Derives from Vallevan.DuplicateKeyException; specific to OBRACUN8.
	''' </summary>
	<Serializable()> Public Class OBRACUN8DuplicateKeyException
		Inherits Vallevan.DuplicateKeyException

		''' <summary>
		''' Default message from DuplicateKeyException.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	''' <summary>
	''' Lock failure specific to OBRACUN7; a handler for Vallevan.DataLockedException also catches
	''' it.
	''' </summary>
	<Serializable()> Public Class OBRACUN7DataLockedException
		Inherits Vallevan.DataLockedException

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	''' <summary>
	''' Change conflict specific to OBRACUN7; catchable as Vallevan.DataChangedException.
	''' </summary>
	<Serializable()> Public Class OBRACUN7DataChangedException
		Inherits Vallevan.DataChangedException

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	''' <summary>
	''' Duplicate key specific to OBRACUN7; catchable as Vallevan.DuplicateKeyException.
	''' </summary>
	<Serializable()> Public Class OBRACUN7DuplicateKeyException
		Inherits Vallevan.DuplicateKeyException

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	''' <summary>
	''' Catchable as Vallevan.ForeignKeyNotFoundException, like
	''' DRUGIDOHODAKODBITAKForeignKeyNotFoundException; specific to OLAKSICE.
	''' </summary>
	<Serializable()> Public Class OLAKSICEForeignKeyNotFoundException
		Inherits Vallevan.ForeignKeyNotFoundException

		''' <summary>
		''' Same four constructors as the other foreign-key types; none adds state of its own.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	''' <summary>
	''' Catchable as Vallevan.ForeignKeyNotFoundException; specific to GRUPEOLAKSICA.
	''' </summary>
	<Serializable()> Public Class GRUPEOLAKSICAForeignKeyNotFoundException
		Inherits Vallevan.ForeignKeyNotFoundException

		''' <summary>
		''' Message text is left to the base when no argument is given.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	''' <summary>
	''' Catchable as Vallevan.ForeignKeyNotFoundException; specific to TIPOLAKSICE.
	''' </summary>
	<Serializable()> Public Class TIPOLAKSICEForeignKeyNotFoundException
		Inherits Vallevan.ForeignKeyNotFoundException

		''' <summary>
		''' Parameterless form with the base default message.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	''' <summary>
	''' Lock failure specific to OBRACUN6; catchable as Vallevan.DataLockedException.
	''' </summary>
	<Serializable()> Public Class OBRACUN6DataLockedException
		Inherits Vallevan.DataLockedException

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	''' <summary>
	''' Change conflict specific to OBRACUN6; catchable as Vallevan.DataChangedException.
	''' </summary>
	<Serializable()> Public Class OBRACUN6DataChangedException
		Inherits Vallevan.DataChangedException

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	''' <summary>
	''' Duplicate key specific to OBRACUN6; catchable as Vallevan.DuplicateKeyException.
	''' </summary>
	<Serializable()> Public Class OBRACUN6DuplicateKeyException
		Inherits Vallevan.DuplicateKeyException

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	''' <summary>
	''' Catchable as Vallevan.ForeignKeyNotFoundException; specific to OBUSTAVA.
	''' </summary>
	<Serializable()> Public Class OBUSTAVAForeignKeyNotFoundException
		Inherits Vallevan.ForeignKeyNotFoundException

		''' <summary>
		''' Parameterless form with the base default message.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	''' <summary>
	''' Catchable as Vallevan.ForeignKeyNotFoundException; specific to VALUTE.
	''' </summary>
	<Serializable()> Public Class VALUTEForeignKeyNotFoundException
		Inherits Vallevan.ForeignKeyNotFoundException

		''' <summary>
		''' Parameterless form with the base default message.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	''' <summary>
	''' Lock failure specific to OBRACUN5; catchable as Vallevan.DataLockedException.
	''' </summary>
	<Serializable()> Public Class OBRACUN5DataLockedException
		Inherits Vallevan.DataLockedException

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	''' <summary>
	''' Change conflict specific to OBRACUN5; catchable as Vallevan.DataChangedException.
	''' </summary>
	<Serializable()> Public Class OBRACUN5DataChangedException
		Inherits Vallevan.DataChangedException

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	''' <summary>
	''' Duplicate key specific to OBRACUN5; catchable as Vallevan.DuplicateKeyException.
	''' </summary>
	<Serializable()> Public Class OBRACUN5DuplicateKeyException
		Inherits Vallevan.DuplicateKeyException

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	''' <summary>
	''' Catchable as Vallevan.ForeignKeyNotFoundException; specific to POREZ.
	''' </summary>
	<Serializable()> Public Class POREZForeignKeyNotFoundException
		Inherits Vallevan.ForeignKeyNotFoundException

		''' <summary>
		''' Parameterless form with the base default message.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	''' <summary>
	''' Lock failure specific to OBRACUN4; catchable as Vallevan.DataLockedException.
	''' </summary>
	<Serializable()> Public Class OBRACUN4DataLockedException
		Inherits Vallevan.DataLockedException

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	''' <summary>
	''' Change conflict specific to OBRACUN4; catchable as Vallevan.DataChangedException.
	''' </summary>
	<Serializable()> Public Class OBRACUN4DataChangedException
		Inherits Vallevan.DataChangedException

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	''' <summary>
	''' Duplicate key specific to OBRACUN4; catchable as Vallevan.DuplicateKeyException.
	''' </summary>
	<Serializable()> Public Class OBRACUN4DuplicateKeyException
		Inherits Vallevan.DuplicateKeyException

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	''' <summary>
	''' Catchable as Vallevan.ForeignKeyNotFoundException; specific to DOPRINOS.
	''' </summary>
	<Serializable()> Public Class DOPRINOSForeignKeyNotFoundException
		Inherits Vallevan.ForeignKeyNotFoundException

		''' <summary>
		''' Parameterless form with the base default message.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	''' <summary>
	''' Catchable as Vallevan.ForeignKeyNotFoundException; specific to VRSTADOPRINOS.
	''' </summary>
	<Serializable()> Public Class VRSTADOPRINOSForeignKeyNotFoundException
		Inherits Vallevan.ForeignKeyNotFoundException

		''' <summary>
		''' Parameterless form with the base default message.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	''' <summary>
	''' Lock failure specific to OBRACUN3; catchable as Vallevan.DataLockedException.
	''' </summary>
	<Serializable()> Public Class OBRACUN3DataLockedException
		Inherits Vallevan.DataLockedException

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	''' <summary>
	''' Change conflict specific to OBRACUN3; catchable as Vallevan.DataChangedException.
	''' </summary>
	<Serializable()> Public Class OBRACUN3DataChangedException
		Inherits Vallevan.DataChangedException

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	''' <summary>
	''' Duplicate key specific to OBRACUN3; catchable as Vallevan.DuplicateKeyException.
	''' </summary>
	<Serializable()> Public Class OBRACUN3DuplicateKeyException
		Inherits Vallevan.DuplicateKeyException

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
	''' <summary>
	''' Catchable as Vallevan.ForeignKeyNotFoundException; specific to ELEMENT.
	''' </summary>
	<Serializable()> Public Class ELEMENTForeignKeyNotFoundException
		Inherits Vallevan.ForeignKeyNotFoundException

		''' <summary>
		''' Parameterless form with the base default message.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		''' <summary>
		''' As in every type here, the deserialization constructor must stay, with this signature,
		''' for an instance to be rebuilt after serialization.
		''' </summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
#End Region 'Nested Classes
End Class
