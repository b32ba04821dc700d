' Holds the setup routine of RADNIKDataAdapter and the types nested in it: event-argument classes
' and exception classes for the record levels RADNIK4, RADNIK3, RADNIK2, RADNIK1 and RADNIK.
' Initialize puts the per-instance state into a known start: the RcdFound counters at zero, the
' _Gxremove flags and _Condition off, one fresh placeholder object per remembered original value,
' an empty command buffer, and a transaction taken from the current thread when none was set. Each
' event-argument class pairs a row of its own level with the StatementType of the operation, so a
' handler gets both in one object. The exception classes only pass their constructors through to
' Vallevan base types. Their worth lies in the type itself, which lets a caller catch by level, by
' referenced table, or by the shared base.
Partial Public Class RADNIKDataAdapter
  Inherits MarshalByRefObject
  Implements IDataAdapter, IRADNIKDataAdapter

  ''' <summary>
  ''' Gives every field it touches a start value, so calling it a second time throws away whatever
  ''' those fields held. Transaction is the one exception: it is kept when already set and filled in
  ''' only when it is Nothing.
  ''' </summary>
  Private Sub Initialize()
    ' Uses whatever object the shared Vallevan.Utils.ResourceManager.Instance property returns,
    ' instead of building a resource manager for this adapter.
    Me.resourceManager = Vallevan.Utils.ResourceManager.Instance
    ' RcdFound23 and the other RcdFound fields set below (27, 26, 53 and 24) all begin at 0 for a
    ' new instance.
    Me.RcdFound23 = 0
    ' _Gxremove, together with _Gxremove181, _Gxremove177, _Gxremove143 and _Gxremove133 further
    ' down, starts False.
    Me._Gxremove = False
    ' Each m__...Original field gets its own new Object rather than Nothing. A fresh Object is
    ' neither Nothing nor DBNull.Value, and under the default Object.Equals it equals only itself.
    ' So it cannot match a real column value until one is stored in its place.
    Me.m__POZIVNABROJZADISKETUOriginal = New Object()
    Me._Gxremove181 = False
    Me.RcdFound27 = 0
    Me._Gxremove177 = False
    Me.RcdFound26 = 0
    ' The run from m__ZADPOSTOTAKOBUSTAVEOriginal to m__IDVALUTAOriginal follows the same pattern.
    ' Each field gets a separate instance, so no two of these placeholders are equal by reference.
    Me.m__ZADPOSTOTAKOBUSTAVEOriginal = New Object()
    Me.m__ZADIZNOSOBUSTAVEOriginal = New Object()
    Me.m__ZADUKUPNIZNOSKREDITAOriginal = New Object()
    Me.m__ZADBROJRATAOBUSTAVEOriginal = New Object()
    Me.m__ZADIZNOSUVALUTIOriginal = New Object()
    Me.m__ZADVECOTPLACENOBROJRATAOriginal = New Object()
    Me.m__ZADVECOTPLACENOUKUPNIIZNOSOriginal = New Object()
    Me.m__MOOBUSTAVAUNIQUEOriginal = New Object()
    Me.m__POOBUSTAVAUNIQUEOriginal = New Object()
    Me.m__SIFRAOPISAPLACANJAUNIQUEOriginal = New Object()
    Me.m__OPISPLACANJAUNIQUEOriginal = New Object()
    Me.m__MZOBUSTAVAUNIQUEOriginal = New Object()
    Me.m__PZOBUSTAVAUNIQUEOriginal = New Object()
    Me.m__ZADISPLACENOKASAOriginal = New Object()
    Me.m__ZADSALDOKASAOriginal = New Object()
    Me.m__IDVALUTAOriginal = New Object()
    Me._Gxremove143 = False
    ' _Condition starts False, like the _Gxremove flags around it.
    Me._Condition = False
    Me.RcdFound53 = 0
    ' m__ZADSATIOriginal through m__ZADIZNOSOriginal form another run of placeholders, each a
    ' distinct new Object.
    Me.m__ZADSATIOriginal = New Object()
    Me.m__ZADSATNICAOriginal = New Object()
    Me.m__ZADPOSTOTAKOriginal = New Object()
    Me.m__ZADIZNOSOriginal = New Object()
    Me._Gxremove133 = False
    Me.RcdFound24 = 0
    ' The longest run, from m__AKTIVANOriginal to
    ' m__RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSAOriginal, is set up the same way. Any new
    ' original-value field added to the class should also get a fresh Object in this list. If it
    ' is left out, it keeps its default value instead of a placeholder like its neighbours.
    Me.m__AKTIVANOriginal = New Object()
    Me.m__PREZIMEOriginal = New Object()
    Me.m__IMEOriginal = New Object()
    Me.m__JMBGOriginal = New Object()
    Me.m__OIBOriginal = New Object()
    Me.m__DATUMRODJENJAOriginal = New Object()
    Me.m__SPOLOriginal = New Object()
    Me.m__ulicaOriginal = New Object()
    Me.m__mjestoOriginal = New Object()
    Me.m__kucnibrojOriginal = New Object()
    Me.m__TEKUCIOriginal = New Object()
    Me.m__TEKUCI2Original = New Object()
    Me.m__ZBIRNINETOOriginal = New Object()
    Me.m__SIFRAOPISAPLACANJANETOOriginal = New Object()
    Me.m__OPISPLACANJANETOOriginal = New Object()
    Me.m__TJEDNIFONDSATIOriginal = New Object()
    Me.m__KOEFICIJENTOriginal = New Object()
    Me.m__POSTOTAKOSLOBODJENJAODPOREZAOriginal = New Object()
    Me.m__IPIDENTIFIKATOROriginal = New Object()
    Me.m__UZIMAUOBZIROSNOVICEDOPRINOSAOriginal = New Object()
    Me.m__TJEDNIFONDSATISTAZOriginal = New Object()
    Me.m__DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATIOriginal = New Object()
    Me.m__GODINESTAZAOriginal = New Object()
    Me.m__MJESECISTAZAOriginal = New Object()
    Me.m__DANISTAZAOriginal = New Object()
    Me.m__DATUMPRESTANKARADNOGODNOSAOriginal = New Object()
    Me.m__BROJMIROVINSKOGOriginal = New Object()
    Me.m__BROJZDRAVSTVENOGOriginal = New Object()
    Me.m__MBOOriginal = New Object()
    Me.m__BANKADDIDBANKEOriginal = New Object()
    Me.m__ZIROOriginal = New Object()
    Me.m__IDBANKEOriginal = New Object()
    Me.m__IDBANKE2Original = New Object()
    Me.m__IDBENEFICIRANIOriginal = New Object()
    Me.m__IDTITULAOriginal = New Object()
    Me.m__IDRADNOMJESTOOriginal = New Object()
    Me.m__IDSTRUCNASPREMAOriginal = New Object()
    Me.m__POTREBNASTRUCNASPREMAIDSTRUCNASPREMAOriginal = New Object()
    Me.m__IDSTRUKAOriginal = New Object()
    Me.m__IDBRACNOSTANJEOriginal = New Object()
    Me.m__IDORGDIOOriginal = New Object()
    Me.m__OPCINARADAIDOPCINEOriginal = New Object()
    Me.m__OPCINASTANOVANJAIDOPCINEOriginal = New Object()
    Me.m__RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSAOriginal = New Object()
    ' scmdbuf begins as an empty String, not Nothing, so String members such as Length can be used
    ' on it straight away.
    Me.scmdbuf = ""

    ' An already assigned Transaction wins, and the thread slot is read only when none is set. A
    ' caller that assigns Transaction before this runs therefore keeps its own transaction.
    If Transaction Is Nothing Then
      ' Thread.GetNamedDataSlot returns the data slot with this name and allocates it if no slot
      ' by that name exists yet. GetData then reads the value the current thread stored in it. If
      ' this thread stored nothing, GetData returns Nothing and Transaction stays Nothing. A
      ' stored object that is not an IDbTransaction makes CType throw InvalidCastException.
      Transaction = CType(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
    End If


  End Sub

#Region "RADNIK4 Data Adapter"


  ''' <summary>
  ''' Passes a RADNIK4 row and the StatementType of the operation on it to event handlers. Row can
  ''' be replaced through its setter, while StatementType is read-only through its property; both
  ''' backing fields are also Public.
  ''' </summary>
  Public Class RADNIK4EventArgs
    Inherits EventArgs

    Public _statementType As StatementType
    Public _dataRow As RADNIKDataSet.RADNIK4Row

    ''' <summary>
    ''' Stores both arguments exactly as given; a Nothing row is accepted without a check.
    ''' </summary>
    Public Sub New(ByVal row As RADNIKDataSet.RADNIK4Row, ByVal statementType As System.Data.StatementType)
      _dataRow = row
      _statementType = statementType
    End Sub

    ''' <summary>
    ''' Has no setter, so it returns the value given to the constructor unless _statementType was
    ''' assigned directly.
    ''' </summary>
    Public ReadOnly Property StatementType() As StatementType
      Get
        Return _statementType
      End Get
    End Property

    ''' <summary>
    ''' Returns the stored reference, not a copy, so a handler that edits columns edits the very row
    ''' object given to the constructor. Setting Row only swaps the reference held in these
    ''' arguments.
    ''' </summary>
    Public Property Row() As RADNIKDataSet.RADNIK4Row
      Get
        Return _dataRow
      End Get
      Set(ByVal Value As RADNIKDataSet.RADNIK4Row)
        _dataRow = Value
      End Set
    End Property

  End Class

  ''' <summary>
  ''' Derives from Vallevan.DataNotFoundException, so a generic not-found handler catches it as well
  ''' as code that expects this type.
  ''' </summary>
  <Serializable()> Public Class RADNIKNotFoundException
    Inherits Vallevan.DataNotFoundException
    Public Sub New()
      MyBase.New()
    End Sub
    Public Sub New(ByVal message As String)
      MyBase.New(message)
    End Sub
    ''' <summary>
    ''' Keeps the causing exception as InnerException, so the error that led to this one can still
    ''' be inspected by the handler.
    ''' </summary>
    Public Sub New(ByVal message As String, ByVal inner As Exception)
      MyBase.New(message, inner)
    End Sub
    ''' <summary>
    ''' Serialization constructor. A Serializable exception needs it so it can be rebuilt from
    ''' SerializationInfo when it is deserialized, for example when it crosses a remoting or
    ''' AppDomain boundary. It is Protected because only the serialization machinery and subclasses
    ''' call it.
    ''' </summary>
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  ''' <summary>
  ''' Each ForeignKeyNotFoundException subclass names the referenced table whose key was missing. A
  ''' caller can catch Vallevan.ForeignKeyNotFoundException to handle any missing reference, or the
  ''' specific type to react to one table.
  ''' </summary>
  <Serializable()> Public Class OLAKSICEForeignKeyNotFoundException
    Inherits Vallevan.ForeignKeyNotFoundException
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
    ''' Adds no fields of its own, so the base constructor restores everything there is and no
    ''' GetObjectData override is needed.
    ''' </summary>
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  ''' <summary>
  ''' Carries its own &lt;Serializable()&gt; attribute, like every exception class here.
  ''' SerializableAttribute is not inherited, so a subclass without it could not be serialized even
  ''' though its base can.
  ''' </summary>
  <Serializable()> Public Class GRUPEOLAKSICAForeignKeyNotFoundException
    Inherits Vallevan.ForeignKeyNotFoundException
    Public Sub New()
      MyBase.New()
    End Sub
    Public Sub New(ByVal message As String)
      MyBase.New(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal inner As Exception)
      MyBase.New(message, inner)
    End Sub
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  ''' <summary>
  ''' Each level (RADNIK4, RADNIK3, RADNIK2, RADNIK1 and RADNIK) has its own locked, changed and
  ''' duplicate-key types. A handler can therefore tell which level of the record failed, while
  ''' still catching the shared Vallevan base type.
  ''' </summary>
  <Serializable()> Public Class RADNIK4DataLockedException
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
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  ''' <summary>
  ''' Deriving from Vallevan.DataChangedException keeps this distinct from the locked case, so
  ''' callers can treat "someone else changed it" differently from "someone holds it".
  ''' </summary>
  <Serializable()> Public Class RADNIK4DataChangedException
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
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  ''' <summary>
  ''' Derives from Vallevan.DuplicateKeyException, so the same catch used for the other levels also
  ''' handles a duplicate key here.
  ''' </summary>
  <Serializable()> Public Class RADNIK4DuplicateKeyException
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
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  ''' <summary>
  ''' Inside one Try block, a Catch for this type has to come before a Catch for
  ''' Vallevan.ForeignKeyNotFoundException. Visual Basic checks Catch clauses from top to bottom,
  ''' and the base clause would otherwise take it first.
  ''' </summary>
  <Serializable()> Public Class OSOBNIODBITAKForeignKeyNotFoundException
    Inherits Vallevan.ForeignKeyNotFoundException
    Public Sub New()
      MyBase.New()
    End Sub
    Public Sub New(ByVal message As String)
      MyBase.New(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal inner As Exception)
      MyBase.New(message, inner)
    End Sub
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

#End Region

#Region "RADNIK3 Data Adapter"


  ''' <summary>
  ''' Has the same shape as the RADNIK4 arguments but is typed to RADNIK3Row. A handler for this
  ''' level gets the row without a cast, and the compiler rejects a row from another level.
  ''' </summary>
  Public Class RADNIK3EventArgs
    Inherits EventArgs

    ''' <summary>
    ''' Both fields are Public, so a handler can assign _statementType directly even though the
    ''' StatementType property has no setter.
    ''' </summary>
    Public _statementType As StatementType
    Public _dataRow As RADNIKDataSet.RADNIK3Row

    Public Sub New(ByVal row As RADNIKDataSet.RADNIK3Row, ByVal statementType As System.Data.StatementType)
      _dataRow = row
      _statementType = statementType
    End Sub

    Public ReadOnly Property StatementType() As StatementType
      Get
        Return _statementType
      End Get
    End Property

    Public Property Row() As RADNIKDataSet.RADNIK3Row
      Get
        Return _dataRow
      End Get
      Set(ByVal Value As RADNIKDataSet.RADNIK3Row)
        _dataRow = Value
      End Set
    End Property

  End Class

  ''' <summary>
  ''' Nested in the adapter class, so code outside it names the type as
  ''' RADNIKDataAdapter.RADNIK3DataLockedException.
  ''' </summary>
  <Serializable()> Public Class RADNIK3DataLockedException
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
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  ''' <summary>
  ''' A Catch for this type placed after one for Vallevan.DataChangedException in the same Try is
  ''' never reached.
  ''' </summary>
  <Serializable()> Public Class RADNIK3DataChangedException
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
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  ''' <summary>
  ''' The message and inner-exception overloads let the thrower put details in the message and still
  ''' keep the underlying error as InnerException.
  ''' </summary>
  <Serializable()> Public Class RADNIK3DuplicateKeyException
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
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  ''' <summary>
  ''' Raised for a missing OBUSTAVA reference at the RADNIK3 level. Catching the Vallevan base type
  ''' also covers it.
  ''' </summary>
  <Serializable()> Public Class OBUSTAVAForeignKeyNotFoundException
    Inherits Vallevan.ForeignKeyNotFoundException
    Public Sub New()
      MyBase.New()
    End Sub
    Public Sub New(ByVal message As String)
      MyBase.New(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal inner As Exception)
      MyBase.New(message, inner)
    End Sub
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  ''' <summary>
  ''' Derives directly from the base, as OBUSTAVAForeignKeyNotFoundException does, so neither of the
  ''' two catches the other. A caller that must tell them apart needs a Catch for each.
  ''' </summary>
  <Serializable()> Public Class VALUTEForeignKeyNotFoundException
    Inherits Vallevan.ForeignKeyNotFoundException
    Public Sub New()
      MyBase.New()
    End Sub
    Public Sub New(ByVal message As String)
      MyBase.New(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal inner As Exception)
      MyBase.New(message, inner)
    End Sub
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

#End Region

#Region "RADNIK2 Data Adapter"


  ''' <summary>
  ''' Like the other levels' arguments, it keeps the row reference it is given, so a handler sees
  ''' the row as it is when the handler reads it, not as it was when the arguments were built.
  ''' </summary>
  Public Class RADNIK2EventArgs
    Inherits EventArgs

    Public _statementType As StatementType
    Public _dataRow As RADNIKDataSet.RADNIK2Row

    Public Sub New(ByVal row As RADNIKDataSet.RADNIK2Row, ByVal statementType As System.Data.StatementType)
      _dataRow = row
      _statementType = statementType
    End Sub

    Public ReadOnly Property StatementType() As StatementType
      Get
        Return _statementType
      End Get
    End Property

    Public Property Row() As RADNIKDataSet.RADNIK2Row
      Get
        Return _dataRow
      End Get
      Set(ByVal Value As RADNIKDataSet.RADNIK2Row)
        _dataRow = Value
      End Set
    End Property

  End Class

  ''' <summary>
  ''' The locked types of the levels are siblings, not subclasses of one another, so catching
  ''' RADNIK3DataLockedException does not catch this one.
  ''' </summary>
  <Serializable()> Public Class RADNIK2DataLockedException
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
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  <Serializable()> Public Class RADNIK2DataChangedException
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
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  <Serializable()> Public Class RADNIK2DuplicateKeyException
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
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  ''' <summary>
  ''' The only foreign-key exception declared in the RADNIK2 region.
  ''' </summary>
  <Serializable()> Public Class ELEMENTForeignKeyNotFoundException
    Inherits Vallevan.ForeignKeyNotFoundException
    Public Sub New()
      MyBase.New()
    End Sub
    Public Sub New(ByVal message As String)
      MyBase.New(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal inner As Exception)
      MyBase.New(message, inner)
    End Sub
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

#End Region

#Region "RADNIK1 Data Adapter"


  ''' <summary>
  ''' Typed to RADNIK1Row; otherwise it holds the same two members as the arguments of the other
  ''' levels.
  ''' </summary>
  Public Class RADNIK1EventArgs
    Inherits EventArgs

    Public _statementType As StatementType
    Public _dataRow As RADNIKDataSet.RADNIK1Row

    Public Sub New(ByVal row As RADNIKDataSet.RADNIK1Row, ByVal statementType As System.Data.StatementType)
      _dataRow = row
      _statementType = statementType
    End Sub

    Public ReadOnly Property StatementType() As StatementType
      Get
        Return _statementType
      End Get
    End Property

    Public Property Row() As RADNIKDataSet.RADNIK1Row
      Get
        Return _dataRow
      End Get
      Set(ByVal Value As RADNIKDataSet.RADNIK1Row)
        _dataRow = Value
      End Set
    End Property

  End Class

  ''' <summary>
  ''' The RADNIK1 region declares eleven ForeignKeyNotFoundException subclasses, from this one to
  ''' ORGDIOForeignKeyNotFoundException, the most of any level here. A handler that reacts to a few
  ''' of them can catch those and leave the rest to one Catch on the base type.
  ''' </summary>
  <Serializable()> Public Class OSNOVAOSIGURANJAForeignKeyNotFoundException
    Inherits Vallevan.ForeignKeyNotFoundException
    Public Sub New()
      MyBase.New()
    End Sub
    Public Sub New(ByVal message As String)
      MyBase.New(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal inner As Exception)
      MyBase.New(message, inner)
    End Sub
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  <Serializable()> Public Class RADNIK1DataLockedException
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
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  <Serializable()> Public Class RADNIK1DataChangedException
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
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  <Serializable()> Public Class RADNIK1DuplicateKeyException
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
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  ''' <summary>
  ''' This reports a value outside the allowed range, not a missing reference. It derives from
  ''' Vallevan.UserException, so a handler that catches only ForeignKeyNotFoundException will not
  ''' catch it.
  ''' </summary>
  <Serializable()> Public Class SPOLOutOfRangeException
    Inherits Vallevan.UserException
    Public Sub New()
      MyBase.New()
    End Sub
    Public Sub New(ByVal message As String)
      MyBase.New(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal inner As Exception)
      ' Like the other exception types, it forwards the message and inner exception to its base,
      ' here Vallevan.UserException, without changing either.
      MyBase.New(message, inner)
    End Sub
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  ''' <summary>
  ''' One type covers every OPCINA reference that gets checked. The type alone does not tell which
  ''' reference was missing, so a caller who needs that has to read the message.
  ''' </summary>
  <Serializable()> Public Class OPCINAForeignKeyNotFoundException
    Inherits Vallevan.ForeignKeyNotFoundException
    Public Sub New()
      MyBase.New()
    End Sub
    Public Sub New(ByVal message As String)
      MyBase.New(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal inner As Exception)
      MyBase.New(message, inner)
    End Sub
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  <Serializable()> Public Class SKUPPOREZAIDOPRINOSAForeignKeyNotFoundException
    Inherits Vallevan.ForeignKeyNotFoundException
    Public Sub New()
      MyBase.New()
    End Sub
    Public Sub New(ByVal message As String)
      MyBase.New(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal inner As Exception)
      MyBase.New(message, inner)
    End Sub
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  <Serializable()> Public Class BANKEForeignKeyNotFoundException
    Inherits Vallevan.ForeignKeyNotFoundException
    Public Sub New()
      MyBase.New()
    End Sub
    Public Sub New(ByVal message As String)
      MyBase.New(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal inner As Exception)
      MyBase.New(message, inner)
    End Sub
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  <Serializable()> Public Class BENEFICIRANIForeignKeyNotFoundException
    Inherits Vallevan.ForeignKeyNotFoundException
    Public Sub New()
      MyBase.New()
    End Sub
    Public Sub New(ByVal message As String)
      MyBase.New(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal inner As Exception)
      MyBase.New(message, inner)
    End Sub
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  <Serializable()> Public Class TITULAForeignKeyNotFoundException
    Inherits Vallevan.ForeignKeyNotFoundException
    Public Sub New()
      MyBase.New()
    End Sub
    Public Sub New(ByVal message As String)
      MyBase.New(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal inner As Exception)
      MyBase.New(message, inner)
    End Sub
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  <Serializable()> Public Class RADNOMJESTOForeignKeyNotFoundException
    Inherits Vallevan.ForeignKeyNotFoundException
    Public Sub New()
      MyBase.New()
    End Sub
    Public Sub New(ByVal message As String)
      MyBase.New(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal inner As Exception)
      MyBase.New(message, inner)
    End Sub
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  <Serializable()> Public Class STRUCNASPREMAForeignKeyNotFoundException
    Inherits Vallevan.ForeignKeyNotFoundException
    Public Sub New()
      MyBase.New()
    End Sub
    Public Sub New(ByVal message As String)
      MyBase.New(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal inner As Exception)
      MyBase.New(message, inner)
    End Sub
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  <Serializable()> Public Class STRUKAForeignKeyNotFoundException
    Inherits Vallevan.ForeignKeyNotFoundException
    Public Sub New()
      MyBase.New()
    End Sub
    Public Sub New(ByVal message As String)
      MyBase.New(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal inner As Exception)
      MyBase.New(message, inner)
    End Sub
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  <Serializable()> Public Class BRACNOSTANJEForeignKeyNotFoundException
    Inherits Vallevan.ForeignKeyNotFoundException
    Public Sub New()
      MyBase.New()
    End Sub
    Public Sub New(ByVal message As String)
      MyBase.New(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal inner As Exception)
      MyBase.New(message, inner)
    End Sub
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  <Serializable()> Public Class ORGDIOForeignKeyNotFoundException
    Inherits Vallevan.ForeignKeyNotFoundException
    Public Sub New()
      MyBase.New()
    End Sub
    Public Sub New(ByVal message As String)
      MyBase.New(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal inner As Exception)
      MyBase.New(message, inner)
    End Sub
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

#End Region

#Region "RADNIK Data Adapter"


  ''' <summary>
  ''' Built like the four argument classes above but typed to RADNIKRow. A handler attached to a
  ''' top-level event therefore receives a RADNIKRow rather than a row of one of the numbered
  ''' levels.
  ''' </summary>
  Public Class RADNIKEventArgs
    Inherits EventArgs

    Public _statementType As StatementType
    Public _dataRow As RADNIKDataSet.RADNIKRow

    Public Sub New(ByVal row As RADNIKDataSet.RADNIKRow, ByVal statementType As System.Data.StatementType)
      _dataRow = row
      _statementType = statementType
    End Sub

    Public ReadOnly Property StatementType() As StatementType
      Get
        Return _statementType
      End Get
    End Property

    Public Property Row() As RADNIKDataSet.RADNIKRow
      Get
        Return _dataRow
      End Get
      Set(ByVal Value As RADNIKDataSet.RADNIKRow)
        _dataRow = Value
      End Set
    End Property

  End Class

  <Serializable()> Partial Public Class RADNIKDataLockedException
    Inherits Vallevan.DataLockedException
    ''' <summary>
    ''' Each constructor forwards its arguments unchanged to Vallevan.DataLockedException, so
    ''' message and inner exception behave as they do for the other locked types.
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
  End Class

#End Region

End Class
