' Wraps a single inner grid in a user control and exposes its loading settings at design time.
' FillByPage, PageSize, FillMethod and DataView read and write straight through to the inner grid.
' FillAtStartup is kept here and only decides whether the Load handler asks the inner grid to
' fill.
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.ComponentModel.Design

Partial Public Class AKTIVNEGODINEUserDataGrid
  Inherits System.Windows.Forms.UserControl

  Sub New()
        MyBase.New()        
		InitializeComponent()
	End Sub

	<Browsable(false)> _
	Public Overridable Property DataGrid() As AKTIVNEGODINEDataGrid
		Get
			Return Me.AKTIVNEGODINEDataGrid1
		End Get
		Set(ByVal Value As AKTIVNEGODINEDataGrid)
			' Swapping the grid removes the old instance from Controls before adding the new one.
			' That way one inner grid is hosted, and the forwarding properties all reach the grid
			' now shown.
			Me.Controls.Remove(Me.AKTIVNEGODINEDataGrid1)
			Me.AKTIVNEGODINEDataGrid1 = Value
			Me.Controls.Add(Value)
		End Set
	End Property

  <DefaultValue(true), Description("True= Fill at Startup. False= Not Fill"), Category("Vallevan Work With ")> _
  Public Overridable Property FillAtStartup() As Boolean
    Get
      Return m_FillAtStartup
    End Get
    Set(ByVal Value As Boolean)
      m_FillAtStartup = Value
    End Set
  End Property

  <Category("Vallevan Work With "), Browsable(false)> _
  Overridable ReadOnly Property DataView() As System.Data.DataView
    Get
			Return Me.DataGrid.DataView      
		End Get
  End Property

  <DefaultValue(False), Category("Vallevan Work With ")> _
  Public Overridable Property FillByPage() As Boolean
    Get
			Return Me.DataGrid.FillByPage      
		End Get
    Set(ByVal Value As Boolean)
			Me.DataGrid.FillByPage =Value
		End Set
  End Property

  <Category("Vallevan Work With "), DefaultValue(60)> _
  Public Overridable Property PageSize() As Integer
    Get
			Return Me.DataGrid.PageSize      
		End Get
    Set(ByVal Value As Integer)
			Me.DataGrid.PageSize =Value
		End Set
  End Property

  <DefaultValue("Fill"), TypeConverterAttribute(GetType(VallevanDataGrid.FillMethodsConverter)), Category("Vallevan Work With ")> _
  Public Overridable Property FillMethod() As String
    Get
			Return Me.DataGrid.FillMethod      
		End Get
    Set(ByVal Value As String)
			Me.DataGrid.FillMethod =Value
		End Set
  End Property

	private Sub AKTIVNEGODINEUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
    ' Skipped in the designer so that no fill runs while the form is being edited.
    If Not Me.DesignMode AndAlso FillAtStartup Then
			DataGrid.Fill()
    End If
  End Sub

	''' <summary>
	''' Loads through the inner grid, as its FillMethod says.
	''' </summary>
	Public  Sub Fill()
		DataGrid.Fill()
	End Sub

#Region "Private Fields"
  ''' <summary>
  ''' Defaults to True, matching the DefaultValue attribute, so the designer leaves it out of
  ''' generated code unless it is turned off.
  ''' </summary>
  Private m_FillAtStartup As Boolean = True

#End Region
End Class
