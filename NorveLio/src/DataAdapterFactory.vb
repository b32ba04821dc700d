''' <summary>
''' The shared entry to the data adapters: callers set Provider once and then ask for each adapter
''' by its interface, without knowing which class serves it.
''' </summary>
Public Class DataAdapterFactory

    ''' <summary>
    ''' Holds the implementation that every Get method below forwards to. Nothing checks it for
    ''' Nothing, so calling any Get before Provider is set throws a NullReferenceException.
    ''' </summary>
    Private Shared daFactory As IDataAdapterFactory

    ''' <summary>
    ''' Set this before any Get method is called; every Get forwards to it. It stays Nothing until
    ''' it is set, and setting it again swaps the implementation for all later calls.
    ''' </summary>
    Public Shared Property Provider() As IDataAdapterFactory
        Get
            ' Returns the stored reference itself, so a caller can read the current implementation
            ' and later restore it through the setter.
            Return daFactory
        End Get
        Set(ByVal Value As IDataAdapterFactory)
            ' Nothing is accepted here too, after which every Get throws again. The shared field
            ' is read and written without a lock, so a call already running on another thread may
            ' still use the previous implementation.
            daFactory = Value
        End Set
    End Property

    ''' <summary>
    ''' Each Get forwards straight to the provider's method of the same name. No adapter is kept
    ''' here, so every call asks the provider again, and whether that yields a fresh or a shared
    ''' adapter is up to the provider.
    ''' </summary>
    Public Shared Function GetdpPartnerDataAdapter() As IdpPartnerDataAdapter
        Return daFactory.GetdpPartnerDataAdapter()
    End Function

    Public Shared Function GetPARTNERDataAdapter() As IPARTNERDataAdapter
        Return daFactory.GetPARTNERDataAdapter()
    End Function

    Public Shared Function GetPREGLEDSVIHRACUNADataAdapter() As IPREGLEDSVIHRACUNADataAdapter
        Return daFactory.GetPREGLEDSVIHRACUNADataAdapter()
    End Function

    Public Shared Function GetRACUNDataAdapter() As IRACUNDataAdapter
        Return daFactory.GetRACUNDataAdapter()
    End Function

    Public Shared Function GetPREGLEDRACUNADataAdapter() As IPREGLEDRACUNADataAdapter
        Return daFactory.GetPREGLEDRACUNADataAdapter()
    End Function

    Public Shared Function GetURADataAdapter() As IURADataAdapter
        Return daFactory.GetURADataAdapter()
    End Function

    Public Shared Function GetTIPPARTNERADataAdapter() As ITIPPARTNERADataAdapter
        Return daFactory.GetTIPPARTNERADataAdapter()
    End Function

    Public Shared Function GetIRADataAdapter() As IIRADataAdapter
        Return daFactory.GetIRADataAdapter()
    End Function

    Public Shared Function GetINSTALACIJADataAdapter() As IINSTALACIJADataAdapter
        Return daFactory.GetINSTALACIJADataAdapter()
    End Function

    ''' <summary>
    ''' The GKSTAVKA adapter is reached only through this interface. Callers get whatever class the
    ''' provider chooses and see only the members of IGKSTAVKADataAdapter.
    ''' </summary>
    Public Shared Function GetGKSTAVKADataAdapter() As IGKSTAVKADataAdapter
        Return daFactory.GetGKSTAVKADataAdapter()
    End Function

    Public Shared Function GetBLAGAJNADataAdapter() As IBLAGAJNADataAdapter
        Return daFactory.GetBLAGAJNADataAdapter()
    End Function

    Public Shared Function GetTIPIRADataAdapter() As ITIPIRADataAdapter
        Return daFactory.GetTIPIRADataAdapter()
    End Function

    Public Shared Function GetSTRANAKNJIZENJADataAdapter() As ISTRANAKNJIZENJADataAdapter
        Return daFactory.GetSTRANAKNJIZENJADataAdapter()
    End Function

    Public Shared Function GetPROIZVODDataAdapter() As IPROIZVODDataAdapter
        Return daFactory.GetPROIZVODDataAdapter()
    End Function

    Public Shared Function GetORGJEDDataAdapter() As IORGJEDDataAdapter
        Return daFactory.GetORGJEDDataAdapter()
    End Function

    Public Shared Function GetMJESTOTROSKADataAdapter() As IMJESTOTROSKADataAdapter
        Return daFactory.GetMJESTOTROSKADataAdapter()
    End Function

    Public Shared Function GetKONTODataAdapter() As IKONTODataAdapter
        Return daFactory.GetKONTODataAdapter()
    End Function

    Public Shared Function GetIRASPRANCADataAdapter() As IIRASPRANCADataAdapter
        Return daFactory.GetIRASPRANCADataAdapter()
    End Function

    Public Shared Function GetDOKUMENTDataAdapter() As IDOKUMENTDataAdapter
        Return daFactory.GetDOKUMENTDataAdapter()
    End Function

    Public Shared Function GetDJELATNIKDataAdapter() As IDJELATNIKDataAdapter
        Return daFactory.GetDJELATNIKDataAdapter()
    End Function

    Public Shared Function GetBLGVRSTEDOKDataAdapter() As IBLGVRSTEDOKDataAdapter
        Return daFactory.GetBLGVRSTEDOKDataAdapter()
    End Function

    ''' <summary>
    ''' The provider's mixed-case method names are repeated exactly here. An implementation must
    ''' expose each of them for this forwarding to compile against the interface.
    ''' </summary>
    Public Shared Function GetbrojzaduzenihDataAdapter() As IbrojzaduzenihDataAdapter
        Return daFactory.GetbrojzaduzenihDataAdapter()
    End Function

    Public Shared Function GetTIPURADataAdapter() As ITIPURADataAdapter
        Return daFactory.GetTIPURADataAdapter()
    End Function

    Public Shared Function GetTIPPROIZVODADataAdapter() As ITIPPROIZVODADataAdapter
        Return daFactory.GetTIPPROIZVODADataAdapter()
    End Function

    Public Shared Function GetTIPDOKUMENTADataAdapter() As ITIPDOKUMENTADataAdapter
        Return daFactory.GetTIPDOKUMENTADataAdapter()
    End Function

    Public Shared Function GetPOREZDataAdapter() As IPOREZDataAdapter
        Return daFactory.GetPOREZDataAdapter()
    End Function

    Public Shared Function GetPLANNABAVEDataAdapter() As IPLANNABAVEDataAdapter
        Return daFactory.GetPLANNABAVEDataAdapter()
    End Function

    Public Shared Function GetKORISNIKDataAdapter() As IKORISNIKDataAdapter
        Return daFactory.GetKORISNIKDataAdapter()
    End Function

    Public Shared Function GetGKPLANNABAVEDataAdapter() As IGKPLANNABAVEDataAdapter
        Return daFactory.GetGKPLANNABAVEDataAdapter()
    End Function

    Public Shared Function GetAKTIVNOSTDataAdapter() As IAKTIVNOSTDataAdapter
        Return daFactory.GetAKTIVNOSTDataAdapter()
    End Function

    ''' <summary>
    ''' Adding an adapter takes three matching steps: a method on IDataAdapterFactory, its
    ''' implementation in the provider, and a forwarding method here with the same name and return
    ''' type.
    ''' </summary>
    Public Shared Function GetAKTIVNEGODINEDataAdapter() As IAKTIVNEGODINEDataAdapter
        Return daFactory.GetAKTIVNEGODINEDataAdapter()
    End Function

End Class
