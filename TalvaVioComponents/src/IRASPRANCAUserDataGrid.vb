' A user control that hosts one grid control and exposes the grid's filling settings as its own
' designer properties. Every setting except FillAtStartup is read and written straight through the
' DataGrid property, so the grid that DataGrid returns at that moment holds all of that state.
' When the control loads outside the designer, it fills that grid automatically if FillAtStartup
' is True. Because the fill happens on load, set the fill settings before the control loads or
' before calling Fill.
Partial Public Class IRASPRANCAUserDataGrid

    Public Sub New()
        InitializeComponent()
    End Sub

#Region " IDataGrid level"
    ''' <summary>
    ''' Starts True to match the DefaultValue(True) on FillAtStartup, so the designer writes the
    ''' value only when it is set to False.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True

    ''' <summary>
    ''' Every delegating property below reads through this getter, so an override that returns a
    ''' different grid redirects all of them at once.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Overridable Property DataGrid() As IRASPRANCADataGrid
        Get
            Return Me.IRASPRANCADataGrid1
        End Get
        Set(ByVal Value As IRASPRANCADataGrid)
            ' Replacing the grid swaps the shown control and the reference that the delegating
            ' properties use.
            Me.Controls.Remove(Me.IRASPRANCADataGrid1)
            Me.IRASPRANCADataGrid1 = Value
            ' Values set earlier through this wrapper stay on the removed grid, and the new grid's
            ' own settings apply from now on.
            Me.Controls.Add(Value)
        End Set
    End Property
    ''' <summary>
    ''' The load handler calls DataGrid.Fill directly rather than this method, so an override of
    ''' Fill is not used for the automatic fill at startup.
    ''' </summary>
    Public Sub Fill()
        DataGrid.Fill()
    End Sub
#End Region

#Region " eliminisKMIRAU  susprug funkcionalnost sa datagridom management"

    <System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
    <System.ComponentModel.DefaultValue(True)> _
    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            ' The load handler is the only code here that reads this flag, so changing it after
            ' the control has loaded has no effect until Fill is called by hand.
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    ''' <summary>
    ''' Has no setter. Browsable(False) hides it from the property grid, and the Category attribute
    ''' only groups it if it is shown.
    ''' </summary>
    <System.ComponentModel.Category("Vallevan Work With ")> _
    <System.ComponentModel.Browsable(False)> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        ' delegujem logiku u datagrid
        Get
            Return Me.DataGrid.DataView
        End Get
    End Property
    ''' <summary>
    ''' The paging setting is stored on the grid, not in this wrapper, and the grid acts on it when
    ''' it fills.
    ''' </summary>
    <System.ComponentModel.Category("Vallevan Work With ")> _
    <System.ComponentModel.DefaultValue(False)> _
    Public Overridable Property FillByPage() As Boolean
        ' delegujem logiku u datagrid
        Get
            Return Me.DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            Me.DataGrid.FillByPage = Value
        End Set
    End Property
    ''' <summary>
    ''' DefaultValue(60) only tells the designer when to skip writing the value. The actual starting
    ''' value is whatever the grid holds.
    ''' </summary>
    <System.ComponentModel.Category("Vallevan Work With ")> _
    <System.ComponentModel.DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        ' delegujem logiku u datagrid
        Get
            Return Me.DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.PageSize = Value
        End Set
    End Property


    ''' <summary>
    ''' The converter from VallevanDataGrid supplies the values offered in the designer, and the
    ''' chosen string is passed to the grid unchanged.
    ''' </summary>
    <System.ComponentModel.Category("Vallevan Work With ")> _
    <System.ComponentModel.TypeConverter(GetType(VallevanDataGrid.FillMethodsConverter))> _
    <System.ComponentModel.DefaultValue("Fill")> _
    Public Overridable Property FillMethod() As String
        ' delegujem logiku u datagrid
        Get
            Return Me.DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            Me.DataGrid.FillMethod = Value
        End Set
    End Property

#End Region

    Private Sub IRASPRANCAUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The DesignMode check keeps the designer from filling the grid. At run time, both
        ' conditions must be true for the fill to happen.
        If Not (Me.DesignMode) AndAlso FillAtStartup Then Me.DataGrid.Fill()
    End Sub
    ''' <summary>
    ''' This property and those below forward filter values to the properties of the same name on
    ''' the grid. Each keeps the grid's Integer or String type.
    ''' </summary>
    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDORGJEDIDORGJED() As Integer
        ' delegujem logiku u datagrid
        Get
            Return Me.DataGrid.FillByIDORGJEDIDORGJED
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.FillByIDORGJEDIDORGJED = Value
        End Set
    End Property
    ''' <summary>
    ''' A String filter, unlike the Integer filters above and below it, so an empty or Nothing value
    ''' passes to the grid as it is.
    ''' </summary>
    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDKONTAPRIHODAIDKONTOIDKONTAPRIHODAIDKONTO() As String
        ' delegujem logiku u datagrid
        Get
            Return Me.DataGrid.FillByIDKONTAPRIHODAIDKONTOIDKONTAPRIHODAIDKONTO
        End Get
        Set(ByVal Value As String)
            Me.DataGrid.FillByIDKONTAPRIHODAIDKONTOIDKONTAPRIHODAIDKONTO = Value
        End Set
    End Property
    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDKONTAPOTRAZIVANJAIDKONTOIDKONTAPOTRAZIVANJAIDKONTO() As String
        ' delegujem logiku u datagrid
        Get
            Return Me.DataGrid.FillByIDKONTAPOTRAZIVANJAIDKONTOIDKONTAPOTRAZIVANJAIDKONTO
        End Get
        Set(ByVal Value As String)
            Me.DataGrid.FillByIDKONTAPOTRAZIVANJAIDKONTOIDKONTAPOTRAZIVANJAIDKONTO = Value
        End Set
    End Property
    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDKONTAPDVIDKONTOIDKONTAPDVIDKONTO() As String
        ' delegujem logiku u datagrid
        Get
            Return Me.DataGrid.FillByIDKONTAPDVIDKONTOIDKONTAPDVIDKONTO
        End Get
        Set(ByVal Value As String)
            Me.DataGrid.FillByIDKONTAPDVIDKONTOIDKONTAPDVIDKONTO = Value
        End Set
    End Property
    ''' <summary>
    ''' Integer filters have no Nothing state, so an unset value reaches the grid as 0.
    ''' </summary>
    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDMJESTOTROSKAIDMJESTOTROSKA() As Integer
        ' delegujem logiku u datagrid
        Get
            Return Me.DataGrid.FillByIDMJESTOTROSKAIDMJESTOTROSKA
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.FillByIDMJESTOTROSKAIDMJESTOTROSKA = Value
        End Set
    End Property
    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDTIPIRAIDTIPIRA() As Integer
        ' delegujem logiku u datagrid
        Get
            Return Me.DataGrid.FillByIDTIPIRAIDTIPIRA
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.FillByIDTIPIRAIDTIPIRA = Value
        End Set
    End Property
    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillBySTRANAPRIHODIDSTRANASTRANAPRIHODIDSTRANA() As Integer
        ' delegujem logiku u datagrid
        Get
            Return Me.DataGrid.FillBySTRANAPRIHODIDSTRANASTRANAPRIHODIDSTRANA
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.FillBySTRANAPRIHODIDSTRANASTRANAPRIHODIDSTRANA = Value
        End Set
    End Property
    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillBySTRANAPOTRAZIVANJEIDSTRANASTRANAPOTRAZIVANJEIDSTRANA() As Integer
        ' delegujem logiku u datagrid
        Get
            Return Me.DataGrid.FillBySTRANAPOTRAZIVANJEIDSTRANASTRANAPOTRAZIVANJEIDSTRANA
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.FillBySTRANAPOTRAZIVANJEIDSTRANASTRANAPOTRAZIVANJEIDSTRANA = Value
        End Set
    End Property
    ''' <summary>
    ''' The last filter here. A filter added to the grid needs a forwarding property like this one
    ''' before it can be set on the wrapper.
    ''' </summary>
    <System.ComponentModel.Category("Vallevan Work With ")> _
    Public Overridable Property FillBySTRANAPDVIDSTRANASTRANAPDVIDSTRANA() As Integer
        ' delegujem logiku u datagrid
        Get
            Return Me.DataGrid.FillBySTRANAPDVIDSTRANASTRANAPDVIDSTRANA
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.FillBySTRANAPDVIDSTRANASTRANAPDVIDSTRANA = Value
        End Set
    End Property

End Class
