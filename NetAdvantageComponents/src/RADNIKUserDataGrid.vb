Imports System.ComponentModel

''' <summary>
''' Hosts one RADNIKDataGrid, docked, and forwards its fill settings; the grid itself never fills at
''' startup, the host's Load does when FillAtStartup is set.
''' </summary>
Partial Public Class RADNIKUserDataGrid
    Inherits System.Windows.Forms.UserControl

    ' Keep equal to DefaultValue(True) on FillAtStartup.
    Private m_FillAtStartup As Boolean = True

    ''' <summary>
    ''' InitializeComponent creates RADNIKDataGrid1. Every forwarding property below reaches it
    ''' through DataGrid, so none of them can be read or set before this call returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Hidden from the property grid, so designer users change the inner grid only through the
    ''' forwarding properties of this control.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As RADNIKDataGrid
        Get
            Return RADNIKDataGrid1
        End Get
        Set(ByVal Value As RADNIKDataGrid)
            ' Only the field reference is replaced here. The new grid is not added to Controls,
            ' and settings made on the previous grid are not copied over. Assigning Nothing makes
            ' every forwarding property and both fill paths throw NullReferenceException.
            RADNIKDataGrid1 = Value
        End Set
    End Property

    <Description("True= Fill at Startup. False= Not Fill"), DefaultValue(True), Category("Vallevan Work With ")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            ' This value is read only by the Load handler. Changing it after Load has been raised
            ' has no effect, so a later load has to go through Fill.
            m_FillAtStartup = Value
        End Set
    End Property

    <Browsable(False), Category("Vallevan Work With ")> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            ' Resolved through DataGrid on every read, so it follows a replaced grid rather than
            ' the one created in the constructor.
            Return DataGrid.DataView
        End Get
    End Property

    ''' <summary>
    ''' DefaultValue only decides whether the designer writes the value and what Reset restores. The
    ''' starting value comes from the inner grid, so the two must agree.
    ''' </summary>
    <DefaultValue(False), Category("Vallevan Work With ")> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    ''' <summary>
    ''' If the grid started with PageSize 50, a user who typed 60 would see no change written,
    ''' because 60 matches the declared default, and the form would run with 50.
    ''' </summary>
    <DefaultValue(60), Category("Vallevan Work With ")> _
    Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property

    ''' <summary>
    ''' The TypeConverter only shapes how the string is shown and picked in the property grid. At
    ''' run time any string goes to the grid unchecked by this control.
    ''' </summary>
    <DefaultValue("Fill"), Category("Vallevan Work With "), TypeConverter(GetType(VallevanDataGrid.FillMethodsConverter))> _
    Public Overridable Property FillMethod() As String
        Get
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property

    ''' <summary>
    ''' The FillBy properties declare no DefaultValue, so the designer writes their current values
    ''' into the host form's InitializeComponent. That runs in the form's constructor, before this
    ''' control's Load handler calls Fill.
    ''' </summary>
    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDBANKEIDBANKE() As Integer
        Get
            Return DataGrid.FillByIDBANKEIDBANKE
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByIDBANKEIDBANKE = Value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the Integer keys, this String key can be set to Nothing, and the value is passed to
    ''' the grid without any check.
    ''' </summary>
    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDBENEFICIRANIIDBENEFICIRANI() As String
        Get
            Return DataGrid.FillByIDBENEFICIRANIIDBENEFICIRANI
        End Get
        Set(ByVal Value As String)
            DataGrid.FillByIDBENEFICIRANIIDBENEFICIRANI = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDBRACNOSTANJEIDBRACNOSTANJE() As Integer
        Get
            Return DataGrid.FillByIDBRACNOSTANJEIDBRACNOSTANJE
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByIDBRACNOSTANJEIDBRACNOSTANJE = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDORGDIOIDORGDIO() As Integer
        Get
            Return DataGrid.FillByIDORGDIOIDORGDIO
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByIDORGDIOIDORGDIO = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDRADNOMJESTOIDRADNOMJESTO() As Integer
        Get
            Return DataGrid.FillByIDRADNOMJESTOIDRADNOMJESTO
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByIDRADNOMJESTOIDRADNOMJESTO = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDSTRUCNASPREMAIDSTRUCNASPREMA() As Integer
        Get
            Return DataGrid.FillByIDSTRUCNASPREMAIDSTRUCNASPREMA
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByIDSTRUCNASPREMAIDSTRUCNASPREMA = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDSTRUKAIDSTRUKA() As Integer
        Get
            Return DataGrid.FillByIDSTRUKAIDSTRUKA
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByIDSTRUKAIDSTRUKA = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDTITULAIDTITULA() As Integer
        Get
            Return DataGrid.FillByIDTITULAIDTITULA
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByIDTITULAIDTITULA = Value
        End Set
    End Property

    ''' <summary>
    ''' Each setter writes straight through to the current grid, so values set before a DataGrid
    ''' replacement stay with the old instance.
    ''' </summary>
    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByOPCINARADAIDOPCINEOPCINARADAIDOPCINE() As String
        Get
            Return DataGrid.FillByOPCINARADAIDOPCINEOPCINARADAIDOPCINE
        End Get
        Set(ByVal Value As String)
            DataGrid.FillByOPCINARADAIDOPCINEOPCINARADAIDOPCINE = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByOPCINASTANOVANJAIDOPCINEOPCINASTANOVANJAIDOPCINE() As String
        Get
            Return DataGrid.FillByOPCINASTANOVANJAIDOPCINEOPCINASTANOVANJAIDOPCINE
        End Get
        Set(ByVal Value As String)
            DataGrid.FillByOPCINASTANOVANJAIDOPCINEOPCINASTANOVANJAIDOPCINE = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByPOTREBNASTRUCNASPREMAIDSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA() As Integer
        Get
            Return DataGrid.FillByPOTREBNASTRUCNASPREMAIDSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByPOTREBNASTRUCNASPREMAIDSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSARADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA() As Integer
        Get
            Return DataGrid.FillByRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSARADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSARADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA = Value
        End Set
    End Property

    ''' <summary>
    ''' UserControl raises Load once, before the control is first shown. The DesignMode test keeps
    ''' the query from running on a design surface. With FillAtStartup False, loading waits for an
    ''' explicit Fill call.
    ''' </summary>
    Private Sub RADNIKUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Me.DesignMode AndAlso FillAtStartup Then
            DataGrid.Fill()
        End If
    End Sub

    ''' <summary>
    ''' Loads regardless of FillAtStartup, for hosts that turned startup fill off.
    ''' </summary>
    Public Sub Fill()
        ' This method has no DesignMode check and holds no state of its own. Calling it after a
        ' startup fill sends a second Fill to the grid.
        DataGrid.Fill()
    End Sub

End Class
