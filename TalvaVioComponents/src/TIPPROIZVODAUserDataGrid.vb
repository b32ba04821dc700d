' Wraps one TIPPROIZVODA data grid in a user control and shows its fill and paging options in the
' designer. FillByPage, PageSize and FillMethod read and write the inner grid directly, while
' FillAtStartup is stored here. Loading triggers the grid's own Fill, except in the designer or
' when FillAtStartup is False.
Imports System.ComponentModel

Public Class TIPPROIZVODAUserDataGrid
	Inherits System.Windows.Forms.UserControl

	Public Sub New()
		MyBase.New()

		'This call is required by the Component Designer.
		InitializeComponent()

	End Sub

#Region " Added Code "

	Private m_FillAtStartup As Boolean = True

	<Browsable(False)> _
	Public Overridable Property DataGrid() As TalvaVio.Components.TIPPROIZVODADataGrid
		Get
			Return Me.TIPPROIZVODADataGrid1
		End Get
		Set(ByVal Value As TalvaVio.Components.TIPPROIZVODADataGrid)
			' The remove must come first, while the field still points at the old grid, or that
			' grid would remain among the controls.
			Me.Controls.Remove(Me.TIPPROIZVODADataGrid1)
			Me.TIPPROIZVODADataGrid1 = Value
			Me.Controls.Add(Value)
		End Set
	End Property

	<Category("Vallevan Work With "), DefaultValue(True), Description("True= Fill at Startup. False= Not Fill")> _
	Public Overridable Property FillAtStartup() As Boolean
		Get
			Return Me.m_FillAtStartup
		End Get
		Set(ByVal Value As Boolean)
			Me.m_FillAtStartup = Value
		End Set
	End Property

	<Category("Vallevan Work With "), Browsable(False)> _
	Public Overridable ReadOnly Property DataView() As DataView
		Get
			Return DataGrid.DataView
		End Get
	End Property

	<Category("Vallevan Work With "), DefaultValue(False)> _
	Public Overridable Property FillByPage() As Boolean
		Get
			Return DataGrid.FillByPage
		End Get
		Set(ByVal Value As Boolean)
			Me.DataGrid.FillByPage = Value
		End Set
	End Property

	<Category("Vallevan Work With "), DefaultValue(60)> _
	Public Overridable Property PageSize() As Integer
		Get
			Return DataGrid.PageSize
		End Get
		Set(ByVal Value As Integer)
			' PageSize is stored on the inner grid, so replacing DataGrid drops the value set
			' here.
			Me.DataGrid.PageSize = Value
		End Set
	End Property

	<TypeConverter(GetType(VallevanDataGrid.FillMethodsConverter)), Category("Vallevan Work With "), DefaultValue("Fill")> _
	Public Overridable Property FillMethod() As String
		Get
			Return DataGrid.FillMethod
		End Get
		Set(ByVal Value As String)
			Me.DataGrid.FillMethod = Value
		End Set
	End Property

	Private Sub TIPPROIZVODAUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
		' This keeps the designer from loading data, and at run time a fill happens only when
		' FillAtStartup is True.
		If Not Me.DesignMode Then
			If FillAtStartup Then
				Me.DataGrid.Fill()
			End If
		End If
	End Sub

	Public Sub Fill()
		Me.DataGrid.Fill()
	End Sub

#End Region


End Class
