Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization

Public Class MenuItemsWinLoader
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Replaces any existing file. Always returns True; serialization or IO errors surface as
    ''' exceptions, not as False.
    ''' </summary>
    Public Shared Function SaveMenuItemsWin(ByVal items As MenuItemWin, ByVal fileName As String) As Boolean
        Dim file As StreamWriter = Nothing
        Dim serializer As XmlSerializer = Nothing
        serializer = New XmlSerializer(GetType(MenuItemWin))
        file = New StreamWriter(fileName, False)
        serializer.Serialize(file, items)
        file.Close()
        Return True
    End Function

    ''' <summary>
    ''' Returns Nothing when the file does not exist.
    ''' </summary>
    Public Shared Function LoadMenuItemsWin(ByVal fileName As String) As MenuItemWin
        Dim menuItems As MenuItemWin
        Dim f As FileInfo
        Dim file As FileStream = Nothing
        Dim serializer As XmlSerializer = Nothing
        menuItems = Nothing
        serializer = New XmlSerializer(GetType(MenuItemWin))
        f = New FileInfo(fileName)
        If f.Exists Then
            file = f.OpenRead()
            Dim settings As New XmlReaderSettings()
            ' DTDs are ignored and no resolver is set, so the file cannot pull in external
            ' entities or documents.
            settings.DtdProcessing = DtdProcessing.Ignore
            settings.XmlResolver = Nothing
            menuItems = CType(serializer.Deserialize(XmlReader.Create(file, settings)), NetAdvantage.MenuItemWin)
        End If
        If file IsNot Nothing Then
            file.Close()
        End If
        Return menuItems
    End Function
End Class
