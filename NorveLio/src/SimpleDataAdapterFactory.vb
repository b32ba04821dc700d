' Builds data-access objects for the application: each IDataAdapterFactory getter returns a newly
' constructed adapter for one entity interface, and the transaction getters wrap a new
' VallevanTransaction. The class keeps no fields of its own, so every instance behaves the same
' and one adapter is never shared between callers. The two IConnectedDataAdapterFactory properties
' hold no state either. They read and write the singletons
' EnterpriseLibrary.Instance.ConfigurationContext and Configuration.Instance, so a value assigned
' through any factory instance is seen by all other code that uses those singletons.
Option Strict On
Option Explicit On 

Imports System
Imports Vallevan.Configuration
Imports Vallevan.Data
Imports Microsoft.Practices.EnterpriseLibrary.Configuration


''' <summary>
''' Has no fields and no explicit constructor, so it can be created freely and used from any caller
''' without setup. Derived factories can replace individual adapters by overriding only the getters
''' they need.
''' </summary>
Public Class SimpleDataAdapterFactory
  Implements IDataAdapterFactory, Vallevan.Configuration.IConnectedDataAdapterFactory


#Region "IDataAdapterFactory interface"
  ''' <summary>
  ''' Every adapter getter follows this pattern and returns a new object on each call. Two calls
  ''' never yield the same instance, so adapter state is never shared between callers. Being
  ''' Overridable lets a subclass return a different implementation of the interface.
  ''' </summary>
  Public Overridable Function GetdpPartnerDataAdapter() As IdpPartnerDataAdapter Implements IDataAdapterFactory.GetdpPartnerDataAdapter
    Return New dpPartnerDataAdapter
  End Function
  Public Overridable Function GetPARTNERDataAdapter() As IPARTNERDataAdapter Implements IDataAdapterFactory.GetPARTNERDataAdapter
    Return New PARTNERDataAdapter
  End Function
  Public Overridable Function GetPREGLEDSVIHRACUNADataAdapter() As IPREGLEDSVIHRACUNADataAdapter Implements IDataAdapterFactory.GetPREGLEDSVIHRACUNADataAdapter
    Return New PREGLEDSVIHRACUNADataAdapter
  End Function
  Public Overridable Function GetRACUNDataAdapter() As IRACUNDataAdapter Implements IDataAdapterFactory.GetRACUNDataAdapter
    Return New RACUNDataAdapter
  End Function
  Public Overridable Function GetPREGLEDRACUNADataAdapter() As IPREGLEDRACUNADataAdapter Implements IDataAdapterFactory.GetPREGLEDRACUNADataAdapter
    Return New PREGLEDRACUNADataAdapter
  End Function
  Public Overridable Function GetURADataAdapter() As IURADataAdapter Implements IDataAdapterFactory.GetURADataAdapter
    Return New URADataAdapter
  End Function
  Public Overridable Function GetTIPPARTNERADataAdapter() As ITIPPARTNERADataAdapter Implements IDataAdapterFactory.GetTIPPARTNERADataAdapter
    Return New TIPPARTNERADataAdapter
  End Function
  Public Overridable Function GetIRADataAdapter() As IIRADataAdapter Implements IDataAdapterFactory.GetIRADataAdapter
    Return New IRADataAdapter
  End Function
  Public Overridable Function GetINSTALACIJADataAdapter() As IINSTALACIJADataAdapter Implements IDataAdapterFactory.GetINSTALACIJADataAdapter
    Return New INSTALACIJADataAdapter
  End Function
  Public Overridable Function GetGKSTAVKADataAdapter() As IGKSTAVKADataAdapter Implements IDataAdapterFactory.GetGKSTAVKADataAdapter
    ' Unlike the other getters, this adapter is built through a constructor that takes one
    ' argument, and the factory always passes Nothing. A derived factory that must supply a real
    ' value has to override this method.
    Return New GKSTAVKADataAdapter(Nothing)
  End Function
  Public Overridable Function GetBLAGAJNADataAdapter() As IBLAGAJNADataAdapter Implements IDataAdapterFactory.GetBLAGAJNADataAdapter
    Return New BLAGAJNADataAdapter
  End Function
  Public Overridable Function GetTIPIRADataAdapter() As ITIPIRADataAdapter Implements IDataAdapterFactory.GetTIPIRADataAdapter
    Return New TIPIRADataAdapter
  End Function
  Public Overridable Function GetSTRANAKNJIZENJADataAdapter() As ISTRANAKNJIZENJADataAdapter Implements IDataAdapterFactory.GetSTRANAKNJIZENJADataAdapter
    Return New STRANAKNJIZENJADataAdapter
  End Function
  Public Overridable Function GetPROIZVODDataAdapter() As IPROIZVODDataAdapter Implements IDataAdapterFactory.GetPROIZVODDataAdapter
    Return New PROIZVODDataAdapter
  End Function
  Public Overridable Function GetORGJEDDataAdapter() As IORGJEDDataAdapter Implements IDataAdapterFactory.GetORGJEDDataAdapter
    Return New ORGJEDDataAdapter
  End Function
  Public Overridable Function GetMJESTOTROSKADataAdapter() As IMJESTOTROSKADataAdapter Implements IDataAdapterFactory.GetMJESTOTROSKADataAdapter
    Return New MJESTOTROSKADataAdapter
  End Function
  Public Overridable Function GetKONTODataAdapter() As IKONTODataAdapter Implements IDataAdapterFactory.GetKONTODataAdapter
    Return New KONTODataAdapter
  End Function
  Public Overridable Function GetIRASPRANCADataAdapter() As IIRASPRANCADataAdapter Implements IDataAdapterFactory.GetIRASPRANCADataAdapter
    Return New IRASPRANCADataAdapter
  End Function
  Public Overridable Function GetDOKUMENTDataAdapter() As IDOKUMENTDataAdapter Implements IDataAdapterFactory.GetDOKUMENTDataAdapter
    Return New DOKUMENTDataAdapter
  End Function
  Public Overridable Function GetDJELATNIKDataAdapter() As IDJELATNIKDataAdapter Implements IDataAdapterFactory.GetDJELATNIKDataAdapter
    Return New DJELATNIKDataAdapter
  End Function
  Public Overridable Function GetBLGVRSTEDOKDataAdapter() As IBLGVRSTEDOKDataAdapter Implements IDataAdapterFactory.GetBLGVRSTEDOKDataAdapter
    Return New BLGVRSTEDOKDataAdapter
  End Function
  Public Overridable Function GetbrojzaduzenihDataAdapter() As IbrojzaduzenihDataAdapter Implements IDataAdapterFactory.GetbrojzaduzenihDataAdapter
    Return New brojzaduzenihDataAdapter
  End Function
  Public Overridable Function GetTIPURADataAdapter() As ITIPURADataAdapter Implements IDataAdapterFactory.GetTIPURADataAdapter
    Return New TIPURADataAdapter
  End Function
  Public Overridable Function GetTIPPROIZVODADataAdapter() As ITIPPROIZVODADataAdapter Implements IDataAdapterFactory.GetTIPPROIZVODADataAdapter
    Return New TIPPROIZVODADataAdapter
  End Function
  Public Overridable Function GetTIPDOKUMENTADataAdapter() As ITIPDOKUMENTADataAdapter Implements IDataAdapterFactory.GetTIPDOKUMENTADataAdapter
    Return New TIPDOKUMENTADataAdapter
  End Function
  Public Overridable Function GetPOREZDataAdapter() As IPOREZDataAdapter Implements IDataAdapterFactory.GetPOREZDataAdapter
    Return New POREZDataAdapter
  End Function
  Public Overridable Function GetPLANNABAVEDataAdapter() As IPLANNABAVEDataAdapter Implements IDataAdapterFactory.GetPLANNABAVEDataAdapter
    Return New PLANNABAVEDataAdapter
  End Function
  Public Overridable Function GetKORISNIKDataAdapter() As IKORISNIKDataAdapter Implements IDataAdapterFactory.GetKORISNIKDataAdapter
    Return New KORISNIKDataAdapter
  End Function
  Public Overridable Function GetGKPLANNABAVEDataAdapter() As IGKPLANNABAVEDataAdapter Implements IDataAdapterFactory.GetGKPLANNABAVEDataAdapter
    Return New GKPLANNABAVEDataAdapter
  End Function
  Public Overridable Function GetAKTIVNOSTDataAdapter() As IAKTIVNOSTDataAdapter Implements IDataAdapterFactory.GetAKTIVNOSTDataAdapter
    Return New AKTIVNOSTDataAdapter
  End Function
  Public Overridable Function GetAKTIVNEGODINEDataAdapter() As IAKTIVNEGODINEDataAdapter Implements IDataAdapterFactory.GetAKTIVNEGODINEDataAdapter
    Return New AKTIVNEGODINEDataAdapter
  End Function
  ''' <summary>
  ''' The requested isolation level is passed straight to the VallevanTransaction constructor, and
  ''' each call creates a separate transaction object. These two methods are not Overridable, unlike
  ''' the adapter getters, so a subclass cannot change how transactions are created by overriding
  ''' them.
  ''' </summary>
  Public Function GetVallevanTransaction(ByVal level As System.Data.IsolationLevel) As Vallevan.Data.IVallevanTransaction Implements Vallevan.Data.IDataAdapterFactory.GetVallevanTransaction
    Return New VallevanTransaction(level)
  End Function
  ''' <summary>
  ''' Leaves the isolation level to the VallevanTransaction parameterless constructor.
  ''' </summary>
  Public Function GetVallevanTransaction() As Vallevan.Data.IVallevanTransaction Implements Vallevan.Data.IDataAdapterFactory.GetVallevanTransaction
    Return New VallevanTransaction()
  End Function
#End Region

#Region "IConnectedDataAdapterFactory interface"

  ''' <summary>
  ''' Exposed as Object so the interface does not depend on the Enterprise Library type. Reading
  ''' returns whatever context is currently set on the shared EnterpriseLibrary instance, not a
  ''' per-factory copy.
  ''' </summary>
  Public Property EnterpriseLibraryConfigurationContext() As Object Implements Vallevan.Configuration.IConnectedDataAdapterFactory.EnterpriseLibraryConfigurationContext
    Get
      Return EnterpriseLibrary.Instance.ConfigurationContext
    End Get
    Set(ByVal Value As Object)
      ' CType converts Nothing to Nothing, which clears the shared context. Any value that is not
      ' a ConfigurationContext throws an InvalidCastException, and in that case the current
      ' context stays unchanged. Because the target is a singleton, the assignment affects every
      ' user of EnterpriseLibrary.Instance, not just this factory.
      EnterpriseLibrary.Instance.ConfigurationContext = CType(Value, ConfigurationContext)
    End Set
  End Property

  ''' <summary>
  ''' The property name matches its interface type name. Both accessors forward to the shared
  ''' Configuration.Instance, so the factory holds no configuration of its own.
  ''' </summary>
  Public Property IVallevanConfiguration() As Vallevan.Configuration.IVallevanConfiguration Implements Vallevan.Configuration.IConnectedDataAdapterFactory.IVallevanConfiguration
    Get
      Return Configuration.Instance
    End Get
    Set(ByVal Value As Vallevan.Configuration.IVallevanConfiguration)
      ' Replaces the configuration process-wide: code that later reads Configuration.Instance,
      ' through this factory or directly, sees the new value, including Nothing if that is what
      ' was assigned.
      Configuration.Instance = Value
    End Set
  End Property

#End Region

End Class
