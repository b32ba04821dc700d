' Reads the PARTNER table's IDPARTNER and NAZIVPARTNER columns through a data reader returned to
' the caller. Filter and Order are set first and go into the SELECT text only when Open runs. Each
' Open releases the reader, connection and DataStore of any earlier Open, then builds a new store
' and command. Dispose or Close releases all three in turn; until then the caller reads from the
' returned reader.
Option Strict On
Option Explicit On 

Imports Vallevan.Data
Imports Vallevan.Caching
Imports Vallevan.Utils

Imports System.Data
Imports System.Data.SqlTypes
Imports Microsoft.VisualBasic
Imports Microsoft.Practices.EnterpriseLibrary.Configuration
Imports System.Resources

Public Class dpPartnerDataReader
    Implements IDisposable

#Region "Declare attributes and variables for fill data "
    ' Fill Data attributes and variables related to  pending transactions in cache
    Private filterCondition As String
    Private filterString As String
    Private filterStringCond As String
    Private orderString As String
    Private orderArray As ArrayList
    Private m_Disposed As Boolean
    Private dsDefault As DataStore
    Private connDefault As ReadWriteConnection
    Private cmPARTNERSelect3 As ReadWriteCommand
    Private PARTNERSelect3 As IDataReader
#End Region

    ' Constructor 
    Public Sub New()
        Init_order_Partner()
        orderString = GetOrderString(Order)
    End Sub


    ''' <summary>
    ''' Dispose runs before the new DataStore is built, so the earlier store is the one released.
    ''' m_Disposed is then reset so the next Dispose runs again.
    ''' </summary>
    Private Sub init_reader()
        ' Release the reader, connection and store left from an earlier Open.
        Dispose()
        Initialize()
        ' Set the Order property for the select order by the attributes
        orderString = GetOrderString(Order)
        ' Create a new DataStore
        dsDefault = New DataStore(New SqlServerHandler, Configuration.ConnectionString)
        m_Disposed = False

    End Sub

#Region "Open Reader "

    Public Function Open() As IDataReader
        init_reader()

        connDefault = dsDefault.GetReadWriteConnection()
        ' filterString and orderString are pasted into the SQL text as they stand. With an empty
        ' filter and order list, the statement has no WHERE or ORDER BY.
        cmPARTNERSelect3 = connDefault.GetCommand("SELECT [IDPARTNER], [NAZIVPARTNER] FROM [PARTNER]" & filterString & "  " & orderString & "  ", False)
        cmPARTNERSelect3.ErrorMask = ErrorMask.Command
        ' With CloseConnection, closing the returned reader also closes its connection, so the
        ' caller can release both by closing the reader.
        PARTNERSelect3 = cmPARTNERSelect3.ExecuteReader(CommandBehavior.CloseConnection)
        Return PARTNERSelect3
    End Function


    ' Implement the IDisposable 
    Public Sub Dispose() Implements IDisposable.Dispose
        ' The flag makes repeated Dispose or Close calls do nothing until init_reader clears it.
        If Not m_Disposed Then
            m_Disposed = True
            ' Nested Finally blocks keep the order reader, connection, DataStore, and each later
            ' step still runs if an earlier Close throws.
            Try
                If PARTNERSelect3 IsNot Nothing Then PARTNERSelect3.Close()
            Finally
                Try
                    If connDefault IsNot Nothing Then connDefault.Close()
                Finally
                    Cleanup()
                End Try
            End Try

        End If
    End Sub

    Public Sub Close()
        Dispose()
    End Sub
#End Region

#Region "Oreder and Filter functions"

    ' Set Order property
    Public Property Order() As ArrayList
        Get
            Return orderArray
        End Get
        Set(ByVal Value As ArrayList)
            orderArray = Value
        End Set
    End Property

    ' Get the order clausule from an array 
    Public Overloads Shared Function GetOrderString(ByVal ListOrder As ArrayList) As String
        Dim Orderby As OrderAttribute
        Dim st As String = ""
        Dim prefix As String = ""
        ' Example: a list holding NAZIVPARTNER descending and then IDPARTNER ascending gives "
        ' ORDER BY  [NAZIVPARTNER] DESC,  [IDPARTNER]". An empty list gives "", and any item that
        ' is not an OrderAttribute throws on the cast.
        If ListOrder.Count > 0 Then prefix = " ORDER BY "
        For Each Orderby In ListOrder
            If Orderby.OrderAttributeAscending Then
                st = st & prefix & " " & Orderby.OrderAttributeString
            Else
                st = st & prefix & " " & Orderby.OrderAttributeString & " DESC"
            End If
            prefix = ", "
        Next
        Return st
    End Function

    ' Set or get the filter for the object 
    Public Property Filter() As String
        Get
            Return filterCondition
        End Get
        Set(ByVal Value As String)
            filterCondition = Value
            ' Open uses only filterString, so a new filter takes effect on the next Open.
            filterString = QueryHelper.GetFilterString(filterCondition)
            filterStringCond = QueryHelper.AddFilterString(filterCondition)
        End Set
    End Property

#Region "Set Order propierty for the Class Partner"

    ' Set the Order
    Private Sub Init_order_Partner()
        Order = New ArrayList
    End Sub

#End Region
#End Region

#Region "Attributes names"

    Public Enum Attribute
        IDPARTNER = 0
        NAZIVPARTNER = 1
    End Enum

    Public Shared Function GetAttributeName(ByVal attribute As Attribute) As String
        Return attributeNames(attribute)
    End Function

    Public Class OrderAttribute
        Public OrderAttributeName As Attribute
        Public OrderAttributeAscending As Boolean
        Public OrderAttributeString As String
        Public Sub New(ByVal orderAttributeName As Attribute, ByVal orderAttributeAscending As Boolean)
            Me.OrderAttributeName = orderAttributeName
            Me.OrderAttributeAscending = orderAttributeAscending
            ' The bracketed column name is fixed at construction from the enum value.
            OrderAttributeString = attributeNames(Me.OrderAttributeName)
        End Sub

        Public Sub New(ByVal orderAttributeName As Attribute)
            Me.OrderAttributeName = orderAttributeName
            Me.OrderAttributeAscending = True
            OrderAttributeString = attributeNames(Me.OrderAttributeName)
        End Sub

    End Class

#End Region

#Region "Attributes and variables"
    ' Dispose the data store
    Protected Sub Cleanup()
        If dsDefault IsNot Nothing Then dsDefault.Dispose()
    End Sub

    ''' <summary>
    ''' Positions in this array must match the Attribute enum values, which are used directly as
    ''' indexes.
    ''' </summary>
    Private Shared attributeNames() As String = {"[IDPARTNER]", "[NAZIVPARTNER]"}
    Private Sub Initialize()

        ' Start condition for Dispose()
        m_Disposed = False

    End Sub

#End Region

End Class
