' Holds one form's working state as a serializable set of plain properties, each reading and
' writing its own private field with no validation or logic linking the fields.
Imports System.Data
''' <summary>
''' The Serializable attribute makes runtime formatters persist the private fields below, not the
''' properties, so each new field is serialized automatically.
''' </summary>
<Serializable()> Public Class FormState

#Region " Variables Miembro "

    ''' <summary>
    ''' No field is initialized, so a new instance starts with a default Mode, Nothing for every
    ''' row, the DataSet and the string, zero for the position and False for every flag.
    ''' </summary>
    Private m_Mode As VallevanMode
    Private m_KeysRow As DataRow
    Private m_ForeignKeys As DataRow
    Private m_DataSet As DataSet
    Private m_RowPosition As Integer
    Private m_SelectRow As Boolean
    Private m_AddTasks As Boolean
    Private m_FillByRow As DataRow
    Private m_FillByMethod As String
    Private m_CopyRows As Boolean

#End Region

#Region " Properties "

    Public Property Mode() As VallevanMode
        Get
            Return m_Mode
        End Get
        Set(ByVal Value As VallevanMode)
            m_Mode = Value
        End Set
    End Property

    Public Property DataSet() As DataSet
        Get
            Return m_DataSet
        End Get
        Set(ByVal Value As DataSet)
            ' The DataSet is stored by reference, so later edits by the caller show through this
            ' property.
            m_DataSet = Value
        End Set
    End Property

    Public Property KeysRow() As DataRow
        Get
            Return m_KeysRow
        End Get
        Set(ByVal Value As DataRow)
            ' Rows are kept by reference as well; they remain tied to their owning table.
            m_KeysRow = Value
        End Set
    End Property

    Public Property ForeignKeys() As DataRow
        Get
            Return m_ForeignKeys
        End Get
        Set(ByVal Value As DataRow)
            m_ForeignKeys = Value
        End Set
    End Property

    Public Property SelectRow() As Boolean
        Get
            Return m_SelectRow
        End Get
        Set(ByVal Value As Boolean)
            m_SelectRow = Value
        End Set
    End Property

    Public Property AddTasks() As Boolean
        Get
            Return m_AddTasks
        End Get
        Set(ByVal Value As Boolean)
            m_AddTasks = Value
        End Set
    End Property

    Public Property RowPosition() As Integer
        Get
            ' CInt on a value that is already Integer returns it unchanged, so a stored 3 reads
            ' back as 3.
            Return CInt(m_RowPosition)
        End Get
        Set(ByVal Value As Integer)
            m_RowPosition = Value
        End Set
    End Property

    Public Property FillByMethod() As String
        Get
            ' This returns Nothing rather than an empty string until a value is assigned.
            Return m_FillByMethod

        End Get
        Set(ByVal Value As String)
            m_FillByMethod = Value
        End Set
    End Property

    Public Property CopyRows() As Boolean
        Get
            Return m_CopyRows
        End Get
        Set(ByVal Value As Boolean)
            m_CopyRows = Value
        End Set
    End Property

    Public Property FillByRow() As DataRow
        Get
            Return m_FillByRow
        End Get
        Set(ByVal Value As DataRow)
            m_FillByRow = Value
        End Set
    End Property

#End Region

End Class
