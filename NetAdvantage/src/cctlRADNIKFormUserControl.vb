' A Windows Forms user control built around a RADNIKController. Construction builds the designer
' components, creates a controller in insert mode and attaches an error provider to this control.
' Properties let callers replace the controller and read or set the key row. Dispose releases the
' designer component list before disposing the base control.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports ValleVan.Win.Helper
Imports ValleVan.Resources
Imports ValleVan.Windows.Forms
Imports ValleVanLibrary
Imports NetAdvantage.DataLayer
Imports NetAdvantage.BusinessLayer

Partial Public Class cctlRADNIKFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private m_DataGrids As New ArrayList
    Private m_AutoNumber As Boolean = False

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        m_Controller = New RADNIKController
        ' New controls start in insert mode; callers needing another mode must change it on the
        ' controller or assign a different controller.
        m_Controller.Mode = VallevanMode.Insert

        erpGreska = New ErrorProvider

        ' Binds the error provider to this control so its error icons show within it.
        erpGreska.ContainerControl = Me

    End Sub


    ''' <summary>
    ''' Hidden from the designer's property grid, so it is set only in code.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Property RADNIKController() As RADNIKController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As RADNIKController)
            ' The assigned controller keeps whatever mode it already carries.
            m_Controller = Value
        End Set
    End Property

    Private Property Mode() As VallevanMode
        Get
            Return m_Mode
        End Get
        Set(ByVal Value As VallevanMode)
            m_Mode = Value
        End Set
    End Property

    Public Property KeysRow() As DataRow
        Get
            Return m_KeysRow
        End Get
        Set(ByVal Value As DataRow)
            m_KeysRow = Value

        End Set
    End Property

    Private Property ForeignKeys() As DataRow
        Get
            Return m_ForeignKeys
        End Get
        Set(ByVal Value As DataRow)
            m_ForeignKeys = Value

        End Set
    End Property

    'Required by the Windows Form Designer

    Dim m_Resources As System.Resources.ResourceManager = ResourcesManager.Instance

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' Guards disposal when the designer created no component container.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region " Windows Form Designer generated code "

#End Region

End Class
