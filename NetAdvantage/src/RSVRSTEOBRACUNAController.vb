' Backs the RSVRSTEOBRACUNA form. It keeps one typed data set in the inherited form state, fills
' it for a string key and saves its changes through the factory's adapter. It can also open an
' RSMA entry form in insert mode, linked to a given row.
Option Strict On
Option Explicit On
Option Infer On

Imports System.Data.SqlClient

Public Class RSVRSTEOBRACUNAController
    Inherits FormController

#Region "Constructors"

    Public Sub New()
        ' An existing data set in the form state is kept; only when none is present is a new empty
        ' one created.
        If Me.FormState.DataSet Is Nothing Then
            Me.FormState.DataSet = New ZalbeNex.RSVRSTEOBRACUNADataSet
        End If
    End Sub

#End Region

#Region "Properties"

    Public ReadOnly Property RSVRSTEOBRACUNADataSet() As ZalbeNex.RSVRSTEOBRACUNADataSet
        Get
            Return CType(Me.FormState.DataSet, ZalbeNex.RSVRSTEOBRACUNADataSet)
        End Get
    End Property

#End Region

#Region "Methods"

#Region "Add (insert) methods - for one to many relations"

    Public Sub AddRSMA(ByVal dataRow As ZalbeNex.RSVRSTEOBRACUNADataSet.RSVRSTEOBRACUNARow)
        Dim newForm As New RSMAForm
        newForm.RSMAController = New RSMAController
        newForm.RSMAController.Mode = VallevanMode.Insert
        newForm.RSMAController.ForeignKeys = dataRow
        ' Tags each RSMA column with the parent column it takes its value from, alongside the row
        ' passed as foreign keys.
        newForm.RSMAController.RSMADataSet.RSMA.IDRSVRSTEOBRACUNAColumn.ExtendedProperties("AddColumnName") = "IDRSVRSTEOBRACUNA"
        newForm.RSMAController.RSMADataSet.RSMA.NAZIVRSVRSTEOBRACUNAColumn.ExtendedProperties("AddColumnName") = "NAZIVRSVRSTEOBRACUNA"
        newForm.ShowDialog()
        newForm.Dispose()
    End Sub

#End Region

#Region "Fill methods"

    Public Sub Fill(ByVal keyIDRSVRSTEOBRACUNA As String)
        ZalbeNex.DataAdapterFactory.GetRSVRSTEOBRACUNADataAdapter.Fill(Me.RSVRSTEOBRACUNADataSet, keyIDRSVRSTEOBRACUNA)
    End Sub

#End Region

#Region "Update methods"

    Public Sub Update()
        ZalbeNex.DataAdapterFactory.GetRSVRSTEOBRACUNADataAdapter.Update(Me.DataSet)
    End Sub

#End Region

#End Region

End Class
