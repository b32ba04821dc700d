' Opens a forward-only reader over the same distinct PARTNERZADUZENJEIDPARTNER query, filtered by
' Filter and ordered by Order, for callers that stream rows instead of filling a dataset. Open
' releases any previous reader, creates a new DataStore and returns a reader executed with
' CommandBehavior.CloseConnection. This object keeps that reader, and Dispose or Close releases
' the reader, the connection and the store. Filter and Order must be set before Open, because the
' query text is built there.
Imports Vallevan.Utils
Imports System.Data.SqlClient
Imports Vallevan.Data

Public Class brojzaduzenihDataReader
    Implements IDisposable
    ' ----- attributes ------ --
    Private filterCondition As String
    Private filterString As String
    Private filterStringCond As String
    Private orderString As String
    Private orderArray As ArrayList
    ''' <summary>
    ''' Prevents Dispose from releasing resources twice. It is reset on each Open, so a reopened
    ''' instance can be disposed again.
    ''' </summary>
    Private m_Disposed As Boolean
    Private dsDefault As DataStore
    Private connDefault As ReadWriteConnection
    Private cmINSTALACIJASelect3 As ReadWriteCommand
    Private INSTALACIJASelect3 As IDataReader
    Private Shared attributeNames() As String = {"[PARTNERZADUZENJEIDPARTNER]"}
    Public Enum Attribute
        PARTNERZADUZENJEIDPARTNER = 0
    End Enum
    Public Class OrderAttribute
        Public OrderAttributeName As Attribute
        Public OrderAttributeAscending As Boolean
        Public OrderAttributeString As String
        Public Sub New(ByVal attributeName As Attribute, ByVal ascending As Boolean)
            Me.OrderAttributeName = attributeName
            Me.OrderAttributeAscending = ascending
            Me.OrderAttributeString = brojzaduzenihDataReader.attributeNames(OrderAttributeName)
        End Sub
        Public Sub New(ByVal attributeName As Attribute)
            Me.OrderAttributeName = attributeName
            Me.OrderAttributeAscending = True
            Me.OrderAttributeString = brojzaduzenihDataReader.attributeNames(OrderAttributeName)
        End Sub
    End Class
    ' ------ Constructors ------ --
    Public Sub New()
        MyBase.New()
        Init_order_Instalacija()
        orderString = GetOrderString(Order)
    End Sub

    ' --------- Open reader ---------------------------------------------- --
    Private Sub init_reader()
        ' Releases the reader and connection from any earlier Open. On the first call those fields
        ' are Nothing, so nothing is closed.
        Dispose()
        Initialize()
        orderString = GetOrderString(Order)
        ' A new store is created on every Open, because Dispose disposes the previous one.
        dsDefault = New DataStore(New SqlServerHandler, Configuration.ConnectionString)
        ' ----- Determine current State ----- --
        m_Disposed = False
    End Sub

    Public Function Open() As IDataReader

        init_reader()


        ' ----- Get data for table 'Instalacija' ----- --

        connDefault = dsDefault.GetReadWriteConnection
        ' Runs on a read-write connection, and no transaction is applied.
        Me.cmINSTALACIJASelect3 = connDefault.GetCommand("SELECT DISTINCT [PARTNERZADUZENJEIDPARTNER] FROM [INSTALACIJA]" + filterString + "  " + orderString + "  ", False)
        cmINSTALACIJASelect3.ErrorMask = ErrorMask.RecordNotFound
        ' With CloseConnection, closing the reader also closes its connection.
        INSTALACIJASelect3 = cmINSTALACIJASelect3.ExecuteReader(CommandBehavior.CloseConnection)

        ' The caller receives the same reader that Dispose closes, so disposing this object ends
        ' the caller's reads.
        Return INSTALACIJASelect3
    End Function

    ' ------ Clean up method ------ --
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Repeated calls do nothing until the next Open resets the flag.
        If (Not m_Disposed) Then
            m_Disposed = True
            ' The nested Finally blocks make sure the connection close and Cleanup still run if
            ' closing the reader throws.
            Try
                If INSTALACIJASelect3 IsNot Nothing Then INSTALACIJASelect3.Close()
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

    ' ----- properties ------ --

    Public Property [Order]() As ArrayList
        Get
            Return orderArray
        End Get
        Set(ByVal Value As ArrayList)
            orderArray = Value
        End Set
    End Property

    ''' <summary>
    ''' Builds the clause the same way as in the adapter. An empty list gives an empty string.
    ''' </summary>
    Public Shared Function GetOrderString(ByVal ListOrder As ArrayList) As String
        Dim Str As String = ""
        Dim strComma As String = ""

        If ListOrder.Count > 0 Then
            strComma = " ORDER BY "
        End If
        Dim Att As OrderAttribute
        For Each Att In ListOrder
            If Att.OrderAttributeAscending Then
                Str += strComma + " " + Att.OrderAttributeString
            Else
                Str += strComma + " " + Att.OrderAttributeString + " DESC"
            End If
            strComma = ", "
        Next Att
        Return Str
    End Function


    ' --------- Filter and order methods --------------------------------- --

    Public Property Filter() As String
        Get
            Return filterCondition
        End Get
        Set(ByVal Value As String)
            filterCondition = Value
            ' Both fragments are derived only here, so Open uses the filter from the last
            ' assignment.
            filterString = QueryHelper.GetFilterString(filterCondition)
            filterStringCond = QueryHelper.AddFilterString(filterCondition)
        End Set
    End Property

    Private Sub Init_order_Instalacija()
        [Order] = New ArrayList()
    End Sub

    Public Shared Function GetAttributeName(ByVal attributeValue As Attribute) As String
        Return attributeNames(attributeValue)
    End Function

    Protected Sub Cleanup()
        ' ----- Release any resources held by DataStore ----- --
        If dsDefault IsNot Nothing Then dsDefault.Dispose()
    End Sub

    Private Sub Initialize()
        m_Disposed = False
    End Sub
End Class
