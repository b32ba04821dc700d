' Wraps a PROIZVODDataGrid child control in a user control and exposes its fill settings as
' designer properties. Apart from FillAtStartup, which is stored here, the properties keep no
' state of their own and forward reads and writes to whichever grid DataGrid currently returns.
' Fill and the load handler both call the grid's Fill; the handler skips it in design mode or when
' FillAtStartup is False.
Imports System.ComponentModel
Imports TalvaVio.Core


Public Class PROIZVODUserDataGrid

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()


    End Sub

    Private Sub PROIZVODUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The DesignMode check keeps the grid's Fill from running while the control is being
        ' edited in the designer.
        If Not Me.DesignMode Then
            If FillAtStartup Then
                DataGrid.Fill()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lets callers fill on demand, for example when FillAtStartup is False; it simply forwards to
    ''' the current grid.
    ''' </summary>
    Public Sub Fill()
        DataGrid.Fill()
    End Sub

#Region " Public Get Set properties "
    ''' <summary>
    ''' Assigning here swaps the child control in Controls, and every forwarding property then uses
    ''' the new grid.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As PROIZVODDataGrid
    Get
      Return PROIZVODDataGrid1
    End Get
    Set(ByVal Value As PROIZVODDataGrid)
      ' The old grid must be removed before the field is reassigned, since afterwards it could no
      ' longer be found to take it out of Controls.
      Controls.Remove(PROIZVODDataGrid1)
      PROIZVODDataGrid1 = Value
      Controls.Add(Value)
    End Set

  End Property

    <Category("Vallevan Work With "), _
    Description("True= Fill at Startup. False= Not Fill"), _
    DefaultValue(True)> _
    Public Overridable Property FillAtStartup() As Boolean
    Get
      Return m_FillAtStartup
    End Get
    Set(ByVal Value As Boolean)
      m_FillAtStartup = Value
    End Set

  End Property


    ''' <summary>
    ''' Backs FillAtStartup; the True initializer matches DefaultValue(True), so the designer treats
    ''' True as the unchanged default.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True

    <Browsable(False), _
    Category("Vallevan Work With ")> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
    Get
      Return DataGrid.DataView
    End Get
  End Property
    <Category("Vallevan Work With "), _
    DefaultValue(False)> _
    Public Overridable Property FillByPage() As Boolean
    Get
      ' Nothing is copied here, so after DataGrid is replaced these properties report the new
      ' grid's values, not ones set earlier through this control.
      Return DataGrid.FillByPage
    End Get
    Set(ByVal Value As Boolean)
      DataGrid.FillByPage = Value
    End Set

  End Property
    <Category("Vallevan Work With "), _
    DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
    Get
      Return DataGrid.PageSize
    End Get
    Set(ByVal Value As Integer)
      DataGrid.PageSize = Value
    End Set
  End Property
    ''' <summary>
    ''' The FillMethodsConverter supplies the property grid's handling of FillMethod, while the
    ''' value itself lives on the grid.
    ''' </summary>
    <Category("Vallevan Work With "), _
    DefaultValue("Fill"), _
    TypeConverterAttribute(GetType(VallevanDataGrid.FillMethodsConverter))> _
    Public Overridable Property FillMethod() As String
    Get
      Return DataGrid.FillMethod
    End Get
    Set(ByVal Value As String)
      DataGrid.FillMethod = Value
    End Set
  End Property
    ''' <summary>
    ''' Passed to the grid unchanged, with no range check in this control.
    ''' </summary>
    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDPOREZIDPOREZ() As Integer
        Get
            Return DataGrid.FillByIDPOREZIDPOREZ
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByIDPOREZIDPOREZ = Value
        End Set
    End Property
    <Category("Vallevan Work With ")> _
Public Overridable Property FillByIDTIPPROIZVODAIDTIPPROIZVODA() As Integer
    Get
      Return DataGrid.FillByIDTIPPROIZVODAIDTIPPROIZVODA
    End Get
    Set(ByVal Value As Integer)
      DataGrid.FillByIDTIPPROIZVODAIDTIPPROIZVODA = Value
    End Set
  End Property
#End Region

End Class
