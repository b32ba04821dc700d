' Creates data-access objects for the business tables and starts ValleVan transactions, and keeps
' no state of its own. Each adapter getter builds a new concrete adapter and returns it through
' its interface. Both transaction methods build a new VallevanTransaction on every call. The two
' configuration properties hold no fields and pass every read and write straight to process-wide
' singletons, so all instances of this factory share the same configuration context and the same
' configuration.
Option Explicit On 

Imports Vallevan.Values
Imports Vallevan.Validation
Imports Vallevan.Configuration
Imports Vallevan.Data
Imports Vallevan.Data.SqlClient
Imports System
Imports System.Data
Imports System.Data.SqlClient

''' <summary>
''' Factory that supplies one data adapter per business table and starts ValleVan transactions.
''' Callers depend only on the adapter interfaces, so a subclass can replace any single adapter
''' without touching the others.
''' </summary>
Public Class SimpleDataAdapterFactory
    Implements IDataAdapterFactory, IConnectedDataAdapterFactory


#Region " DataAdapter members "


    ''' <summary>
    ''' Every getter in this region follows the same shape: it creates a new adapter on each call
    ''' and caches nothing. Two calls therefore return two independent objects, and the caller owns
    ''' each one. The factory has no fields, so a subclass that overrides one getter has no shared
    ''' state to keep consistent with the others.
    ''' </summary>
    Overridable Function GetVRSTAOBUSTAVEDataAdapter() As ZalbeNex.IVRSTAOBUSTAVEDataAdapter Implements ZalbeNex.IDataAdapterFactory.GetVRSTAOBUSTAVEDataAdapter
        ' The concrete class is fixed here, but callers only see the interface type. A caller that
        ' casts the result to VRSTAOBUSTAVEDataAdapter will fail if a subclass returns a different
        ' implementation.
        Return New ZalbeNex.VRSTAOBUSTAVEDataAdapter()
    End Function

    Overridable Function GetVRSTAELEMENTDataAdapter() As ZalbeNex.IVRSTAELEMENTDataAdapter Implements ZalbeNex.IDataAdapterFactory.GetVRSTAELEMENTDataAdapter
        Return New ZalbeNex.VRSTAELEMENTDataAdapter()
    End Function

    Overridable Function GetVRSTADOPRINOSDataAdapter() As ZalbeNex.IVRSTADOPRINOSDataAdapter Implements ZalbeNex.IDataAdapterFactory.GetVRSTADOPRINOSDataAdapter
        Return New ZalbeNex.VRSTADOPRINOSDataAdapter()
    End Function

    Overridable Function GetVIRMANIDataAdapter() As ZalbeNex.IVIRMANIDataAdapter Implements ZalbeNex.IDataAdapterFactory.GetVIRMANIDataAdapter
        Return New ZalbeNex.VIRMANIDataAdapter()
    End Function

    Overridable Function GetVALUTEDataAdapter() As ZalbeNex.IVALUTEDataAdapter Implements ZalbeNex.IDataAdapterFactory.GetVALUTEDataAdapter
        Return New ZalbeNex.VALUTEDataAdapter()
    End Function

    Overridable Function GetTITULADataAdapter() As ZalbeNex.ITITULADataAdapter Implements ZalbeNex.IDataAdapterFactory.GetTITULADataAdapter
        Return New ZalbeNex.TITULADataAdapter()
    End Function

    Overridable Function GetTIPOLAKSICEDataAdapter() As ZalbeNex.ITIPOLAKSICEDataAdapter Implements ZalbeNex.IDataAdapterFactory.GetTIPOLAKSICEDataAdapter
        Return New ZalbeNex.TIPOLAKSICEDataAdapter()
    End Function

    Overridable Function GetTIPIZNOSADataAdapter() As ZalbeNex.ITIPIZNOSADataAdapter Implements ZalbeNex.IDataAdapterFactory.GetTIPIZNOSADataAdapter
        Return New ZalbeNex.TIPIZNOSADataAdapter()
    End Function

    Overridable Function GetSTRUKADataAdapter() As ZalbeNex.ISTRUKADataAdapter Implements ZalbeNex.IDataAdapterFactory.GetSTRUKADataAdapter
        Return New ZalbeNex.STRUKADataAdapter()
    End Function

    Overridable Function GetSTRUCNASPREMADataAdapter() As ZalbeNex.ISTRUCNASPREMADataAdapter Implements ZalbeNex.IDataAdapterFactory.GetSTRUCNASPREMADataAdapter
        Return New ZalbeNex.STRUCNASPREMADataAdapter()
    End Function

    ''' <summary>
    ''' Like its neighbours, this getter is Overridable and returns a new instance. Overriding it
    ''' changes only this table's adapter, and the factory keeps serving the rest.
    ''' </summary>
    Overridable Function GetSKUPPOREZAIDOPRINOSADataAdapter() As ZalbeNex.ISKUPPOREZAIDOPRINOSADataAdapter Implements ZalbeNex.IDataAdapterFactory.GetSKUPPOREZAIDOPRINOSADataAdapter
        Return New ZalbeNex.SKUPPOREZAIDOPRINOSADataAdapter()
    End Function

    Overridable Function GetRSVRSTEOBVEZNIKADataAdapter() As ZalbeNex.IRSVRSTEOBVEZNIKADataAdapter Implements ZalbeNex.IDataAdapterFactory.GetRSVRSTEOBVEZNIKADataAdapter
        Return New ZalbeNex.RSVRSTEOBVEZNIKADataAdapter()
    End Function

    Overridable Function GetRSVRSTEOBRACUNADataAdapter() As ZalbeNex.IRSVRSTEOBRACUNADataAdapter Implements ZalbeNex.IDataAdapterFactory.GetRSVRSTEOBRACUNADataAdapter
        Return New ZalbeNex.RSVRSTEOBRACUNADataAdapter()
    End Function

    Overridable Function GetRSMADataAdapter() As ZalbeNex.IRSMADataAdapter Implements ZalbeNex.IDataAdapterFactory.GetRSMADataAdapter
        Return New ZalbeNex.RSMADataAdapter()
    End Function

    Overridable Function GetRADNOMJESTODataAdapter() As ZalbeNex.IRADNOMJESTODataAdapter Implements ZalbeNex.IDataAdapterFactory.GetRADNOMJESTODataAdapter
        Return New ZalbeNex.RADNOMJESTODataAdapter()
    End Function

    Overridable Function GetRADNIKDataAdapter() As ZalbeNex.IRADNIKDataAdapter Implements ZalbeNex.IDataAdapterFactory.GetRADNIKDataAdapter
        Return New ZalbeNex.RADNIKDataAdapter()
    End Function

    Overridable Function GetPOREZDataAdapter() As ZalbeNex.IPOREZDataAdapter Implements ZalbeNex.IDataAdapterFactory.GetPOREZDataAdapter
        Return New ZalbeNex.POREZDataAdapter()
    End Function

    Overridable Function GetOSOBNIODBITAKDataAdapter() As ZalbeNex.IOSOBNIODBITAKDataAdapter Implements ZalbeNex.IDataAdapterFactory.GetOSOBNIODBITAKDataAdapter
        Return New ZalbeNex.OSOBNIODBITAKDataAdapter()
    End Function

    Overridable Function GetOSNOVAOSIGURANJADataAdapter() As ZalbeNex.IOSNOVAOSIGURANJADataAdapter Implements ZalbeNex.IDataAdapterFactory.GetOSNOVAOSIGURANJADataAdapter
        Return New ZalbeNex.OSNOVAOSIGURANJADataAdapter()
    End Function

    Overridable Function GetORGDIODataAdapter() As ZalbeNex.IORGDIODataAdapter Implements ZalbeNex.IDataAdapterFactory.GetORGDIODataAdapter
        Return New ZalbeNex.ORGDIODataAdapter()
    End Function

    Overridable Function GetOPCINADataAdapter() As ZalbeNex.IOPCINADataAdapter Implements ZalbeNex.IDataAdapterFactory.GetOPCINADataAdapter
        Return New ZalbeNex.OPCINADataAdapter()
    End Function

    Overridable Function GetOLAKSICEDataAdapter() As ZalbeNex.IOLAKSICEDataAdapter Implements ZalbeNex.IDataAdapterFactory.GetOLAKSICEDataAdapter
        Return New ZalbeNex.OLAKSICEDataAdapter()
    End Function

    Overridable Function GetOBUSTAVADataAdapter() As ZalbeNex.IOBUSTAVADataAdapter Implements ZalbeNex.IDataAdapterFactory.GetOBUSTAVADataAdapter
        Return New ZalbeNex.OBUSTAVADataAdapter()
    End Function

    Overridable Function GetOBRACUNDataAdapter() As ZalbeNex.IOBRACUNDataAdapter Implements ZalbeNex.IDataAdapterFactory.GetOBRACUNDataAdapter
        Return New ZalbeNex.OBRACUNDataAdapter()
    End Function

    Overridable Function GetKORISNIKDataAdapter() As ZalbeNex.IKORISNIKDataAdapter Implements ZalbeNex.IDataAdapterFactory.GetKORISNIKDataAdapter
        Return New ZalbeNex.KORISNIKDataAdapter()
    End Function

    Overridable Function GetGRUPEOLAKSICADataAdapter() As ZalbeNex.IGRUPEOLAKSICADataAdapter Implements ZalbeNex.IDataAdapterFactory.GetGRUPEOLAKSICADataAdapter
        Return New ZalbeNex.GRUPEOLAKSICADataAdapter()
    End Function

    ''' <summary>
    ''' ELEMENTDataAdapter and VRSTAELEMENTDataAdapter come from separate getters with separate
    ''' interface types. Replacing one in a subclass leaves the other unchanged.
    ''' </summary>
    Overridable Function GetELEMENTDataAdapter() As ZalbeNex.IELEMENTDataAdapter Implements ZalbeNex.IDataAdapterFactory.GetELEMENTDataAdapter
        Return New ZalbeNex.ELEMENTDataAdapter()
    End Function

    Overridable Function GetDRUGIDOHODAKODBITAKDataAdapter() As ZalbeNex.IDRUGIDOHODAKODBITAKDataAdapter Implements ZalbeNex.IDataAdapterFactory.GetDRUGIDOHODAKODBITAKDataAdapter
        Return New ZalbeNex.DRUGIDOHODAKODBITAKDataAdapter()
    End Function

    Overridable Function GetDRUGIDOHODAKDataAdapter() As ZalbeNex.IDRUGIDOHODAKDataAdapter Implements ZalbeNex.IDataAdapterFactory.GetDRUGIDOHODAKDataAdapter
        Return New ZalbeNex.DRUGIDOHODAKDataAdapter()
    End Function

    Overridable Function GetDOPRINOSDataAdapter() As ZalbeNex.IDOPRINOSDataAdapter Implements ZalbeNex.IDataAdapterFactory.GetDOPRINOSDataAdapter
        Return New ZalbeNex.DOPRINOSDataAdapter()
    End Function

    Overridable Function GetBRACNOSTANJEDataAdapter() As ZalbeNex.IBRACNOSTANJEDataAdapter Implements ZalbeNex.IDataAdapterFactory.GetBRACNOSTANJEDataAdapter
        Return New ZalbeNex.BRACNOSTANJEDataAdapter()
    End Function

    Overridable Function GetBENEFICIRANIDataAdapter() As ZalbeNex.IBENEFICIRANIDataAdapter Implements ZalbeNex.IDataAdapterFactory.GetBENEFICIRANIDataAdapter
        Return New ZalbeNex.BENEFICIRANIDataAdapter()
    End Function

    ''' <summary>
    ''' Each getter carries an Implements clause that names a member of IDataAdapterFactory. Adding
    ''' a table therefore needs both a new interface member and a matching getter here. If either is
    ''' missing, the code does not compile, because every interface member must be implemented and
    ''' every Implements target must exist.
    ''' </summary>
    Overridable Function GetBANKEDataAdapter() As ZalbeNex.IBANKEDataAdapter Implements ZalbeNex.IDataAdapterFactory.GetBANKEDataAdapter
        Return New ZalbeNex.BANKEDataAdapter()
    End Function

#End Region


#Region " VallevanTransaction members "

    ''' <summary>
    ''' This satisfies IVallevanTransactionFactory. Because the class names only
    ''' IDataAdapterFactory and IConnectedDataAdapterFactory, one of those must inherit it. The
    ''' caller's isolation level is passed to the new transaction unchanged.
    ''' </summary>
    Function GetVallevanTransaction(ByVal level As System.Data.IsolationLevel) As Vallevan.Data.IVallevanTransaction Implements Vallevan.Data.IVallevanTransactionFactory.GetVallevanTransaction

        ' A new transaction object is created on each call, and the factory keeps no reference to
        ' it. Committing or ending the transaction is up to the caller, and two calls never share
        ' a transaction.
        Return New VallevanTransaction(level)

    End Function

    ''' <summary>
    ''' This overload sets no isolation level and leaves the choice to VallevanTransaction's own
    ''' default. Unlike the adapter getters, the transaction methods are not Overridable.
    ''' </summary>
    Function GetVallevanTransaction() As Vallevan.Data.IVallevanTransaction Implements Vallevan.Data.IVallevanTransactionFactory.GetVallevanTransaction

        ' The parameterless constructor is used here, so no isolation value flows from this
        ' factory into the transaction.
        Return New VallevanTransaction()

    End Function

#End Region

#Region " Configuration properties "
    ''' <summary>
    ''' No value is stored in the factory. The getter and setter both go to the EnterpriseLibrary
    ''' singleton, so a context set through one factory instance is returned by every other instance
    ''' and by any code reading that singleton directly.
    ''' </summary>
    Property EnterpriseLibraryConfigurationContext() As Object Implements Vallevan.Configuration.IConnectedDataAdapterFactory.EnterpriseLibraryConfigurationContext
        Get
            ' Whatever the singleton holds at call time is returned. This includes a value set
            ' elsewhere in the process after this factory was created.
            Return Vallevan.Configuration.EnterpriseLibrary.Instance.ConfigurationContext
        End Get
        Set(ByVal Value As Object)
            ' The parameter is typed Object, so this layer accepts any value without checking it.
            ' Whatever the singleton does with an unexpected type happens inside
            ' EnterpriseLibrary, not here.
            Vallevan.Configuration.EnterpriseLibrary.Instance.ConfigurationContext = Value
        End Set
    End Property

    ''' <summary>
    ''' The property is named after its own interface type and follows the same pass-through pattern
    ''' as the context property above. It reads and writes Configuration.Instance and keeps no copy.
    ''' </summary>
    Property IVallevanConfiguration() As Vallevan.Configuration.IVallevanConfiguration Implements Vallevan.Configuration.IConnectedDataAdapterFactory.IVallevanConfiguration
        Get
            ' The current process-wide configuration is returned on each read. A later assignment
            ' through any factory, or directly to Configuration.Instance, changes what this getter
            ' returns.
            Return Vallevan.Configuration.Configuration.Instance
        End Get
        Set(ByVal Value As Vallevan.Configuration.IVallevanConfiguration)
            ' Setting this swaps the configuration for the whole process, and every ValleVan
            ' component reading Configuration.Instance afterwards sees the new value.
            Vallevan.Configuration.Configuration.Instance = Value
        End Set
    End Property

#End Region

End Class
