' Backs the VRSTADOPRINOS form. A typed data set in the inherited form state is loaded by integer
' key and saved through the factory's adapter. A DOPRINOS form can also be opened in insert mode,
' linked to a chosen row.
Option Strict On
Option Explicit On
Option Infer On

Imports System.Data.SqlClient

Public Class VRSTADOPRINOSController
    Inherits FormController

#Region "Constructors"

    Public Sub New()
        If Me.FormState.DataSet Is Nothing Then
            Me.FormState.DataSet = New ZalbeNex.VRSTADOPRINOSDataSet
        End If
    End Sub

#End Region

#Region "Properties"

    Public ReadOnly Property VRSTADOPRINOSDataSet() As ZalbeNex.VRSTADOPRINOSDataSet
        Get
            ' The cast throws for any other data set type.
            Return CType(Me.FormState.DataSet, ZalbeNex.VRSTADOPRINOSDataSet)
        End Get
    End Property

#End Region

#Region "Methods"

#Region "Add (insert) methods - for one to many relations"

    Public Sub AddDOPRINOS(ByVal dataRow As ZalbeNex.VRSTADOPRINOSDataSet.VRSTADOPRINOSRow)
        Dim newForm As New DOPRINOSForm
        newForm.DOPRINOSController = New DOPRINOSController
        newForm.DOPRINOSController.Mode = VallevanMode.Insert
        newForm.DOPRINOSController.ForeignKeys = dataRow
        ' The tags pair the DOPRINOS IDVRSTADOPRINOS and NAZIVVRSTADOPRINOS columns with the
        ' same-named columns of the foreign keys row.
        newForm.DOPRINOSController.DOPRINOSDataSet.DOPRINOS.IDVRSTADOPRINOSColumn.ExtendedProperties("AddColumnName") = "IDVRSTADOPRINOS"
        newForm.DOPRINOSController.DOPRINOSDataSet.DOPRINOS.NAZIVVRSTADOPRINOSColumn.ExtendedProperties("AddColumnName") = "NAZIVVRSTADOPRINOS"
        ' Modal: control returns here only when the form is closed, and then it is disposed.
        newForm.ShowDialog()
        newForm.Dispose()
    End Sub

#End Region

#Region "Fill methods"

    Public Sub Fill(ByVal keyIDVRSTADOPRINOS As Integer)
        ZalbeNex.DataAdapterFactory.GetVRSTADOPRINOSDataAdapter.Fill(Me.VRSTADOPRINOSDataSet, keyIDVRSTADOPRINOS)
    End Sub

#End Region

#Region "Update methods"

    Public Sub Update()
        ZalbeNex.DataAdapterFactory.GetVRSTADOPRINOSDataAdapter.Update(Me.DataSet)
    End Sub

#End Region

#End Region

End Class
