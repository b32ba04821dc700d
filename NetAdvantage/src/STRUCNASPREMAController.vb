' Backs the STRUCNASPREMA form. A typed data set held in the inherited form state is loaded by
' integer key and saved through the factory's adapter. Two methods open a RADNIK entry form in
' insert mode linked to a given row.
Option Strict On
Option Explicit On
Option Infer On

Imports System.Data.SqlClient

Public Class STRUCNASPREMAController
    Inherits FormController

#Region "Constructors"

    Public Sub New()
        ' A data set already in the form state is reused.
        If Me.FormState.DataSet Is Nothing Then
            Me.FormState.DataSet = New ZalbeNex.STRUCNASPREMADataSet
        End If
    End Sub

#End Region

#Region "Properties"

    Public ReadOnly Property STRUCNASPREMADataSet() As ZalbeNex.STRUCNASPREMADataSet
        Get
            Return CType(Me.FormState.DataSet, ZalbeNex.STRUCNASPREMADataSet)
        End Get
    End Property

#End Region

#Region "Methods"

#Region "Add (insert) methods - for one to many relations"

    Public Sub AddRADNIK(ByVal dataRow As ZalbeNex.STRUCNASPREMADataSet.STRUCNASPREMARow)
        Dim newForm As New RADNIKForm
        newForm.RADNIKController = New RADNIKController
        newForm.RADNIKController.Mode = VallevanMode.Insert
        newForm.RADNIKController.ForeignKeys = dataRow
        ' The tags map these two RADNIK columns to the ID and name columns of the row passed as
        ' foreign keys.
        newForm.RADNIKController.RADNIKDataSet.RADNIK.POTREBNASTRUCNASPREMAIDSTRUCNASPREMAColumn.ExtendedProperties("AddColumnName") = "IDSTRUCNASPREMA"
        newForm.RADNIKController.RADNIKDataSet.RADNIK.POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMAColumn.ExtendedProperties("AddColumnName") = "NAZIVSTRUCNASPREMA"
        newForm.ShowDialog()
        newForm.Dispose()
    End Sub

    ''' <summary>
    ''' Same as AddRADNIK but sets no AddColumnName tags, so the RADNIK form gets the foreign keys
    ''' row with no column mapping from here.
    ''' </summary>
    Public Sub AddRADNIK1(ByVal dataRow As ZalbeNex.STRUCNASPREMADataSet.STRUCNASPREMARow)
        Dim newForm As New RADNIKForm
        newForm.RADNIKController = New RADNIKController
        newForm.RADNIKController.Mode = VallevanMode.Insert
        newForm.RADNIKController.ForeignKeys = dataRow
        newForm.ShowDialog()
        newForm.Dispose()
    End Sub

#End Region

#Region "Fill methods"

    Public Sub Fill(ByVal keyIDSTRUCNASPREMA As Int32)
        ZalbeNex.DataAdapterFactory.GetSTRUCNASPREMADataAdapter.Fill(Me.STRUCNASPREMADataSet, keyIDSTRUCNASPREMA)
    End Sub

#End Region

#Region "Update methods"

    Public Sub Update()
        ZalbeNex.DataAdapterFactory.GetSTRUCNASPREMADataAdapter.Update(Me.DataSet)
    End Sub

#End Region

#End Region

End Class
