Option Strict Off
Option Explicit On

Imports System.Data

Partial Public Class STRUCNASPREMADataGrid
	Inherits VallevanDataGrid

	Private dsSTRUCNASPREMADataSet1 As New ZalbeNex.STRUCNASPREMADataSet

       Private dv1 As DataView
	Private m_FillMethod As String = "Fill"

	<System.ComponentModel.Browsable(False), System.ComponentModel.Category("Vallevan Work With ")> _
	Public Overridable Property DataSet() As ZalbeNex.STRUCNASPREMADataSet
		Get
			Return dsSTRUCNASPREMADataSet1
		End Get
		Set(ByVal Value As ZalbeNex.STRUCNASPREMADataSet)
			dsSTRUCNASPREMADataSet1 = Value
			dv1.Table = dsSTRUCNASPREMADataSet1.STRUCNASPREMA
		End Set
	End Property

	<System.ComponentModel.Browsable(False), System.ComponentModel.Category("Vallevan Work With ")> _
	Public Overridable ReadOnly Property DataAdapter() As ZalbeNex.ISTRUCNASPREMADataAdapter
		Get
			If ZalbeNex.DataAdapterFactory.Provider Is Nothing Then
				ZalbeNex.DataAdapterFactory.Provider = New ZalbeNex.SimpleDataAdapterFactory()
			End If
			If Not ZalbeNex.DataAdapterFactory.Provider Is Nothing Then
				Return ZalbeNex.DataAdapterFactory.GetSTRUCNASPREMADataAdapter
			Else
				Return Nothing
			End If
		End Get
	End Property

	<System.ComponentModel.Browsable(False), System.ComponentModel.Category("Vallevan Work With ")> _
	Public Overridable ReadOnly Property DataView() As DataView
		Get
			Return dv1
		End Get
	End Property

	Private m_FillByPage As Boolean = False
	<System.ComponentModel.DefaultValue(False), System.ComponentModel.Category("Vallevan Work With ")> _
		Public Overridable Property FillByPage() As Boolean
		Get
			Return m_FillByPage
		End Get
		Set(ByVal Value As Boolean)
			m_FillByPage = Value
		End Set
	End Property

	Private m_PageSize As Integer = 60
	<System.ComponentModel.Category("Vallevan Work With "), System.ComponentModel.DefaultValue(60)> _
		Public Overridable Property PageSize() As Integer
		Get
			Return m_PageSize
		End Get
		Set(ByVal Value As Integer)
			m_PageSize = Value
		End Set
	End Property

	Private m_GridLoading As Boolean = False
	<System.ComponentModel.Browsable(False)> _
	<System.ComponentModel.DefaultValue(False)> _
	Public Overridable ReadOnly Property GridLoading() As Boolean
		Get
			Return m_GridLoading
		End Get
	End Property


	<System.ComponentModel.DefaultValue("Fill")> _
	<System.ComponentModel.Category("Vallevan Work With "), System.ComponentModel.TypeConverterAttribute(GetType(VallevanDataGrid.FillMethodsConverter))> _
	Public Overridable Property FillMethod() As String
		Get
			Return m_FillMethod
		End Get
		Set(ByVal value As String)
			m_FillMethod = value
		End Set
	End Property
End Class
