''' <summary>
''' Gathers the entity data adapters behind one object: each of its 33 parameterless accessors
''' returns the adapter interface for one entity set, and any implementation must also satisfy the
''' inherited Vallevan.Data.IVallevanTransactionFactory contract. Code that holds an
''' IDataAdapterFactory can switch every adapter implementation at once by being given a different
''' factory. The adapter interfaces declared alongside it share a common shape of Update,
''' GetRecordCount, FillPage and keyed Fill calls, differing mainly in their typed data set and key
''' type.
''' </summary>
Public Interface IDataAdapterFactory
    Inherits Vallevan.Data.IVallevanTransactionFactory
    Function GetVRSTAOBUSTAVEDataAdapter() As IVRSTAOBUSTAVEDataAdapter
    Function GetVRSTAELEMENTDataAdapter() As IVRSTAELEMENTDataAdapter
    Function GetVRSTADOPRINOSDataAdapter() As IVRSTADOPRINOSDataAdapter
    Function GetVIRMANIDataAdapter() As IVIRMANIDataAdapter
    Function GetVALUTEDataAdapter() As IVALUTEDataAdapter
    Function GetTITULADataAdapter() As ITITULADataAdapter
    Function GetTIPOLAKSICEDataAdapter() As ITIPOLAKSICEDataAdapter
    Function GetTIPIZNOSADataAdapter() As ITIPIZNOSADataAdapter
    Function GetSTRUKADataAdapter() As ISTRUKADataAdapter
    Function GetSTRUCNASPREMADataAdapter() As ISTRUCNASPREMADataAdapter
    Function GetSKUPPOREZAIDOPRINOSADataAdapter() As ISKUPPOREZAIDOPRINOSADataAdapter
    Function GetRSVRSTEOBVEZNIKADataAdapter() As IRSVRSTEOBVEZNIKADataAdapter
    Function GetRSVRSTEOBRACUNADataAdapter() As IRSVRSTEOBRACUNADataAdapter
    Function GetRSMADataAdapter() As IRSMADataAdapter
    Function GetRADNOMJESTODataAdapter() As IRADNOMJESTODataAdapter
    Function GetRADNIKDataAdapter() As IRADNIKDataAdapter
    ''' <summary>
    ''' Unlike the other adapter interfaces declared alongside it, IPOREZDataAdapter has a settable
    ''' DatumObracuna property, so whether this accessor returns a fresh or a shared adapter decides
    ''' whether that value carries over between callers.
    ''' </summary>
    Function GetPOREZDataAdapter() As IPOREZDataAdapter
    Function GetOSOBNIODBITAKDataAdapter() As IOSOBNIODBITAKDataAdapter
    Function GetOSNOVAOSIGURANJADataAdapter() As IOSNOVAOSIGURANJADataAdapter
    Function GetORGDIODataAdapter() As IORGDIODataAdapter
    Function GetOPCINADataAdapter() As IOPCINADataAdapter
    Function GetOLAKSICEDataAdapter() As IOLAKSICEDataAdapter
    Function GetOBUSTAVADataAdapter() As IOBUSTAVADataAdapter
    Function GetOBRACUNDataAdapter() As IOBRACUNDataAdapter
    Function GetKORISNIKDataAdapter() As IKORISNIKDataAdapter
    Function GetGRUPEOLAKSICADataAdapter() As IGRUPEOLAKSICADataAdapter
    Function GetELEMENTDataAdapter() As IELEMENTDataAdapter
    Function GetDRUGIDOHODAKODBITAKDataAdapter() As IDRUGIDOHODAKODBITAKDataAdapter
    Function GetDRUGIDOHODAKDataAdapter() As IDRUGIDOHODAKDataAdapter
    Function GetDOPRINOSDataAdapter() As IDOPRINOSDataAdapter
    Function GetBRACNOSTANJEDataAdapter() As IBRACNOSTANJEDataAdapter
    Function GetBENEFICIRANIDataAdapter() As IBENEFICIRANIDataAdapter
    Function GetBANKEDataAdapter() As IBANKEDataAdapter
End Interface
