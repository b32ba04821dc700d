Partial Public Class OBRACUNDataAdapter

#Region " Exceptions "

  <Serializable()> Public Class OBRACUNDataLockedException
    Inherits Vallevan.DataLockedException
    ''' <summary>
    ''' With no arguments, the message and the inner exception are both left to the base class. The
    ''' other constructors pass their values through unchanged.
    ''' </summary>
    Public Sub New()
      MyBase.New()
    End Sub
    Public Sub New(ByVal message As String)
      MyBase.New(message)
    End Sub
    ''' <summary>
    ''' Pass the underlying error as inner. Its message and stack trace then stay reachable through
    ''' InnerException after this exception is thrown in its place.
    ''' </summary>
    Public Sub New(ByVal message As String, ByVal inner As Exception)
      MyBase.New(message, inner)
    End Sub
    ''' <summary>
    ''' The serialization runtime rebuilds the exception through this constructor, together with the
    ''' Serializable attribute. Without it, deserializing the exception fails, for example when it
    ''' crosses an application domain boundary from this MarshalByRefObject adapter.
    ''' </summary>
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  ''' <summary>
  ''' Derives from Vallevan.DataChangedException. Handlers written for that base type catch this
  ''' OBRACUN case along with the same case for every other table.
  ''' </summary>
  <Serializable()> Public Class OBRACUNDataChangedException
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
  ''' The duplicate-key case for OBRACUN. It derives from Vallevan.DuplicateKeyException, so it sits
  ''' apart from the lock and change types.
  ''' </summary>
  <Serializable()> Public Class OBRACUNDuplicateKeyException
    Inherits Vallevan.DuplicateKeyException
    Public Sub New()
      MyBase.New()
    End Sub
    Public Sub New(ByVal message As String)
      ' Specializes the shared locked-data exception for the OBRACUN table. A caller can catch
      ' this type to handle only that table, or catch Vallevan.DataLockedException to handle every
      ' table the same way.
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
  ''' The same three-type pattern repeats here for OBRACUN1. OBRACUN1 is the level whose mode
  ''' ProcessLevelObracun1 saves and whose rows ScanStartObracun1 selects by IDOBRACUN.
  ''' </summary>
  <Serializable()> Public Class OBRACUN1DataLockedException
    Inherits Vallevan.DataLockedException
    Public Sub New()
      MyBase.New()
    End Sub
    Public Sub New(ByVal message As String)
      MyBase.New(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal inner As Exception)
      ' Same forwarding as the OBRACUN types: the message and inner exception reach the base
      ' unchanged.
      MyBase.New(message, inner)
    End Sub
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  <Serializable()> Public Class OBRACUN1DataChangedException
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

  <Serializable()> Public Class OBRACUN1DuplicateKeyException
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
  ''' OBRACUN2 is the last table given the locked, changed and duplicate-key trio in this region.
  ''' OBRACUN3 to OBRACUN8 get none here, although they are written by the nested levels.
  ''' </summary>
  <Serializable()> Public Class OBRACUN2DataLockedException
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

  <Serializable()> Public Class OBRACUN2DataChangedException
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

  <Serializable()> Public Class OBRACUN2DuplicateKeyException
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
  ''' The foreign-key types begin here, one per referenced table, each deriving from
  ''' Vallevan.ForeignKeyNotFoundException. ScanStartObracun1 joins BANKE with an INNER JOIN, so an
  ''' employee whose IDBANKE has no bank row drops out of that scan entirely.
  ''' </summary>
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

  ''' <summary>
  ''' BENEFICIRANI is reached through a LEFT JOIN in the employee query. A missing row there keeps
  ''' the employee and returns NULL for the benefit name and month count.
  ''' </summary>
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

  ''' <summary>
  ''' TITULA is also LEFT JOINed, so an unmatched IDTITULA yields a NULL NAZIVTITULA rather than a
  ''' lost row.
  ''' </summary>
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

  ''' <summary>
  ''' RADNOMJESTO follows the same LEFT JOIN rule as TITULA in the employee query.
  ''' </summary>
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

  ''' <summary>
  ''' One type serves both STRUCNASPREMA references on RADNIK: the actual qualification and the
  ''' required one. The query joins that table twice under separate aliases for these two
  ''' references.
  ''' </summary>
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

  ''' <summary>
  ''' STRUKA is joined by IDSTRUKA with a LEFT JOIN, so a missing row leaves NAZIVSTRUKA NULL.
  ''' </summary>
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

  ''' <summary>
  ''' ORGDIO supplies ORGANIZACIJSKIDIO through a LEFT JOIN keyed on IDORGDIO.
  ''' </summary>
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

  ''' <summary>
  ''' A single type covers both municipality references on RADNIK, the work one and the residence
  ''' one. Both are INNER JOINs in the query, so a miss on either drops the employee.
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

  ''' <summary>
  ''' SKUPPOREZAIDOPRINOSA is INNER JOINed through RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA. An
  ''' employee without a valid tax group is therefore absent from the scan.
  ''' </summary>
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

  ''' <summary>
  ''' RADNIK is the table OBRACUN1 joins on IDRADNIK. IDRADNIK is also the second key that decides
  ''' whether a nested row belongs to the current rowOBRACUN1.
  ''' </summary>
  <Serializable()> Public Class RADNIKForeignKeyNotFoundException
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
  ''' OSNOVAOSIGURANJA is not among the tables joined by the employee query, so no column of that
  ''' query maps onto this reference.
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

  ''' <summary>
  ''' Unlike the other types, this one derives from Vallevan.UserException rather than a data-access
  ''' base. Handlers for lock, change, duplicate or foreign-key errors do not catch it.
  ''' </summary>
  <Serializable()> Public Class VRSTAOBRACUNAOutOfRangeException
    Inherits Vallevan.UserException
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

#End Region 'Exceptions

  ''' <summary>
  ''' The nine update delegates share the (sender, e) shape and differ only in the event-args type.
  ''' There is one for OBRACUN and one for each of OBRACUN1 to OBRACUN8, matching the levels that
  ''' ProcessLevelObracun1 and the ProcessNestedLevel methods walk.
  ''' </summary>
  Public Delegate Sub OBRACUN1UpdateEventHandler(ByVal sender As Object, ByVal e As OBRACUNDataAdapter.OBRACUN1EventArgs)
  ''' <summary>
  ''' The OBRACUN2 arguments belong to the level whose ELEMENTRAZDOBLJEOD and ELEMENTRAZDOBLJEDO are
  ''' reset to midnight before writing.
  ''' </summary>
  Public Delegate Sub OBRACUN2UpdateEventHandler(ByVal sender As Object, ByVal e As OBRACUNDataAdapter.OBRACUN2EventArgs)
  Public Delegate Sub OBRACUN3UpdateEventHandler(ByVal sender As Object, ByVal e As OBRACUNDataAdapter.OBRACUN3EventArgs)
  Public Delegate Sub OBRACUN4UpdateEventHandler(ByVal sender As Object, ByVal e As OBRACUNDataAdapter.OBRACUN4EventArgs)
  ''' <summary>
  ''' The OBRACUN5 level is the one whose DATUMUGOVORA is stripped of its time part before the row
  ''' is written.
  ''' </summary>
  Public Delegate Sub OBRACUN5UpdateEventHandler(ByVal sender As Object, ByVal e As OBRACUNDataAdapter.OBRACUN5EventArgs)
  Public Delegate Sub OBRACUN6UpdateEventHandler(ByVal sender As Object, ByVal e As OBRACUNDataAdapter.OBRACUN6EventArgs)
  Public Delegate Sub OBRACUN7UpdateEventHandler(ByVal sender As Object, ByVal e As OBRACUNDataAdapter.OBRACUN7EventArgs)
  Public Delegate Sub OBRACUN8UpdateEventHandler(ByVal sender As Object, ByVal e As OBRACUNDataAdapter.OBRACUN8EventArgs)
  ''' <summary>
  ''' The handler for the base OBRACUN table is declared last. It takes the same sender and args
  ''' pattern, with OBRACUNEventArgs nested in OBRACUNDataAdapter.
  ''' </summary>
  Public Delegate Sub OBRACUNUpdateEventHandler(ByVal sender As Object, ByVal e As OBRACUNDataAdapter.OBRACUNEventArgs)

End Class
