' Backs the VRSTAELEMENT form. A typed data set kept in the inherited form state is filled by
' integer key and saved through the factory's adapter. An ELEMENT form can also be opened in
' insert mode for a given row.
Option Strict On
Option Explicit On
Option Infer On

Imports System.Data.SqlClient

Public Class VRSTAELEMENTController
    Inherits FormController

#Region "Constructors"

    Public Sub New()
        ' A data set already present is kept.
        If Me.FormState.DataSet Is Nothing Then
            Me.FormState.DataSet = New ZalbeNex.VRSTAELEMENTDataSet
        End If
    End Sub

#End Region

#Region "Properties"

    Public ReadOnly Property VRSTAELEMENTDataSet() As ZalbeNex.VRSTAELEMENTDataSet
        Get
            Return CType(Me.FormState.DataSet, ZalbeNex.VRSTAELEMENTDataSet)
        End Get
    End Property

#End Region

#Region "Methods"

#Region "Add (insert) methods - for one to many relations"

    Public Sub AddELEMENT(ByVal dataRow As ZalbeNex.VRSTAELEMENTDataSet.VRSTAELEMENTRow)
        Dim newForm As New ELEMENTForm
        newForm.ELEMENTController = New ELEMENTController
        newForm.ELEMENTController.Mode = VallevanMode.Insert
        newForm.ELEMENTController.ForeignKeys = dataRow
        ' Each tag names the parent column the ELEMENT column is paired with; the ID tag ends in
        ' A, the name tag does not.
        newForm.ELEMENTController.ELEMENTDataSet.ELEMENT.IDVRSTAELEMENTAColumn.ExtendedProperties("AddColumnName") = "IDVRSTAELEMENTA"
        newForm.ELEMENTController.ELEMENTDataSet.ELEMENT.NAZIVVRSTAELEMENTColumn.ExtendedProperties("AddColumnName") = "NAZIVVRSTAELEMENT"
        newForm.ShowDialog()
        ' Disposed right after the modal dialog returns.
        newForm.Dispose()
    End Sub

#End Region

#Region "Fill methods"

    Public Sub Fill(ByVal keyIDVRSTAELEMENTA As Integer)
        ZalbeNex.DataAdapterFactory.GetVRSTAELEMENTDataAdapter.Fill(Me.VRSTAELEMENTDataSet, keyIDVRSTAELEMENTA)
    End Sub

#End Region

#Region "Update methods"

    Public Sub Update()
        ZalbeNex.DataAdapterFactory.GetVRSTAELEMENTDataAdapter.Update(Me.DataSet)
    End Sub

#End Region

#End Region

End Class
