' Wraps an OBRACUNDataGrid in a user control and exposes its view and fill settings as designer
' properties. Except for FillAtStartup, which is stored on this control, each property reads and
' writes straight through to the wrapped grid.
Option Strict Off
Option Explicit On

Partial Public Class OBRACUNUserDataGrid
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The wrapped grid. DataView, FillByPage, PageSize and FillMethod all go through it, so it
    ''' must be set before any of them is used.
    ''' </summary>
    Private OBRACUNDataGrid1 As OBRACUNDataGrid

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only on an explicit Dispose, not during finalization.
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.ComponentModel.Description("True= Fill at Startup. False= Not Fill"), System.ComponentModel.Category("Vallevan Work With "), System.ComponentModel.DefaultValue(True)> Public Overridable Property [FillAtStartup]() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property
    ''' <summary>
    ''' Starts as True to match its DefaultValue attribute, so the designer treats True as unchanged
    ''' and does not serialize it.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True

    ''' <summary>
    ''' Replacing this grid switches the target of every forwarding property below.
    ''' </summary>
    <ComponentModel.Browsable(False)> _
    Public Overridable Property [DataGrid]() As OBRACUNDataGrid
        Get
            Return OBRACUNDataGrid1
        End Get
        Set(ByVal Value As OBRACUNDataGrid)
            OBRACUNDataGrid1 = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With "), System.ComponentModel.Browsable(False)> Public Overridable ReadOnly Property [DataView]() As System.Data.DataView
        Get
            Return Me.DataGrid.DataView
        End Get
    End Property

    ''' <summary>
    ''' These DefaultValue attributes only decide what the designer serializes; the actual values
    ''' live in the grid.
    ''' </summary>
    <System.ComponentModel.Category("Vallevan Work With "), System.ComponentModel.DefaultValue(False)> Public Overridable Property [FillByPage]() As Boolean
        Get
            Return Me.DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            Me.DataGrid.FillByPage = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With "), System.ComponentModel.DefaultValue(60)> Public Overridable Property [PageSize]() As Integer
        Get
            Return Me.DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.PageSize = Value
        End Set
    End Property

    ''' <summary>
    ''' The designer converts the text of this property through FillMethodsConverter before passing
    ''' it to the grid.
    ''' </summary>
    <System.ComponentModel.Category("Vallevan Work With "), System.ComponentModel.TypeConverter(GetType(VallevanDataGrid.FillMethodsConverter)), System.ComponentModel.DefaultValue("Fill")> Public Overridable Property [FillMethod]() As String
        Get
            Return Me.DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            Me.DataGrid.FillMethod = Value
        End Set
    End Property

End Class
