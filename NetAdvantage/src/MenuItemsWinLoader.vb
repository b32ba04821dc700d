' Stores a MenuItemWin as XML with an XmlSerializer built for that type; both functions are
' shared, and each call opens and closes its own file.
Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization

Public Class MenuItemsWinLoader
    Public Sub New()
    End Sub

    Public Shared Function SaveMenuItemsWin(ByVal items As MenuItemWin, ByVal fileName As String) As Boolean
        Dim file As StreamWriter = Nothing
        Dim serializer As XmlSerializer = Nothing
        serializer = New XmlSerializer(GetType(MenuItemWin))
        ' False means an existing file is overwritten rather than appended to.
        file = New StreamWriter(fileName, False)
        Try
            serializer.Serialize(file, items)
        Finally
            file.Close()
        End Try
        ' Failures surface as exceptions, so True is the only value returned.
        Return True
    End Function

    Public Shared Function LoadMenuItemsWin(ByVal fileName As String) As MenuItemWin
        Dim menuItems As MenuItemWin
        Dim f As FileInfo
        Dim file As FileStream = Nothing
        Dim serializer As XmlSerializer = Nothing
        menuItems = Nothing
        serializer = New XmlSerializer(GetType(MenuItemWin))
        f = New FileInfo(fileName)
        Try
            ' A missing file is not an error: the function returns Nothing, which callers must
            ' check.
            If f.Exists Then
                file = f.OpenRead()
                Dim settings As New XmlReaderSettings()
                ' DTDs are ignored and no resolver is set, so parsing fetches no external
                ' resources.
                settings.DtdProcessing = DtdProcessing.Ignore
                settings.XmlResolver = Nothing
                Using reader As XmlReader = XmlReader.Create(file, settings)
                    menuItems = CType(serializer.Deserialize(reader), NetAdvantage.MenuItemWin)
                End Using
            End If
        Finally
            If file IsNot Nothing Then
                file.Close()
            End If
        End Try
        Return menuItems
    End Function
End Class
