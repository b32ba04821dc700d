<Serializable()> _
Public Enum MenuObjectType
    BusinessComponent
    DataProvider
End Enum

''' <summary>
''' XmlSerializer uses this type, so it needs the public parameterless constructor and public
''' properties.
''' </summary>
<Serializable()> _
Public Class MenuItemWin
    Private m_MenuItems As ArrayList
    Private m_name As String
    Private m_form As String
    Private m_description As String
    Private m_isFolder As Boolean
    ''' <summary>
    ''' No constructor sets this, so it stays BusinessComponent, the first enum value, until
    ''' assigned.
    ''' </summary>
    Private m_type As MenuObjectType
    Private m_ShowInMenu As Boolean = True
    Private m_menuRoles As ArrayList

    ''' <summary>
    ''' All overloads chain to the five-argument one, defaulting to a visible folder with empty
    ''' strings.
    ''' </summary>
    Public Sub New()
        Me.New("", "", "", True, True)
    End Sub

    Public Sub New(ByVal name As String)
        Me.New(name, "", "", True, True)
    End Sub

    Public Sub New(ByVal name As String, ByVal description As String)
        Me.New(name, description, "", True, True)
    End Sub

    ''' <summary>
    ''' The item is still marked as a folder even though a form is given. Use the four-argument
    ''' overload for a command.
    ''' </summary>
    Public Sub New(ByVal name As String, ByVal description As String, ByVal form As String)
        Me.New(name, description, form, True, True)
    End Sub

    ''' <summary>
    ''' Muenu Item
    ''' </summary>
    ''' <param name="name">Name of menu item</param>
    ''' <param name="description">Description to display</param>
    ''' <param name="form">Form type / null if folder</param>
    ''' <param name="isFolder">True if folder false if command (if form is selected to form)</param>
    Public Sub New(ByVal name As String, ByVal description As String, ByVal form As String, ByVal isFolder As Boolean)
        Me.New(name, description, form, isFolder, True)
    End Sub

    ''' <summary>
    ''' Muenu Item
    ''' </summary>
    ''' <param name="name">Name of menu item</param>
    ''' <param name="description">Description to display</param>
    ''' <param name="form">Form type / null if folder</param>
    ''' <param name="isFolder">True if folder false if command (if form is selected to form)</param>
    ''' <param name="showInMenu">Show item in menu</param>
    Public Sub New(ByVal name As String, ByVal description As String, ByVal form As String, ByVal isFolder As Boolean, ByVal showInMenu As Boolean)
        ' Both lists are created here so Items and Roles never return Nothing. Callers,
        ' including deserialization, add to them rather than replace them.
        m_MenuItems = New ArrayList()

        m_name = name
        m_description = description
        m_form = form
        m_isFolder = isFolder
        m_menuRoles = New ArrayList()
        m_ShowInMenu = showInMenu
    End Sub

    Public Property Name() As String
        Get
            Return m_name
        End Get
        Set(ByVal value As String)
            m_name = value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return m_description
        End Get
        Set(ByVal value As String)
            m_description = value
        End Set
    End Property

    Public Property Form() As String
        Get
            Return m_form
        End Get
        Set(ByVal value As String)
            m_form = value
        End Set
    End Property

    Public Property IsFolder() As Boolean
        Get
            Return m_isFolder
        End Get
        Set(ByVal value As Boolean)
            m_isFolder = value
        End Set
    End Property

    Public Property MenuItemType() As MenuObjectType
        Get
            Return m_type
        End Get
        Set(ByVal value As MenuObjectType)
            m_type = value
        End Set
    End Property

    ''' <summary>
    ''' Child menu items. The list object is fixed, and only its contents change.
    ''' </summary>
    Public ReadOnly Property Items() As ArrayList
        Get
            Return m_MenuItems
        End Get
    End Property

    ''' <summary>
    ''' Untyped list, so role entries are not checked when added.
    ''' </summary>
    Public ReadOnly Property Roles() As ArrayList
        Get
            Return m_menuRoles
        End Get
    End Property

    Public Property ShowInMenu() As Boolean
        Get
            Return m_ShowInMenu
        End Get
        Set(ByVal value As Boolean)
            m_ShowInMenu = value
        End Set
    End Property
End Class
