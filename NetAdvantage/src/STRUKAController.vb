' Backs the STRUKA form. It loads a typed data set by integer key into the inherited form state
' and saves it through the same factory adapter. It also opens a RADNIK form in insert mode whose
' IDSTRUKA and NAZIVSTRUKA columns are tagged to take values from a given row.
Option Strict On
Option Explicit On
Option Infer On

Imports System.Data.SqlClient

Public Class STRUKAController
    Inherits FormController

#Region "Constructors"

    Public Sub New()
        If Me.FormState.DataSet Is Nothing Then
            Me.FormState.DataSet = New ZalbeNex.STRUKADataSet
        End If
    End Sub

#End Region

#Region "Properties"

    Public ReadOnly Property STRUKADataSet() As ZalbeNex.STRUKADataSet
        Get
            ' The cast throws if another data set type was stored in the form state.
            Return CType(Me.FormState.DataSet, ZalbeNex.STRUKADataSet)
        End Get
    End Property

#End Region

#Region "Methods"

#Region "Add (insert) methods - for one to many relations"

    Public Sub AddRADNIK(ByVal dataRow As ZalbeNex.STRUKADataSet.STRUKARow)
        Dim newForm As New RADNIKForm
        newForm.RADNIKController = New RADNIKController
        newForm.RADNIKController.Mode = VallevanMode.Insert
        newForm.RADNIKController.ForeignKeys = dataRow
        newForm.RADNIKController.RADNIKDataSet.RADNIK.IDSTRUKAColumn.ExtendedProperties("AddColumnName") = "IDSTRUKA"
        newForm.RADNIKController.RADNIKDataSet.RADNIK.NAZIVSTRUKAColumn.ExtendedProperties("AddColumnName") = "NAZIVSTRUKA"
        ' Modal: the call returns only after the form is closed, and the form is disposed here
        ' rather than by the caller.
        newForm.ShowDialog()
        newForm.Dispose()
    End Sub

#End Region

#Region "Fill methods"

    Public Sub Fill(ByVal keyIDSTRUKA As Int32)
        ZalbeNex.DataAdapterFactory.GetSTRUKADataAdapter.Fill(Me.STRUKADataSet, keyIDSTRUKA)
    End Sub

#End Region

#Region "Update methods"

    Public Sub Update()
        ZalbeNex.DataAdapterFactory.GetSTRUKADataAdapter.Update(Me.DataSet)
    End Sub

#End Region

#End Region

End Class
