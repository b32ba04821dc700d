''' <summary>
''' Declares the factory contract that hands out one adapter per record type. Each getter returns an
''' adapter interface rather than a class, so callers depend only on these contracts and the
''' implementing factory picks the concrete type. Because it inherits
''' Vallevan.Data.IDataAdapterFactory, an implementation must also supply that base interface's
''' members. The adapters returned here are the only route to each table's Fill and Update
''' operations declared in the sibling interfaces.
''' </summary>
Public Interface IDataAdapterFactory
    Inherits Vallevan.Data.IDataAdapterFactory

	''' <summary>
	''' The getter names keep the lowercase spelling of dpPartner, and the same holds for
	''' brojzaduzenih further down.
	''' </summary>
	Function GetdpPartnerDataAdapter() As IdpPartnerDataAdapter

       Function GetPARTNERDataAdapter() As IPARTNERDataAdapter

       ''' <summary>
       ''' This adapter and the one for PREGLEDRACUNA declare no Update and fill a RACUNDataSet, the
       ''' same typed set that the RACUN adapter fills and updates.
       ''' </summary>
       Function GetPREGLEDSVIHRACUNADataAdapter() As IPREGLEDSVIHRACUNADataAdapter

       Function GetRACUNDataAdapter() As IRACUNDataAdapter

       Function GetPREGLEDRACUNADataAdapter() As IPREGLEDRACUNADataAdapter

       Function GetURADataAdapter() As IURADataAdapter

       Function GetTIPPARTNERADataAdapter() As ITIPPARTNERADataAdapter

       Function GetIRADataAdapter() As IIRADataAdapter

       Function GetINSTALACIJADataAdapter() As IINSTALACIJADataAdapter

       Function GetGKSTAVKADataAdapter() As IGKSTAVKADataAdapter

       Function GetBLAGAJNADataAdapter() As IBLAGAJNADataAdapter

       Function GetTIPIRADataAdapter() As ITIPIRADataAdapter

       Function GetSTRANAKNJIZENJADataAdapter() As ISTRANAKNJIZENJADataAdapter

       Function GetPROIZVODDataAdapter() As IPROIZVODDataAdapter

       Function GetORGJEDDataAdapter() As IORGJEDDataAdapter

       Function GetMJESTOTROSKADataAdapter() As IMJESTOTROSKADataAdapter

       Function GetKONTODataAdapter() As IKONTODataAdapter

       Function GetIRASPRANCADataAdapter() As IIRASPRANCADataAdapter

       Function GetDOKUMENTDataAdapter() As IDOKUMENTDataAdapter

       ''' <summary>
       ''' Each getter pairs with one interface of the same stem, for example DJELATNIK with
       ''' IDJELATNIKDataAdapter, whose members are all keyed or paged by that record type's
       ''' columns.
       ''' </summary>
       Function GetDJELATNIKDataAdapter() As IDJELATNIKDataAdapter

       Function GetBLGVRSTEDOKDataAdapter() As IBLGVRSTEDOKDataAdapter

       Function GetbrojzaduzenihDataAdapter() As IbrojzaduzenihDataAdapter

       Function GetTIPURADataAdapter() As ITIPURADataAdapter

       Function GetTIPPROIZVODADataAdapter() As ITIPPROIZVODADataAdapter

       Function GetTIPDOKUMENTADataAdapter() As ITIPDOKUMENTADataAdapter

       Function GetPOREZDataAdapter() As IPOREZDataAdapter

       Function GetPLANNABAVEDataAdapter() As IPLANNABAVEDataAdapter

       Function GetKORISNIKDataAdapter() As IKORISNIKDataAdapter

       Function GetGKPLANNABAVEDataAdapter() As IGKPLANNABAVEDataAdapter

       Function GetAKTIVNOSTDataAdapter() As IAKTIVNOSTDataAdapter

       Function GetAKTIVNEGODINEDataAdapter() As IAKTIVNEGODINEDataAdapter

   End Interface
