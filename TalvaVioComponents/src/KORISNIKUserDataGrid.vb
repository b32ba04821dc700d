' Hosts one KORISNIKDataGrid in a user control and exposes its paging, fill-method and data-view
' settings as the control's own properties, each forwarding to the hosted grid. Only the
' startup-fill flag is kept locally. The load handler and Fill both call the grid's Fill, so
' settings must be changed before either runs.
Option Strict Off
Option Explicit On

Imports VallevanDataGrid
Imports Infragistics.Win.UltraWinGrid

Public Class KORISNIKUserDataGrid
	Inherits System.Windows.Forms.UserControl
	
	''' <summary>
	''' Starts as True to match the DefaultValue attribute on FillAtStartup.
	''' </summary>
	Private m_FillAtStartup As Boolean = True
	
	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub
	<System.ComponentModel.Browsable(False)> _
	Public Overridable Property DataGrid() As TalvaVio.Components.KORISNIKDataGrid
		Get
			DataGrid = KORISNIKDataGrid1
		End Get
		Set(ByVal Value As TalvaVio.Components.KORISNIKDataGrid)
			' The current grid is removed before the field is reassigned, so the control keeps
			' hosting only the grid this property returns.
			Controls.Remove(KORISNIKDataGrid1)
			KORISNIKDataGrid1 = Value
			Controls.Add(Value)
		End Set
	End Property
	<System.ComponentModel.Category("Vallevan Work With "), System.ComponentModel.Description("True= Fill at Startup. False= Not Fill"), System.ComponentModel.DefaultValue(True)> _
	Public Overridable Property FillAtStartup() As Boolean
		Get
			FillAtStartup = m_FillAtStartup
		End Get
		Set(ByVal Value As Boolean)
			m_FillAtStartup = Value
		End Set
	End Property
	<System.ComponentModel.Category("Vallevan Work With "), System.ComponentModel.Browsable(False)> _
	Public Overridable ReadOnly Property DataView() As System.Data.DataView
		Get
			' Reads through DataGrid, so it reflects whichever grid was last assigned.
			DataView = DataGrid.DataView
		End Get
	End Property
	<System.ComponentModel.Category("Vallevan Work With "), System.ComponentModel.DefaultValue(False)> _
	Public Overridable Property FillByPage() As Boolean
		Get
			FillByPage = DataGrid.FillByPage
		End Get
		Set(ByVal Value As Boolean)
			DataGrid.FillByPage = Value
		End Set
	End Property
	<System.ComponentModel.Category("Vallevan Work With "), System.ComponentModel.DefaultValue(60)> _
	Public Overridable Property PageSize() As Integer
		Get
			PageSize = DataGrid.PageSize
		End Get
		Set(ByVal Value As Integer)
			DataGrid.PageSize = Value
		End Set
	End Property
	<System.ComponentModel.Category("Vallevan Work With "), System.ComponentModel.DefaultValue("Fill"), System.ComponentModel.TypeConverterAttribute(GetType(VallevanDataGrid.FillMethodsConverter))> _
	Public Overridable Property FillMethod() As String
		Get
			FillMethod = DataGrid.FillMethod
		End Get
		Set(ByVal Value As String)
			DataGrid.FillMethod = Value
		End Set
	End Property
	
	Private Sub KORISNIKUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
		' The design-mode check keeps the designer from filling the grid. At run time, the grid
		' fills only when FillAtStartup is True.
		If Not Me.DesignMode Then
			If FillAtStartup = True Then
				DataGrid.Fill()
			End If
		End If
	End Sub
	Public Sub Fill()
		DataGrid.Fill()
	End Sub
End Class
