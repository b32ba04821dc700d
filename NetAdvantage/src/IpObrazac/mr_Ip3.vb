' Defines the XML-serializable object model for an IP form, with IpObrasciTip holding a list of
' IpObrazacTip records. Each record carries an Obveznik, a Mjeseci list of MjesecniIznosiTip month
' entries and an Ukupno total of IznosiTip amounts. Contact, employer, worker, pensioner and
' personal-number types sit alongside. XmlSerializer reads and writes only the public
' double-underscore fields. The same-named properties carry XmlIgnore: their setters turn the
' matching Specified flag back on, and their getters create missing child objects on first read.
' MakeSchemaCompliant is meant to be called on the root before serializing; it walks downward
' through those getters, so every required child exists and is written.
Option Strict On
Option Explicit On

Imports NetAdvantage
Imports System
Imports System.Xml.Serialization
Imports System.Collections
Imports System.Xml.Schema
Imports System.ComponentModel


Namespace Global.IpObrazac
    
    ''' <summary>
    ''' One form record with two XML attributes and three child elements. The properties carry
    ''' XmlIgnore so nothing is written twice; they exist to set Specified flags and to build
    ''' children on demand.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="IpObrazacTip", [Namespace]:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0")>  _
    Public Class IpObrazacTip
        
        ''' <summary>
        ''' Written as the identifikator attribute only while __identifikatorSpecified is True.
        ''' XmlSerializer pairs a member with the Boolean member named the same plus "Specified", so
        ''' renaming either field silently breaks the link.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(AttributeName:="identifikator"),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __identifikator As IdentifikatorIpObrascaTip
        
        ''' <summary>
        ''' Starts True, so a new object writes the attribute even if identifikator was never
        ''' assigned; set it False to leave the attribute out. When reading, a missing attribute
        ''' leaves this at its True initializer, so a read object still reports the attribute as
        ''' specified.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __identifikatorSpecified As Boolean = true
        
        ''' <summary>
        ''' Integer attribute with default 0; because its flag starts True, an untouched object
        ''' writes isplataZaGodinu="0".
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(AttributeName:="isplataZaGodinu", DataType:="int"),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __isplataZaGodinu As Integer
        
        <System.Xml.Serialization.XmlIgnoreAttribute(),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __isplataZaGodinuSpecified As Boolean = true
        
        ''' <summary>
        ''' IsNullable False means a Nothing field is left out of the output instead of being
        ''' written with xsi:nil. In practice, the lazy Obveznik getter is what makes this field
        ''' non-Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="ip:Obveznik", IsNullable:=false, Namespace:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(ObveznikTip)),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __Obveznik As ObveznikTip
        
        ''' <summary>
        ''' Left out while Nothing; the Mjeseci getter or MakeSchemaCompliant creates it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="ip:Mjeseci", IsNullable:=false, Namespace:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(MjeseciTip)),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __Mjeseci As MjeseciTip
        
        ''' <summary>
        ''' Left out while Nothing; once created, it carries the nine zero-initialised amounts of
        ''' IznosiTip.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="ip:Ukupno", IsNullable:=false, Namespace:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(IznosiTip)),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __Ukupno As IznosiTip
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property identifikator() As IdentifikatorIpObrascaTip
            Get
                Return Me.__identifikator
            End Get
            Set
                Me.__identifikator = value
                ' Assigning through the property turns the attribute back on, undoing any earlier
                ' __identifikatorSpecified = False. Write the field directly to change the value
                ' without that side effect.
                Me.__identifikatorSpecified = true
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property isplataZaGodinu() As Integer
            Get
                Return Me.__isplataZaGodinu
            End Get
            Set
                Me.__isplataZaGodinu = value
                ' Same rule as identifikator: assigning, even 0, re-enables the attribute.
                Me.__isplataZaGodinuSpecified = true
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property Obveznik() As ObveznikTip
            Get
                ' Reading this property never returns Nothing, but it has a side effect: even a
                ' read-only inspection puts the ip:Obveznik element into the output. Assigning
                ' Nothing is allowed, and the next read undoes it.
                If (Me.__Obveznik Is Nothing) Then
                    Me.__Obveznik = New ObveznikTip()
                End If
                Return Me.__Obveznik
            End Get
            Set
                Me.__Obveznik = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property Mjeseci() As MjeseciTip
            Get
                ' Same lazy pattern. Creating MjeseciTip does not create its inner collection, so
                ' no ip:Mjesec elements appear until items are added.
                If (Me.__Mjeseci Is Nothing) Then
                    Me.__Mjeseci = New MjeseciTip()
                End If
                Return Me.__Mjeseci
            End Get
            Set
                Me.__Mjeseci = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property Ukupno() As IznosiTip
            Get
                ' Same lazy pattern. A newly built IznosiTip brings nine elements, each holding 0.
                If (Me.__Ukupno Is Nothing) Then
                    Me.__Ukupno = New IznosiTip()
                End If
                Return Me.__Ukupno
            End Get
            Set
                Me.__Ukupno = value
            End Set
        End Property
        
        ''' <summary>
        ''' Uses the getters to create any missing child, then lets each child complete its own
        ''' parts. The order does not matter, since the three children share no state. The
        ''' attributes are left alone because their flags already start True.
        ''' </summary>
        Public Sub MakeSchemaCompliant()
            Me.Obveznik.MakeSchemaCompliant
            Me.Mjeseci.MakeSchemaCompliant
            Me.Ukupno.MakeSchemaCompliant
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapper that exposes list operations straight on the element. Its only XML content is one
    ''' ip:Mjesec element per item, written from __MjesecCollection.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="MjeseciTip", [Namespace]:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0")>  _
    Public Class MjeseciTip
        
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="ip:Mjesec", IsNullable:=false, Namespace:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(MjesecniIznosiTip)),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __MjesecCollection As MjesecniIznosiTipCollection
        
        ''' <summary>
        ''' DispId -4 is the COM DISPID_NEWENUM slot, which lets COM clients use For Each on the
        ''' wrapper. Visual Basic For Each also works through this method by pattern, even though
        ''' the class does not implement IEnumerable.
        ''' </summary>
        <System.Runtime.InteropServices.DispId(-4)>  _
        Public Function GetEnumerator() As System.Collections.IEnumerator
             ' Goes through the MjesecCollection property, so enumerating an untouched wrapper
             ' first creates an empty collection.
             Return Me.MjesecCollection.GetEnumerator
        End Function
        
        ''' <summary>
        ''' Passes the collection's own return value back. The wrapper adds no checks, so duplicates
        ''' and Nothing are handled however the collection handles them.
        ''' </summary>
        Public Function Add(ByVal obj As MjesecniIznosiTip) As MjesecniIznosiTip
             Return Me.MjesecCollection.Add(obj)
        End Function
        
        ''' <summary>
        ''' Default property, so mjeseci(0) reads the first item; index bounds are those of the
        ''' collection.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Default Public ReadOnly Property Item(ByVal index As Integer) As MjesecniIznosiTip
            Get
                 Return Me.MjesecCollection.Item(index)
            End Get
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.MjesecCollection.Count
            End Get
        End Property
        
        Public Sub Clear()
            Me.MjesecCollection.Clear
        End Sub
        
        Public Function Remove(ByVal index As Integer) As MjesecniIznosiTip
            ' Looks the item up before removing it by reference, so the object returned is the one
            ' that was at index when the call began.
            Dim o As MjesecniIznosiTip = Me.MjesecCollection.Item(index)
            Me.MjesecCollection.Remove(o)
            Return o
        End Function
        
        Public Sub Remove(ByVal obj As Object)
            ' For any other object type, the CType throws InvalidCastException; Nothing passes
            ' through as Nothing.
            Me.MjesecCollection.Remove(CType(obj,MjesecniIznosiTip))
        End Sub
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MjesecCollection() As MjesecniIznosiTipCollection
            Get
                ' Every member of this wrapper goes through this getter, so the collection is
                ' created at the first use of any of them.
                If (Me.__MjesecCollection Is Nothing) Then
                    Me.__MjesecCollection = New MjesecniIznosiTipCollection()
                End If
                Return Me.__MjesecCollection
            End Get
            Set
                Me.__MjesecCollection = value
            End Set
        End Property
        
        ''' <summary>
        ''' Does nothing. It neither creates a first month, as IpObrasciTip does for forms, nor
        ''' visits existing MjesecniIznosiTip items.
        ''' </summary>
        Public Sub MakeSchemaCompliant()
        End Sub
    End Class
    
    ''' <summary>
    ''' Pensioner record with an oib attribute, a VrPrimanja element gated by its flag, and a nested
    ''' OsobniBrojevi list.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="UmirovljenikTip", [Namespace]:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0")>  _
    Public Class UmirovljenikTip
        
        ''' <summary>
        ''' A Nothing string attribute is simply left out. Since the constructor sets String.Empty,
        ''' a new object writes oib="".
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(AttributeName:="oib", DataType:="string"),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __oib As String
        
        ''' <summary>
        ''' Unlike most element fields here, no Type argument is given, so the serializer uses the
        ''' declared field type.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="ip:VrPrimanja", IsNullable:=false, Namespace:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0", Form:=System.Xml.Schema.XmlSchemaForm.Qualified),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __VrPrimanja As VrPrimanjaUmirovljenikTip
        
        ''' <summary>
        ''' Starts True, so VrPrimanja is written by default; the setter turns it back on.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __VrPrimanjaSpecified As Boolean = true
        
        ''' <summary>
        ''' Written from this field; a Nothing value is left out because IsNullable is False.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(OsobniBrojevi), ElementName:="OsobniBrojevi", IsNullable:=false, Namespace:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0", Form:=System.Xml.Schema.XmlSchemaForm.Qualified),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __OsobniBrojevi As OsobniBrojevi
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property oib() As String
            Get
                Return Me.__oib
            End Get
            Set
                Me.__oib = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property VrPrimanja() As VrPrimanjaUmirovljenikTip
            Get
                ' Returned as stored, with no lazy creation, unlike OsobniBrojevi below.
                Return Me.__VrPrimanja
            End Get
            Set
                Me.__VrPrimanja = value
                Me.__VrPrimanjaSpecified = true
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OsobniBrojevi() As OsobniBrojevi
            Get
                If (Me.__OsobniBrojevi Is Nothing) Then
                    Me.__OsobniBrojevi = New OsobniBrojevi()
                End If
                Return Me.__OsobniBrojevi
            End Get
            Set
                Me.__OsobniBrojevi = value
            End Set
        End Property
        
        Public Sub New()
            ' Goes through the property; the result is the same as setting __oib, because that
            ' setter has no flag.
            Me.oib = String.Empty
        End Sub
        
        Public Sub MakeSchemaCompliant()
            ' The getter creates the OsobniBrojevi object before the call, so the element is
            ' present afterwards even when it has no numbers.
            Me.OsobniBrojevi.MakeSchemaCompliant
        End Sub
    End Class
    
    ''' <summary>
    ''' Same wrapper shape as MjeseciTip, but over plain strings; each entry is written as its own
    ''' OsobniBroj element typed as string.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="OsobniBrojevi", [Namespace]:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0")>  _
    Public Class OsobniBrojevi
        
        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(string), ElementName:="OsobniBroj", IsNullable:=false, Namespace:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string"),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __OsobniBrojCollection As OsobniBrojCollection
        
        <System.Runtime.InteropServices.DispId(-4)>  _
        Public Function GetEnumerator() As System.Collections.IEnumerator
             Return Me.OsobniBrojCollection.GetEnumerator
        End Function
        
        ''' <summary>
        ''' Hands back the collection's result unchanged; an empty string is stored like any other
        ''' string.
        ''' </summary>
        Public Function Add(ByVal obj As String) As String
             Return Me.OsobniBrojCollection.Add(obj)
        End Function
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Default Public ReadOnly Property Item(ByVal index As Integer) As String
            Get
                 Return Me.OsobniBrojCollection.Item(index)
            End Get
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.OsobniBrojCollection.Count
            End Get
        End Property
        
        Public Sub Clear()
            Me.OsobniBrojCollection.Clear
        End Sub
        
        Public Function Remove(ByVal index As Integer) As String
            ' The lookup happens first, and removal is then by value. If the same text occurs more
            ' than once, the collection's Remove decides which copy goes, not this index.
            Dim o As String = Me.OsobniBrojCollection.Item(index)
            Me.OsobniBrojCollection.Remove(o)
            Return o
        End Function
        
        Public Sub Remove(ByVal obj As Object)
            ' CType from Object to String follows Visual Basic conversion rules, not a plain
            ' reference cast. For example, Remove(5) converts the Integer to "5" and removes that
            ' string.
            Me.OsobniBrojCollection.Remove(CType(obj,String))
        End Sub
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OsobniBrojCollection() As OsobniBrojCollection
            Get
                If (Me.__OsobniBrojCollection Is Nothing) Then
                    ' Created on first use by any wrapper member.
                    Me.__OsobniBrojCollection = New OsobniBrojCollection()
                End If
                Return Me.__OsobniBrojCollection
            End Get
            Set
                Me.__OsobniBrojCollection = value
            End Set
        End Property
        
        ''' <summary>
        ''' Does nothing; a list of strings has no children to create.
        ''' </summary>
        Public Sub MakeSchemaCompliant()
        End Sub
    End Class
    
    ''' <summary>
    ''' One month's entry: all nine IznosiTip amount elements plus the mjIspl and sifGrOp
    ''' attributes. The base constructor runs first, so every amount is 0 with its flag set before
    ''' sifGrOp becomes empty.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="MjesecniIznosiTip", [Namespace]:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0")>  _
    Public Class MjesecniIznosiTip
        Inherits IpObrazac.IznosiTip
        
        ''' <summary>
        ''' Defaults to 0 and, because its flag starts True, is written as mjIspl="0" until a value
        ''' is set.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(AttributeName:="mjIspl", DataType:="int"),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __mjIspl As Integer
        
        <System.Xml.Serialization.XmlIgnoreAttribute(),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __mjIsplSpecified As Boolean = true
        
        ''' <summary>
        ''' Has no Specified flag; whether it is written depends only on the value not being
        ''' Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(AttributeName:="sifGrOp", DataType:="string"),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __sifGrOp As String
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property mjIspl() As Integer
            Get
                Return Me.__mjIspl
            End Get
            Set
                Me.__mjIspl = value
                Me.__mjIsplSpecified = true
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property sifGrOp() As String
            Get
                Return Me.__sifGrOp
            End Get
            Set
                Me.__sifGrOp = value
            End Set
        End Property
        
        Public Sub New()
            ' Runs after the implicit MyBase.New, so the nine amounts are already 0 by the time
            ' this line runs.
            Me.sifGrOp = String.Empty
        End Sub
        
        ''' <summary>
        ''' Declared without Overrides against a base method that is not Overridable, so it hides
        ''' IznosiTip.MakeSchemaCompliant. A call through an IznosiTip variable runs only the base
        ''' version. Both versions behave the same, because this one only forwards to the empty base
        ''' body.
        ''' </summary>
        Public Sub MakeSchemaCompliant()
             MyBase.MakeSchemaCompliant
        End Sub
    End Class
    
    ''' <summary>
    ''' Contact person with three string elements and a nested Telefoni element.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="KontaktOsobaTip", [Namespace]:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0")>  _
    Public Class KontaktOsobaTip
        
        ''' <summary>
        ''' IsNullable False: a Nothing value drops ip:Ime from the output, while an empty string
        ''' writes an empty element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="ip:Ime", IsNullable:=false, Namespace:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string"),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __Ime As String
        
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="ip:Prezime", IsNullable:=false, Namespace:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string"),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __Prezime As String
        
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="ip:Telefoni", IsNullable:=false, Namespace:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(TelefoniTip)),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __Telefoni As TelefoniTip
        
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="ip:Email", IsNullable:=false, Namespace:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string"),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __Email As String
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property Ime() As String
            Get
                Return Me.__Ime
            End Get
            Set
                Me.__Ime = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property Prezime() As String
            Get
                Return Me.__Prezime
            End Get
            Set
                Me.__Prezime = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property Telefoni() As TelefoniTip
            Get
                ' Lazy creation; the first read adds ip:Telefoni to the output.
                If (Me.__Telefoni Is Nothing) Then
                    Me.__Telefoni = New TelefoniTip()
                End If
                Return Me.__Telefoni
            End Get
            Set
                Me.__Telefoni = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property Email() As String
            Get
                Return Me.__Email
            End Get
            Set
                Me.__Email = value
            End Set
        End Property
        
        Public Sub New()
            ' Empty strings make ip:Ime, ip:Prezime and ip:Email appear as empty elements in a new
            ' object. Assigning Nothing later removes them from the output.
            Me.Ime = String.Empty
            Me.Prezime = String.Empty
            Me.Email = String.Empty
        End Sub
        
        Public Sub MakeSchemaCompliant()
             ' The Telefoni getter runs first, so this call always acts on an existing object.
             Me.Telefoni.MakeSchemaCompliant
        End Sub
    End Class
    
    ''' <summary>
    ''' Worker record: the same oib and gated VrPrimanja as UmirovljenikTip, without the
    ''' personal-number list.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="RadnikTip", [Namespace]:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0")>  _
    Public Class RadnikTip
        
        <System.Xml.Serialization.XmlAttributeAttribute(AttributeName:="oib", DataType:="string"),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __oib As String
        
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="ip:VrPrimanja", IsNullable:=false, Namespace:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0", Form:=System.Xml.Schema.XmlSchemaForm.Qualified),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __VrPrimanja As VrPrimanjaRadnikTip
        
        <System.Xml.Serialization.XmlIgnoreAttribute(),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __VrPrimanjaSpecified As Boolean = true
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property oib() As String
            Get
                Return Me.__oib
            End Get
            Set
                Me.__oib = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property VrPrimanja() As VrPrimanjaRadnikTip
            Get
                ' No lazy creation; the stored value is returned as is.
                Return Me.__VrPrimanja
            End Get
            Set
                Me.__VrPrimanja = value
                Me.__VrPrimanjaSpecified = true
            End Set
        End Property
        
        Public Sub New()
            ' Makes a new object write oib="" instead of leaving the attribute out.
            Me.oib = String.Empty
        End Sub
        
        ''' <summary>
        ''' Leaves the object unchanged: oib is set in the constructor, and VrPrimanja is not built
        ''' on demand.
        ''' </summary>
        Public Sub MakeSchemaCompliant()
        End Sub
    End Class
    
    ''' <summary>
    ''' Nine decimal amounts, each an element with its own Specified flag. Used directly as the
    ''' Ukupno total and as the base of each MjesecniIznosiTip month.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="IznosiTip", [Namespace]:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class IznosiTip
        
        ''' <summary>
        ''' DataType decimal makes the serializer use the culture-invariant XML Schema form, so
        ''' 1234.5 is written with a dot whatever the thread culture.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="ip:IsplPlMir", IsNullable:=false, Namespace:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="decimal"),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __IsplPlMir As Decimal
        
        ''' <summary>
        ''' Like every amount flag here, it starts True, so each amount, including 0, is written
        ''' unless the flag is set False.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __IsplPlMirSpecified As Boolean = true
        
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="ip:UplDopr", IsNullable:=false, Namespace:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="decimal"),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __UplDopr As Decimal
        
        <System.Xml.Serialization.XmlIgnoreAttribute(),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __UplDoprSpecified As Boolean = true
        
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="ip:UplPremOsig", IsNullable:=false, Namespace:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="decimal"),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __UplPremOsig As Decimal
        
        <System.Xml.Serialization.XmlIgnoreAttribute(),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __UplPremOsigSpecified As Boolean = true
        
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="ip:Dohodak", IsNullable:=false, Namespace:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="decimal"),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __Dohodak As Decimal
        
        <System.Xml.Serialization.XmlIgnoreAttribute(),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __DohodakSpecified As Boolean = true
        
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="ip:OsobOdb", IsNullable:=false, Namespace:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="decimal"),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __OsobOdb As Decimal
        
        <System.Xml.Serialization.XmlIgnoreAttribute(),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __OsobOdbSpecified As Boolean = true
        
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="ip:PorOsn", IsNullable:=false, Namespace:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="decimal"),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __PorOsn As Decimal
        
        <System.Xml.Serialization.XmlIgnoreAttribute(),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __PorOsnSpecified As Boolean = true
        
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="ip:UplPorPrir", IsNullable:=false, Namespace:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="decimal"),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __UplPorPrir As Decimal
        
        <System.Xml.Serialization.XmlIgnoreAttribute(),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __UplPorPrirSpecified As Boolean = true
        
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="ip:PosPorez", IsNullable:=false, Namespace:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="decimal"),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __PosPorez As Decimal
        
        <System.Xml.Serialization.XmlIgnoreAttribute(),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __PosPorezSpecified As Boolean = true
        
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="ip:NetoIspl", IsNullable:=false, Namespace:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="decimal"),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __NetoIspl As Decimal
        
        <System.Xml.Serialization.XmlIgnoreAttribute(),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __NetoIsplSpecified As Boolean = true
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IsplPlMir() As Decimal
            Get
                Return Me.__IsplPlMir
            End Get
            Set
                ' Like all nine setters, this also sets the flag, so assigning 0 still writes the
                ' element. To drop an amount, set its Specified field False after the last
                ' assignment.
                Me.__IsplPlMir = value
                Me.__IsplPlMirSpecified = true
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property UplDopr() As Decimal
            Get
                Return Me.__UplDopr
            End Get
            Set
                Me.__UplDopr = value
                Me.__UplDoprSpecified = true
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property UplPremOsig() As Decimal
            Get
                Return Me.__UplPremOsig
            End Get
            Set
                Me.__UplPremOsig = value
                Me.__UplPremOsigSpecified = true
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property Dohodak() As Decimal
            Get
                Return Me.__Dohodak
            End Get
            Set
                Me.__Dohodak = value
                Me.__DohodakSpecified = true
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OsobOdb() As Decimal
            Get
                Return Me.__OsobOdb
            End Get
            Set
                Me.__OsobOdb = value
                Me.__OsobOdbSpecified = true
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PorOsn() As Decimal
            Get
                Return Me.__PorOsn
            End Get
            Set
                Me.__PorOsn = value
                Me.__PorOsnSpecified = true
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property UplPorPrir() As Decimal
            Get
                Return Me.__UplPorPrir
            End Get
            Set
                Me.__UplPorPrir = value
                Me.__UplPorPrirSpecified = true
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PosPorez() As Decimal
            Get
                Return Me.__PosPorez
            End Get
            Set
                Me.__PosPorez = value
                Me.__PosPorezSpecified = true
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property NetoIspl() As Decimal
            Get
                Return Me.__NetoIspl
            End Get
            Set
                Me.__NetoIspl = value
                Me.__NetoIsplSpecified = true
            End Set
        End Property
        
        Public Sub New()
            ' Assigns through the properties rather than the fields, so each flag is set True
            ' again. A new object therefore serializes all nine elements with value 0.
            Me.IsplPlMir = 0D
            Me.UplDopr = 0D
            Me.UplPremOsig = 0D
            Me.Dohodak = 0D
            Me.OsobOdb = 0D
            Me.PorOsn = 0D
            Me.UplPorPrir = 0D
            Me.PosPorez = 0D
            Me.NetoIspl = 0D
        End Sub
        
        ''' <summary>
        ''' Does nothing; amounts are value types and always exist.
        ''' </summary>
        Public Sub MakeSchemaCompliant()
        End Sub
    End Class
    
    ''' <summary>
    ''' Top-level list of forms, written as one ip:IpObrazac element per item from
    ''' __IpObrazacCollection.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="IpObrasciTip", [Namespace]:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0")>  _
    Public Class IpObrasciTip
        
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="ip:IpObrazac", IsNullable:=false, Namespace:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(IpObrazacTip)),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __IpObrazacCollection As IpObrazacTipCollection
        
        <System.Runtime.InteropServices.DispId(-4)>  _
        Public Function GetEnumerator() As System.Collections.IEnumerator
             ' Goes through IpObrazacCollection, creating an empty collection if none exists yet.
             Return Me.IpObrazacCollection.GetEnumerator
        End Function
        
        Public Function Add(ByVal obj As IpObrazacTip) As IpObrazacTip
             ' Passes through to the collection, with no check for Nothing or for duplicates.
             Return Me.IpObrazacCollection.Add(obj)
        End Function
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Default Public ReadOnly Property Item(ByVal index As Integer) As IpObrazacTip
            Get
                 ' Default property, so obrasci(0) reads the first form; index bounds come from
                 ' the collection.
                 Return Me.IpObrazacCollection.Item(index)
            End Get
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.IpObrazacCollection.Count
            End Get
        End Property
        
        Public Sub Clear()
            Me.IpObrazacCollection.Clear
        End Sub
        
        Public Function Remove(ByVal index As Integer) As IpObrazacTip
            ' The lookup comes before removal by reference, and the removed form is returned to
            ' the caller.
            Dim o As IpObrazacTip = Me.IpObrazacCollection.Item(index)
            Me.IpObrazacCollection.Remove(o)
            Return o
        End Function
        
        Public Sub Remove(ByVal obj As Object)
            ' Throws InvalidCastException for an object of any other type; Nothing is passed
            ' through.
            Me.IpObrazacCollection.Remove(CType(obj,IpObrazacTip))
        End Sub
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IpObrazacCollection() As IpObrazacTipCollection
            Get
                ' Created on first use by any member of this wrapper or by MakeSchemaCompliant.
                If (Me.__IpObrazacCollection Is Nothing) Then
                    Me.__IpObrazacCollection = New IpObrazacTipCollection()
                End If
                Return Me.__IpObrazacCollection
            End Get
            Set
                Me.__IpObrazacCollection = value
            End Set
        End Property
        
        Public Sub MakeSchemaCompliant()
            ' Guarantees at least one form. With Count 0, the collection's parameterless Add
            ' supplies an item, which is made compliant at once. With Count 3, no item is added
            ' and all 3 are walked.
            If (Me.IpObrazacCollection.Count = 0) Then
                Dim obj As IpObrazacTip = Me.IpObrazacCollection.Add()
                obj.MakeSchemaCompliant
            Else
                Dim obj As IpObrazacTip
                ' Each item's MakeSchemaCompliant only touches that item's own children, never
                ' this list, so the enumeration is not changed while it runs.
                For Each obj In Me.IpObrazacCollection
                    obj.MakeSchemaCompliant
                Next
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Employer record: an oib attribute plus a nested KontaktOsoba element.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="PoslodavacTip", [Namespace]:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class PoslodavacTip
        
        <System.Xml.Serialization.XmlAttributeAttribute(AttributeName:="oib", DataType:="string"),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __oib As String
        
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="ip:KontaktOsoba", IsNullable:=false, Namespace:="http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(KontaktOsobaTip)),  _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public __KontaktOsoba As KontaktOsobaTip
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property oib() As String
            Get
                Return Me.__oib
            End Get
            Set
                ' No flag; a Nothing value drops the attribute, which is why the constructor sets
                ' String.Empty.
                Me.__oib = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property KontaktOsoba() As KontaktOsobaTip
            Get
                ' Lazy creation; the first read also brings in KontaktOsobaTip's empty-string
                ' defaults.
                If (Me.__KontaktOsoba Is Nothing) Then
                    Me.__KontaktOsoba = New KontaktOsobaTip()
                End If
                Return Me.__KontaktOsoba
            End Get
            Set
                Me.__KontaktOsoba = value
            End Set
        End Property
        
        Public Sub New()
            Me.oib = String.Empty
        End Sub
        
        Public Sub MakeSchemaCompliant()
            ' Creates KontaktOsoba if it is missing, which in turn creates its Telefoni, so both
            ' nested elements are present once this returns.
            Me.KontaktOsoba.MakeSchemaCompliant
        End Sub
    End Class
End Namespace
