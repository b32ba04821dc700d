' Backs the SKUPPOREZAIDOPRINOSA form. A typed data set in the inherited form state is loaded by
' integer key, optionally with a calculation date and a payment date set on the adapter first,
' then saved back through the factory adapter. It also opens a RADNIK entry form in insert mode
' linked to a row, and two lookup dialogs whose chosen key row is copied into this controller's
' form state for the caller to read.
Option Strict On
Option Explicit On
Option Infer On

Imports System.Data.SqlClient

Public Class SKUPPOREZAIDOPRINOSAController
    Inherits FormController

#Region "Constructors"

    Public Sub New()
        If Me.FormState.DataSet Is Nothing Then
            Me.FormState.DataSet = New ZalbeNex.SKUPPOREZAIDOPRINOSADataSet
        End If
    End Sub

#End Region

#Region "Properties"

    Public ReadOnly Property SKUPPOREZAIDOPRINOSADataSet() As ZalbeNex.SKUPPOREZAIDOPRINOSADataSet
        Get
            Return CType(Me.FormState.DataSet, ZalbeNex.SKUPPOREZAIDOPRINOSADataSet)
        End Get
    End Property

#End Region

#Region "Methods"

#Region "Add (insert) methods - for one to many relations"

    Public Sub AddRADNIK(ByVal dataRow As ZalbeNex.SKUPPOREZAIDOPRINOSADataSet.SKUPPOREZAIDOPRINOSARow)
        Dim newForm As New RADNIKForm
        newForm.RADNIKController = New RADNIKController
        newForm.RADNIKController.Mode = VallevanMode.Insert
        newForm.RADNIKController.ForeignKeys = dataRow
        newForm.RADNIKController.RADNIKDataSet.RADNIK.RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSAColumn.ExtendedProperties("AddColumnName") = "IDSKUPPOREZAIDOPRINOSA"
        newForm.RADNIKController.RADNIKDataSet.RADNIK.RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSAColumn.ExtendedProperties("AddColumnName") = "NAZIVSKUPPOREZAIDOPRINOSA"
        newForm.ShowDialog()
        newForm.Dispose()
    End Sub

#End Region

#Region "Fill methods"

    Public Sub Fill(ByVal keyIDSKUPPOREZAIDOPRINOSA As Integer)
        ZalbeNex.DataAdapterFactory.GetSKUPPOREZAIDOPRINOSADataAdapter.Fill(Me.SKUPPOREZAIDOPRINOSADataSet, keyIDSKUPPOREZAIDOPRINOSA)
    End Sub

    Public Sub Fill(ByVal keyIDSKUPPOREZAIDOPRINOSA As Integer, ByVal datumObr As Date, ByVal datumIsp As Date)
        ' The factory result is cast to the concrete adapter so the two date properties can be
        ' set; the cast throws if the factory returns another type.
        Dim da As ZalbeNex.SKUPPOREZAIDOPRINOSADataAdapter = CType(ZalbeNex.DataAdapterFactory.GetSKUPPOREZAIDOPRINOSADataAdapter, ZalbeNex.SKUPPOREZAIDOPRINOSADataAdapter)
        ' The dates are set before Fill so that Fill runs with them already on the adapter.
        da.DatumObracuna = datumObr
        da.DatumIsplate = datumIsp
        da.Fill(Me.SKUPPOREZAIDOPRINOSADataSet, keyIDSKUPPOREZAIDOPRINOSA)
    End Sub

    Public Sub Clear()
        ' Removes every row from all tables of the data set, leaving its schema in place.
        SKUPPOREZAIDOPRINOSADataSet.Clear()
    End Sub

#End Region

#Region "Update methods"

    Public Sub Update()
        ZalbeNex.DataAdapterFactory.GetSKUPPOREZAIDOPRINOSADataAdapter.Update(Me.DataSet)
    End Sub

#End Region

#Region "Foreign keys selectable in work with form"

#Region "Work with Selection methods"

    Public Sub SelectPOREZIDPOREZ(ByVal fillMethod As String, ByVal fillByRow As DataRow)
        Dim newForm As New POREZWorkWith
        newForm.WorkWithController = New WorkWithController
        newForm.WorkWithController.SelectRow = True
        newForm.WorkWithController.AddTasks = True
        ' The row and method name reach the lookup form unchanged, through its controller's state.
        newForm.WorkWithController.FillByRow = fillByRow
        newForm.WorkWithController.FillByMethod = fillMethod
        newForm.ShowDialog()
        ' This is read after the modal dialog closes and before Dispose. Whatever key row the
        ' dialog's controller holds, even Nothing, replaces KeysRow here.
        Me.FormState.KeysRow = newForm.WorkWithController.KeysRow
        newForm.Dispose()
    End Sub

    Public Sub SelectDOPRINOSIDDOPRINOS(ByVal fillMethod As String, ByVal fillByRow As DataRow)
        Dim newForm As New DOPRINOSWorkWith
        newForm.WorkWithController = New WorkWithController
        newForm.WorkWithController.SelectRow = True
        newForm.WorkWithController.AddTasks = True
        newForm.WorkWithController.FillByRow = fillByRow
        newForm.WorkWithController.FillByMethod = fillMethod
        newForm.ShowDialog()
        ' Same hand-off as SelectPOREZIDPOREZ: after this returns, the caller reads
        ' FormState.KeysRow for the DOPRINOS row picked.
        Me.FormState.KeysRow = newForm.WorkWithController.KeysRow
        newForm.Dispose()
    End Sub

#End Region

#End Region

#End Region

End Class
