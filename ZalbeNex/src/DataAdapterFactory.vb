Imports Vallevan
''' <summary>
''' Defines a class that implements a factory pattern for all the supported
''' data adapters. Allows a concrete data adapter implementation to be
''' instantiated without knowledge of the implementation details for that
''' object.
''' </summary>
Public Class DataAdapterFactory
    ''' <summary>
    ''' All members are Shared, so an instance holds no state and every instance sees the same
    ''' Provider.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' One factory serves the whole process and every thread. Nothing in this class assigns it,
    ''' so it stays Nothing until Provider is set.
    ''' </summary>
    Private Shared daFactory As IDataAdapterFactory

    ''' <summary>
    ''' Set this before any Get method is called. Each Get method calls into the provider and
    ''' throws NullReferenceException while it is Nothing. Setting it again swaps the
    ''' implementation for all later calls on every thread. Adapters handed out earlier stay
    ''' with their callers. Nothing here locks the field.
    ''' </summary>
    Public Shared Property Provider() As IDataAdapterFactory
        Get
            ' Returns Nothing if no provider has been set yet.
            Return daFactory
        End Get
        Set(ByVal Value As IDataAdapterFactory)
            ' Nothing is accepted here and puts the class back in its unset state.
            daFactory = Value
        End Set
    End Property
    ''' <summary>
    ''' This method will construct a IVRSTAOBUSTAVEDataAdapter. This instance can be
    ''' used to invoke generated data access methods.
    ''' </summary>
    Public Shared Function GetVRSTAOBUSTAVEDataAdapter() As IVRSTAOBUSTAVEDataAdapter
        ' Every Get method forwards to whatever provider is current and caches nothing. The
        ' provider decides whether a call builds a new adapter, reuses one or returns Nothing.
        Return daFactory.GetVRSTAOBUSTAVEDataAdapter()
    End Function

    ''' <summary>
    ''' This method will construct a IVRSTAELEMENTDataAdapter. This instance can be
    ''' used to invoke generated data access methods.
    ''' </summary>
    Public Shared Function GetVRSTAELEMENTDataAdapter() As IVRSTAELEMENTDataAdapter
        Return daFactory.GetVRSTAELEMENTDataAdapter()
    End Function

    ''' <summary>
    ''' This method will construct a IVRSTADOPRINOSDataAdapter. This instance can be
    ''' used to invoke generated data access methods.
    ''' </summary>
    Public Shared Function GetVRSTADOPRINOSDataAdapter() As IVRSTADOPRINOSDataAdapter
        Return daFactory.GetVRSTADOPRINOSDataAdapter()
    End Function

    ''' <summary>
    ''' This method will construct a IVIRMANIDataAdapter. This instance can be
    ''' used to invoke generated data access methods.
    ''' </summary>
    Public Shared Function GetVIRMANIDataAdapter() As IVIRMANIDataAdapter
        Return daFactory.GetVIRMANIDataAdapter()
    End Function

    ''' <summary>
    ''' This method will construct a IVALUTEDataAdapter. This instance can be
    ''' used to invoke generated data access methods.
    ''' </summary>
    Public Shared Function GetVALUTEDataAdapter() As IVALUTEDataAdapter
        Return daFactory.GetVALUTEDataAdapter()
    End Function

    ''' <summary>
    ''' This method will construct a ITITULADataAdapter. This instance can be
    ''' used to invoke generated data access methods.
    ''' </summary>
    Public Shared Function GetTITULADataAdapter() As ITITULADataAdapter
        Return daFactory.GetTITULADataAdapter()
    End Function

    ''' <summary>
    ''' This method will construct a ITIPOLAKSICEDataAdapter. This instance can be
    ''' used to invoke generated data access methods.
    ''' </summary>
    Public Shared Function GetTIPOLAKSICEDataAdapter() As ITIPOLAKSICEDataAdapter
        Return daFactory.GetTIPOLAKSICEDataAdapter()
    End Function

    ''' <summary>
    ''' This method will construct a ITIPIZNOSADataAdapter. This instance can be
    ''' used to invoke generated data access methods.
    ''' </summary>
    Public Shared Function GetTIPIZNOSADataAdapter() As ITIPIZNOSADataAdapter
        Return daFactory.GetTIPIZNOSADataAdapter()
    End Function

    ''' <summary>
    ''' This method will construct a ISTRUKADataAdapter. This instance can be
    ''' used to invoke generated data access methods.
    ''' </summary>
    Public Shared Function GetSTRUKADataAdapter() As ISTRUKADataAdapter
        Return daFactory.GetSTRUKADataAdapter()
    End Function

    ''' <summary>
    ''' This method will construct a ISTRUCNASPREMADataAdapter. This instance can be
    ''' used to invoke generated data access methods.
    ''' </summary>
    Public Shared Function GetSTRUCNASPREMADataAdapter() As ISTRUCNASPREMADataAdapter
        Return daFactory.GetSTRUCNASPREMADataAdapter()
    End Function

    ''' <summary>
    ''' This method will construct a ISKUPPOREZAIDOPRINOSADataAdapter. This instance can be
    ''' used to invoke generated data access methods.
    ''' </summary>
    Public Shared Function GetSKUPPOREZAIDOPRINOSADataAdapter() As ISKUPPOREZAIDOPRINOSADataAdapter
        Return daFactory.GetSKUPPOREZAIDOPRINOSADataAdapter()
    End Function

    ''' <summary>
    ''' This method will construct a IRSVRSTEOBVEZNIKADataAdapter. This instance can be
    ''' used to invoke generated data access methods.
    ''' </summary>
    Public Shared Function GetRSVRSTEOBVEZNIKADataAdapter() As IRSVRSTEOBVEZNIKADataAdapter
        Return daFactory.GetRSVRSTEOBVEZNIKADataAdapter()
    End Function

    ''' <summary>
    ''' This method will construct a IRSVRSTEOBRACUNADataAdapter. This instance can be
    ''' used to invoke generated data access methods.
    ''' </summary>
    Public Shared Function GetRSVRSTEOBRACUNADataAdapter() As IRSVRSTEOBRACUNADataAdapter
        Return daFactory.GetRSVRSTEOBRACUNADataAdapter()
    End Function

    ''' <summary>
    ''' This method will construct a IRSMADataAdapter. This instance can be
    ''' used to invoke generated data access methods.
    ''' </summary>
    Public Shared Function GetRSMADataAdapter() As IRSMADataAdapter
        Return daFactory.GetRSMADataAdapter()
    End Function

    ''' <summary>
    ''' This method will construct a IRADNOMJESTODataAdapter. This instance can be
    ''' used to invoke generated data access methods.
    ''' </summary>
    Public Shared Function GetRADNOMJESTODataAdapter() As IRADNOMJESTODataAdapter
        Return daFactory.GetRADNOMJESTODataAdapter()
    End Function

    ''' <summary>
    ''' This method will construct a IRADNIKDataAdapter. This instance can be
    ''' used to invoke generated data access methods.
    ''' </summary>
    Public Shared Function GetRADNIKDataAdapter() As IRADNIKDataAdapter
        Return daFactory.GetRADNIKDataAdapter()
    End Function

    ''' <summary>
    ''' This method will construct a IPOREZDataAdapter. This instance can be
    ''' used to invoke generated data access methods.
    ''' </summary>
    Public Shared Function GetPOREZDataAdapter() As IPOREZDataAdapter
        Return daFactory.GetPOREZDataAdapter()
    End Function

    ''' <summary>
    ''' This method will construct a IOSOBNIODBITAKDataAdapter. This instance can be
    ''' used to invoke generated data access methods.
    ''' </summary>
    Public Shared Function GetOSOBNIODBITAKDataAdapter() As IOSOBNIODBITAKDataAdapter
        Return daFactory.GetOSOBNIODBITAKDataAdapter()
    End Function

    ''' <summary>
    ''' This method will construct a IOSNOVAOSIGURANJADataAdapter. This instance can be
    ''' used to invoke generated data access methods.
    ''' </summary>
    Public Shared Function GetOSNOVAOSIGURANJADataAdapter() As IOSNOVAOSIGURANJADataAdapter
        Return daFactory.GetOSNOVAOSIGURANJADataAdapter()
    End Function

    ''' <summary>
    ''' This method will construct a IORGDIODataAdapter. This instance can be
    ''' used to invoke generated data access methods.
    ''' </summary>
    Public Shared Function GetORGDIODataAdapter() As IORGDIODataAdapter
        Return daFactory.GetORGDIODataAdapter()
    End Function

    ''' <summary>
    ''' This method will construct a IOPCINADataAdapter. This instance can be
    ''' used to invoke generated data access methods.
    ''' </summary>
    Public Shared Function GetOPCINADataAdapter() As IOPCINADataAdapter
        Return daFactory.GetOPCINADataAdapter()
    End Function

    ''' <summary>
    ''' This method will construct a IOLAKSICEDataAdapter. This instance can be
    ''' used to invoke generated data access methods.
    ''' </summary>
    Public Shared Function GetOLAKSICEDataAdapter() As IOLAKSICEDataAdapter
        Return daFactory.GetOLAKSICEDataAdapter()
    End Function

    ''' <summary>
    ''' This method will construct a IOBUSTAVADataAdapter. This instance can be
    ''' used to invoke generated data access methods.
    ''' </summary>
    Public Shared Function GetOBUSTAVADataAdapter() As IOBUSTAVADataAdapter
        Return daFactory.GetOBUSTAVADataAdapter()
    End Function

    ''' <summary>
    ''' This method will construct a IOBRACUNDataAdapter. This instance can be
    ''' used to invoke generated data access methods.
    ''' </summary>
    Public Shared Function GetOBRACUNDataAdapter() As IOBRACUNDataAdapter
        Return daFactory.GetOBRACUNDataAdapter()
    End Function

    ''' <summary>
    ''' This method will construct a IKORISNIKDataAdapter. This instance can be
    ''' used to invoke generated data access methods.
    ''' </summary>
    Public Shared Function GetKORISNIKDataAdapter() As IKORISNIKDataAdapter
        Return daFactory.GetKORISNIKDataAdapter()
    End Function

    ''' <summary>
    ''' This method will construct a IGRUPEOLAKSICADataAdapter. This instance can be
    ''' used to invoke generated data access methods.
    ''' </summary>
    Public Shared Function GetGRUPEOLAKSICADataAdapter() As IGRUPEOLAKSICADataAdapter
        Return daFactory.GetGRUPEOLAKSICADataAdapter()
    End Function

    ''' <summary>
    ''' This method will construct a IELEMENTDataAdapter. This instance can be
    ''' used to invoke generated data access methods.
    ''' </summary>
    Public Shared Function GetELEMENTDataAdapter() As IELEMENTDataAdapter
        Return daFactory.GetELEMENTDataAdapter()
    End Function

    ''' <summary>
    ''' This method will construct a IDRUGIDOHODAKODBITAKDataAdapter. This instance can be
    ''' used to invoke generated data access methods.
    ''' </summary>
    Public Shared Function GetDRUGIDOHODAKODBITAKDataAdapter() As IDRUGIDOHODAKODBITAKDataAdapter
        Return daFactory.GetDRUGIDOHODAKODBITAKDataAdapter()
    End Function

    ''' <summary>
    ''' This method will construct a IDRUGIDOHODAKDataAdapter. This instance can be
    ''' used to invoke generated data access methods.
    ''' </summary>
    Public Shared Function GetDRUGIDOHODAKDataAdapter() As IDRUGIDOHODAKDataAdapter
        Return daFactory.GetDRUGIDOHODAKDataAdapter()
    End Function

    ''' <summary>
    ''' This method will construct a IDOPRINOSDataAdapter. This instance can be
    ''' used to invoke generated data access methods.
    ''' </summary>
    Public Shared Function GetDOPRINOSDataAdapter() As IDOPRINOSDataAdapter
        Return daFactory.GetDOPRINOSDataAdapter()
    End Function

    ''' <summary>
    ''' This method will construct a IBRACNOSTANJEDataAdapter. This instance can be
    ''' used to invoke generated data access methods.
    ''' </summary>
    Public Shared Function GetBRACNOSTANJEDataAdapter() As IBRACNOSTANJEDataAdapter
        Return daFactory.GetBRACNOSTANJEDataAdapter()
    End Function

    ''' <summary>
    ''' This method will construct a IBENEFICIRANIDataAdapter. This instance can be
    ''' used to invoke generated data access methods.
    ''' </summary>
    Public Shared Function GetBENEFICIRANIDataAdapter() As IBENEFICIRANIDataAdapter
        Return daFactory.GetBENEFICIRANIDataAdapter()
    End Function

    ''' <summary>
    ''' This method will construct a IBANKEDataAdapter. This instance can be
    ''' used to invoke generated data access methods.
    ''' </summary>
    Public Shared Function GetBANKEDataAdapter() As IBANKEDataAdapter
        Return daFactory.GetBANKEDataAdapter()
    End Function

End Class
