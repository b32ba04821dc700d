' Defines the XML-serializable object model of an "Ip" form: an `Ip` root with a storno attribute,
' a year-of-payment element and employer and form-detail children, plus helper types for the
' obligor and a phone list. Each child object is held in a public double-underscore field that the
' serializer reads, while a matching `XmlIgnore` property creates an empty child on first read.
' Because of that lazy creation, merely reading a property makes the element appear in the output.
' `MakeSchemaCompliant` walks down from the root through these getters, so every child along the
' path exists afterwards and empty collections gain a placeholder entry.
Option Strict Off
Option Explicit On

Imports NetAdvantage
Imports System.Xml.Serialization

Namespace Global.IpObrazac

''' <summary>
''' Two optional child elements, worker and pensioner, each filled only in its own case according to
''' the summaries, with no shared state between them.
''' </summary>
<System.SerializableAttribute(), _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="ObveznikTip", Namespace:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0")>  _
Public Class ObveznikTip
    
    '''<summary>
    '''Popunjava se samo ako je obveznik zaposlenik 
    '''</summary>
    <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(RadnikTip), ElementName:="ip:Radnik", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public __Radnik As RadnikTip
    
    '''<summary>
    '''Popunjava se samo ako je obveznik umirovljenik
    '''</summary>
    <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(UmirovljenikTip), ElementName:="Umirovljenik", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public __Umirovljenik As UmirovljenikTip
    
    ''' <summary>
    ''' Reading this property when the field is Nothing stores a new empty `RadnikTip`, so a
    ''' `Radnik` element is serialized from then on; test `__Radnik` directly to check presence
    ''' without creating it.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Radnik() As RadnikTip
        Get
            If (Me.__Radnik Is Nothing) Then
                Me.__Radnik = New RadnikTip
            End If
            Return Me.__Radnik
        End Get
        Set
            Me.__Radnik = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Umirovljenik() As UmirovljenikTip
        Get
            If (Me.__Umirovljenik Is Nothing) Then
                Me.__Umirovljenik = New UmirovljenikTip
            End If
            Return Me.__Umirovljenik
        End Get
        Set
            Me.__Umirovljenik = value
        End Set
    End Property
    
    ''' <summary>
    ''' Both getters run here, so after this call both `__Radnik` and `__Umirovljenik` are non-null
    ''' and both elements are written, whichever case applies.
    ''' </summary>
    Public Sub MakeSchemaCompliant()
        
        Me.Radnik.MakeSchemaCompliant
        Me.Umirovljenik.MakeSchemaCompliant
    End Sub
End Class


''' <summary>
''' List of phone numbers that forwards enumeration, indexing, counting, adding and removal to a
''' lazily created `TelefonCollection`, so a fresh instance can be used without setting the
''' collection first.
''' </summary>
<System.SerializableAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="TelefoniTip", Namespace:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0")>  _
Public Class TelefoniTip
    
    ''' <summary>
    ''' Items are serialized as strings under the `Telefon` element name, with this field as the
    ''' only serialized member of the type.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Xml.Serialization.XmlElementAttribute(Type:=GetType(String), ElementName:="ip:Telefon", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0")>  _
    Public __TelefonCollection As TelefonCollection
    
    '''<summary>
    '''Brojevi telefona 
    '''</summary>
    <System.Runtime.InteropServices.DispIdAttribute(-4)>  _
    Public Function GetEnumerator() As System.Collections.IEnumerator
        Return Me.TelefonCollection.GetEnumerator
    End Function
    
    Public Function Add(ByVal obj As String) As String
        Return Me.TelefonCollection.Add(obj)
    End Function
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Default Public ReadOnly Property Item(ByVal index As Integer) As String
        Get
            Return Me.TelefonCollection.Item(index)
        End Get
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.TelefonCollection.Count
        End Get
    End Property
    
    Public Sub Clear()
        Me.TelefonCollection.Clear
    End Sub
    
    ''' <summary>
    ''' The number is looked up by position but removed by value, so if the same number occurs more
    ''' than once the entry removed is the one the collection's `Remove` picks for that string,
    ''' which need not be the one at `index`. An out-of-range `index` fails at the lookup, before
    ''' anything is removed.
    ''' </summary>
    Public Function Remove(ByVal index As Integer) As String
        Dim Removed As String = Me.TelefonCollection.Item(index)
        Me.TelefonCollection.Remove(Removed)
        Return Removed
    End Function
    
    ''' <summary>
    ''' The argument is cast to String before removal, so a value that cannot convert to String
    ''' throws here instead of being ignored.
    ''' </summary>
    Public Sub Remove(ByVal obj As Object)
        Me.TelefonCollection.Remove(CType(obj,String))
    End Sub
    
    ''' <summary>
    ''' Like the other lazy properties, the getter never returns Nothing; assigning Nothing just
    ''' makes the next read create a new empty collection.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TelefonCollection() As TelefonCollection
        Get
            If (Me.__TelefonCollection Is Nothing) Then
                Me.__TelefonCollection = New TelefonCollection
            End If
            Return Me.__TelefonCollection
        End Get
        Set
            Me.__TelefonCollection = value
        End Set
    End Property
    
    ''' <summary>
    ''' When the list is empty, one blank entry is added so that at least one phone element is
    ''' written; an existing non-empty list is left unchanged.
    ''' </summary>
    Public Sub MakeSchemaCompliant()
        
        If (Me.TelefonCollection.Count = 0) Then
            Me.TelefonCollection.Add("")
        End If
    End Sub
End Class


''' <summary>
''' Root element of the document; its constructor fixes which optional values are emitted by
''' default.
''' </summary>
<System.Xml.Serialization.XmlRootAttribute(ElementName:="Ip", Namespace:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0", IsNullable:=false),  _
 System.SerializableAttribute()>  _
Public Class Ip
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Xml.Serialization.XmlAttributeAttribute(AttributeName:="storno", DataType:="boolean")>  _
    Public __storno As Boolean
    
    ''' <summary>
    ''' The serializer pairs this flag with `__storno` by the "Specified" naming rule: when False
    ''' the storno attribute is omitted entirely. Setting the `storno` property sets it to True.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public __stornoSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="ip:IsplataUGodini", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="int", Namespace:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public __IsplataUGodini As Integer
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public __IsplataUGodiniSpecified As Boolean
    
    '''<summary>
    '''Podaci o obvezniku 
    '''</summary>
    <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(PoslodavacTip), ElementName:="ip:Poslodavac", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public __Poslodavac As PoslodavacTip
    
    '''<summary>
    '''Detalji o obrascima
    '''</summary>
    <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(IpObrasciTip), ElementName:="ip:IpObrasci", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public __IpObrasci As IpObrasciTip
    
    ''' <summary>
    ''' Any assignment, including False, marks the attribute as specified, so it is always written
    ''' once set.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property storno() As Boolean
        Get
            Return Me.__storno
        End Get
        Set
            Me.__storno = value
            Me.__stornoSpecified = true
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsplataUGodini() As Integer
        Get
            Return Me.__IsplataUGodini
        End Get
        Set
            Me.__IsplataUGodini = value
            Me.__IsplataUGodiniSpecified = true
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Poslodavac() As PoslodavacTip
        Get
            If (Me.__Poslodavac Is Nothing) Then
                Me.__Poslodavac = New PoslodavacTip
            End If
            Return Me.__Poslodavac
        End Get
        Set
            Me.__Poslodavac = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IpObrasci() As IpObrasciTip
        Get
            If (Me.__IpObrasci Is Nothing) Then
                Me.__IpObrasci = New IpObrasciTip
            End If
            Return Me.__IpObrasci
        End Get
        Set
            Me.__IpObrasci = value
        End Set
    End Property
    
    ''' <summary>
    ''' Setting `storno` through the property marks it specified, and `__IsplataUGodiniSpecified` is
    ''' set directly, so a new instance serializes storno="false" and an `IsplataUGodini` element of
    ''' 0 unless the flags are cleared.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me.storno = false
        Me.__IsplataUGodiniSpecified = true
    End Sub
    
    ''' <summary>
    ''' Uses the lazy getters, so `Poslodavac` and `IpObrasci` are created if missing before their
    ''' own compliance steps run.
    ''' </summary>
    Public Sub MakeSchemaCompliant()
        
        Me.Poslodavac.MakeSchemaCompliant
        Me.IpObrasci.MakeSchemaCompliant
    End Sub
End Class
End Namespace
