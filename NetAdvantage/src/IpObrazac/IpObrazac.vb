' Declares enums whose members are written to and read from XML as the text in each XmlEnum
' attribute, not as the member names.
Option Strict Off
Option Explicit On 

Imports NetAdvantage
Namespace Global.IpObrazac

<Serializable()> _
Public Enum VrPrimanjaRadnikTip
    <System.Xml.Serialization.XmlEnum(Name:="PL")> PL
End Enum


<Serializable()> _
Public Enum VrPrimanjaUmirovljenikTip
    <System.Xml.Serialization.XmlEnum(Name:="MI")> MI
    <System.Xml.Serialization.XmlEnum(Name:="OM")> OM
    <System.Xml.Serialization.XmlEnum(Name:="OD")> OD
    <System.Xml.Serialization.XmlEnum(Name:="OC")> OC
End Enum


''' <summary>
''' Members take an underscore because identifiers cannot start with a digit; the XML still uses the
''' plain digits 1 to 3.
''' </summary>
<Serializable()> _
Public Enum IdentifikatorIpObrascaTip
    <System.Xml.Serialization.XmlEnum(Name:="1")> _1
    <System.Xml.Serialization.XmlEnum(Name:="2")> _2
    <System.Xml.Serialization.XmlEnum(Name:="3")> _3
End Enum
End Namespace
