' A user control that hosts an INSTALACIJADataGrid and exposes that grid's fill settings at the
' control's level. Apart from FillAtStartup, which is kept in a local field, each property reads
' and writes straight through to the hosted grid, so the grid holds the state. The load routine
' checks FillAtStartup and design mode to decide whether to fill the grid automatically, and Fill
' lets callers fill it on demand. Replacing the grid through DataGrid swaps the child control, and
' every forwarded property then acts on the new grid.
Option Explicit On

Imports System.ComponentModel


Public Class INSTALACIJAUserDataGrid

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub


    ''' <summary>
    ''' Hidden from the property browser. The setter removes the current grid from Controls before
    ''' assigning and adding the new one, so the old grid does not stay on the control alongside the
    ''' replacement.
    ''' </summary>
    <Browsable(False)> _
        Public Overridable Property DataGrid() As INSTALACIJADataGrid
        Get
            Return INSTALACIJADataGrid1
        End Get
        Set(ByVal Value As INSTALACIJADataGrid)
            Me.Controls.Remove(Me.INSTALACIJADataGrid1)
            Me.INSTALACIJADataGrid1 = Value
            Me.Controls.Add(Value)
        End Set
    End Property

    ''' <summary>
    ''' Starts as True, which matches DefaultValue(True), so the designer only writes this setting
    ''' out when it has been turned off.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    <Description("True= Fill at Startup. False= Not Fill"), Category("Vallevan Work With "), DefaultValue(True)> Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    ''' <summary>
    ''' This is read from the hosted grid on each access, so it always reflects whichever grid
    ''' DataGrid currently holds.
    ''' </summary>
    <Browsable(False), Category("Vallevan Work With ")> Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property


    '''<Summary>
    ''' Gets or set if the object fills gradually. True fill is gradually. False fills a simple block 
    '''</Summary>
    <Category("Vallevan Work With "), DefaultValue(False)> Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property


    '''<Summary>
    ''' Gets or set the registers number to show at the object. 
    '''</Summary>
    <Category("Vallevan Work With "), DefaultValue(60)> Public Overridable Property PageSize() As Integer
        Get
            ' Nothing is stored here. After a new grid is assigned through DataGrid, this returns
            ' that grid's page size, not a value set earlier.
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property

    '''<Summary>
    ''' Gets or set the method that fill the components 
    '''</Summary>
    <Category("Vallevan Work With "), DefaultValue("Fill"), TypeConverter(GetType(VallevanDataGrid.FillMethodsConverter))> Public Overridable Property FillMethod() As String
        Get
            ' The string is handed to the grid unchanged, and no check against the available
            ' methods happens at this level.
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property
    ''' <summary>
    ''' This and the other FillBy properties keep no value of their own. Values set before the grid
    ''' is replaced do not carry over to the new grid.
    ''' </summary>
    <Category("Vallevan Work With ")> Public Overridable Property FillByPARTNERZADUZENJEIDPARTNERPARTNERZADUZENJEIDPARTNER() As Integer
        Get
            Return DataGrid.FillByPARTNERZADUZENJEIDPARTNERPARTNERZADUZENJEIDPARTNER
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByPARTNERZADUZENJEIDPARTNERPARTNERZADUZENJEIDPARTNER = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> Public Overridable Property FillByPROIZVODZADUZENJEIDPROIZVODPROIZVODZADUZENJEIDPROIZVOD() As Integer
        Get
            Return DataGrid.FillByPROIZVODZADUZENJEIDPROIZVODPROIZVODZADUZENJEIDPROIZVOD
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByPROIZVODZADUZENJEIDPROIZVODPROIZVODZADUZENJEIDPROIZVOD = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> Public Overridable Property FillByTKODOBIVAPAUSALIDDJELATNIKTKODOBIVAPAUSALIDDJELATNIK() As Integer
        Get
            Return DataGrid.FillByTKODOBIVAPAUSALIDDJELATNIKTKODOBIVAPAUSALIDDJELATNIK
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByTKODOBIVAPAUSALIDDJELATNIKTKODOBIVAPAUSALIDDJELATNIK = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> Public Overridable Property FillByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNERTKODOBIVAPAUSALIDDJELATNIK() As Integer
        Get
            Return DataGrid.FillByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNERTKODOBIVAPAUSALIDDJELATNIK
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNERTKODOBIVAPAUSALIDDJELATNIK = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> Public Overridable Property FillByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNERPARTNERZADUZENJEIDPARTNER() As Integer
        Get
            Return DataGrid.FillByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNERPARTNERZADUZENJEIDPARTNER
        End Get
        Set(ByVal Value As Integer)
            DataGrid.FillByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNERPARTNERZADUZENJEIDPARTNER = Value
        End Set
    End Property

    ''' <summary>
    ''' The DesignMode check stops the designer from filling the grid while the control sits on a
    ''' form being edited. With FillAtStartup False, the grid stays unfilled until Fill is called.
    ''' </summary>
    Private Sub INSTALACIJAUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not DesignMode AndAlso FillAtStartup Then
            DataGrid.Fill()
        End If
    End Sub


    ''' <summary>
    ''' Fills the hosted grid on demand, for example after FillAtStartup was turned off or after the
    ''' FillBy values have been changed.
    ''' </summary>
    Public Sub Fill()
        DataGrid.Fill()
    End Sub

End Class
