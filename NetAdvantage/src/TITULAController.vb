' Backs the TITULA form. It keeps a typed data set in the inherited form state, loads it by
' integer key and saves it through the factory's adapter. It can also open a RADNIK form in insert
' mode linked to a given row.
Option Strict On
Option Explicit On
Option Infer On

Imports System.Data.SqlClient

Public Class TITULAController
    Inherits FormController

#Region "Constructors"

    Public Sub New()
        ' Reuses an existing data set.
        If Me.FormState.DataSet Is Nothing Then
            Me.FormState.DataSet = New ZalbeNex.TITULADataSet
        End If
    End Sub

#End Region

#Region "Properties"

    Public ReadOnly Property TITULADataSet() As ZalbeNex.TITULADataSet
        Get
            Return CType(Me.FormState.DataSet, ZalbeNex.TITULADataSet)
        End Get
    End Property

#End Region

#Region "Methods"

#Region "Add (insert) methods - for one to many relations"

    Public Sub AddRADNIK(ByVal dataRow As ZalbeNex.TITULADataSet.TITULARow)
        Dim newForm As New RADNIKForm
        newForm.RADNIKController = New RADNIKController
        newForm.RADNIKController.Mode = VallevanMode.Insert
        newForm.RADNIKController.ForeignKeys = dataRow
        ' Maps the RADNIK IDTITULA and NAZIVTITULA columns to the matching columns of the foreign
        ' keys row.
        newForm.RADNIKController.RADNIKDataSet.RADNIK.IDTITULAColumn.ExtendedProperties("AddColumnName") = "IDTITULA"
        newForm.RADNIKController.RADNIKDataSet.RADNIK.NAZIVTITULAColumn.ExtendedProperties("AddColumnName") = "NAZIVTITULA"
        newForm.ShowDialog()
        ' The form is disposed as soon as the modal dialog returns; nothing entered is passed
        ' back.
        newForm.Dispose()
    End Sub

#End Region

#Region "Fill methods"

    Public Sub Fill(ByVal keyIDTITULA As Int32)
        ZalbeNex.DataAdapterFactory.GetTITULADataAdapter.Fill(Me.TITULADataSet, keyIDTITULA)
    End Sub

#End Region

#Region "Update methods"

    Public Sub Update()
        ZalbeNex.DataAdapterFactory.GetTITULADataAdapter.Update(Me.DataSet)
    End Sub

#End Region

#End Region

End Class
