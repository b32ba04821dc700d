''' <summary>
''' Base for the form controllers. It owns one FormState, created in its constructor, and every
''' public property reads or writes a field of that object, so a form and its controller share state
''' through it. Derived constructors run after this one, so FormState is already set when they check
''' its data set.
''' </summary>
Public Class FormController

    Private m_FormState As FormState

    Public Sub New()
        m_FormState = New FormState
    End Sub

    Public ReadOnly Property FormState() As FormState
        Get
            Return m_FormState
        End Get
    End Property

    ''' <summary>
    ''' Setting this replaces the object that the derived typed properties cast, so it must be the
    ''' matching typed data set.
    ''' </summary>
    Public Property DataSet() As DataSet
        Get
            Return FormState.DataSet
        End Get
        Set(ByVal Value As DataSet)
            FormState.DataSet = Value
        End Set
    End Property

    Public Property Mode() As VallevanMode
        Get
            Return FormState.Mode
        End Get
        Set(ByVal Value As VallevanMode)
            FormState.Mode = Value
        End Set
    End Property

    ''' <summary>
    ''' The derived Select methods store the row chosen in a lookup here.
    ''' </summary>
    Public Property KeysRow() As DataRow
        Get
            Return FormState.KeysRow
        End Get
        Set(ByVal Value As DataRow)
            FormState.KeysRow = Value
        End Set
    End Property

    ''' <summary>
    ''' The derived Add methods set this to the parent row before opening a child form in insert
    ''' mode.
    ''' </summary>
    Public Property ForeignKeys() As DataRow
        Get
            Return FormState.ForeignKeys
        End Get
        Set(ByVal Value As DataRow)
            FormState.ForeignKeys = Value
        End Set
    End Property

    Public Property SelectRow() As Boolean
        Get
            Return FormState.SelectRow
        End Get
        Set(ByVal Value As Boolean)
            FormState.SelectRow = Value
        End Set
    End Property

    Public Property AddTasks() As Boolean
        Get
            Return FormState.AddTasks
        End Get
        Set(ByVal Value As Boolean)
            FormState.AddTasks = Value
        End Set
    End Property

    Public Property RowPosition() As Integer
        Get
            Return FormState.RowPosition
        End Get
        Set(ByVal Value As Integer)
            FormState.RowPosition = Value
        End Set
    End Property

    Public Property CopyRows() As Boolean
        Get
            Return FormState.CopyRows
        End Get
        Set(ByVal Value As Boolean)
            FormState.CopyRows = Value
        End Set
    End Property
End Class
