' Backs the VRSTAOBUSTAVE form. A typed data set in the inherited form state is loaded by a 16-bit
' key and saved through the factory's adapter. An OBUSTAVA form can also be opened in insert mode
' for a given row.
Option Strict On
Option Explicit On
Option Infer On

Imports System.Data.SqlClient

Public Class VRSTAOBUSTAVEController
    Inherits FormController

#Region "Constructors"

    Public Sub New()
        If Me.FormState.DataSet Is Nothing Then
            Me.FormState.DataSet = New ZalbeNex.VRSTAOBUSTAVEDataSet
        End If
    End Sub

#End Region

#Region "Properties"

    Public ReadOnly Property VRSTAOBUSTAVEDataSet() As ZalbeNex.VRSTAOBUSTAVEDataSet
        Get
            Return CType(Me.FormState.DataSet, ZalbeNex.VRSTAOBUSTAVEDataSet)
        End Get
    End Property

#End Region

#Region "Methods"

#Region "Add (insert) methods - for one to many relations"

    ''' <summary>
    ''' Its row type, VRSTEOBUSTAVARow, is nested in the VRSTAOBUSTAVE data set; the row is handed
    ''' over as the new OBUSTAVA record's foreign keys.
    ''' </summary>
    Public Sub AddOBUSTAVA(ByVal dataRow As ZalbeNex.VRSTAOBUSTAVEDataSet.VRSTEOBUSTAVARow)
        Dim newForm As New OBUSTAVAForm
        newForm.OBUSTAVAController = New OBUSTAVAController
        newForm.OBUSTAVAController.Mode = VallevanMode.Insert
        newForm.OBUSTAVAController.ForeignKeys = dataRow
        newForm.OBUSTAVAController.OBUSTAVADataSet.OBUSTAVA.VRSTAOBUSTAVEColumn.ExtendedProperties("AddColumnName") = "VRSTAOBUSTAVE"
        newForm.OBUSTAVAController.OBUSTAVADataSet.OBUSTAVA.NAZIVVRSTAOBUSTAVEColumn.ExtendedProperties("AddColumnName") = "NAZIVVRSTAOBUSTAVE"
        newForm.ShowDialog()
        newForm.Dispose()
    End Sub

#End Region

#Region "Fill methods"

    ''' <summary>
    ''' The key is Int16, so callers holding a wider integer must narrow it, and under Option Strict
    ''' that needs an explicit conversion.
    ''' </summary>
    Public Sub Fill(ByVal keyVRSTAOBUSTAVE As Int16)
        ZalbeNex.DataAdapterFactory.GetVRSTAOBUSTAVEDataAdapter.Fill(Me.VRSTAOBUSTAVEDataSet, keyVRSTAOBUSTAVE)
    End Sub

#End Region

#Region "Update methods"

    Public Sub Update()
        ZalbeNex.DataAdapterFactory.GetVRSTAOBUSTAVEDataAdapter.Update(Me.DataSet)
    End Sub

#End Region

#End Region

End Class
