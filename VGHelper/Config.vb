Imports System.Xml

Namespace VGHelper
    ''' <summary>Writes settings back into the program's own .config file.</summary>
    Public Class Config

        ''' <summary>
        ''' Sets the appSettings key to the value in the running program's .config file, adding the key
        ''' when it is missing. The running program still holds the old value until it is restarted.
        ''' </summary>
        Public Shared Sub Save_Config_Parameter(ByVal kljuc As String, ByVal vrijednost As String)
            Dim datoteka As String = AppDomain.CurrentDomain.SetupInformation.ConfigurationFile
            Dim doc As New XmlDocument
            doc.Load(datoteka)
            Dim appSettings As XmlElement = CType(doc.SelectSingleNode("/configuration/appSettings"), XmlElement)
            If appSettings Is Nothing Then
                appSettings = doc.CreateElement("appSettings")
                doc.DocumentElement.AppendChild(appSettings)
            End If
            Dim stavka As XmlElement = Nothing
            For Each n As XmlNode In appSettings.SelectNodes("add")
                If CType(n, XmlElement).GetAttribute("key") = kljuc Then stavka = CType(n, XmlElement)
            Next
            If stavka Is Nothing Then
                stavka = doc.CreateElement("add")
                stavka.SetAttribute("key", kljuc)
                appSettings.AppendChild(stavka)
            End If
            stavka.SetAttribute("value", vrijednost)
            doc.Save(datoteka)
        End Sub

    End Class
End Namespace
