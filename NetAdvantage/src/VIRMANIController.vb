' Backs the VIRMANI form. One typed data set, kept in the inherited form state, is filled for an
' integer key and saved by the factory's adapter; this controller opens no other forms.
Option Strict On
Option Explicit On
Option Infer On

Imports System.Data.SqlClient

Public Class VIRMANIController
    Inherits FormController

#Region "Constructors"

    Public Sub New()
        ' Leaves any data set already in the form state untouched.
        If Me.FormState.DataSet Is Nothing Then
            Me.FormState.DataSet = New ZalbeNex.VIRMANIDataSet
        End If
    End Sub

#End Region

#Region "Properties"

    Public ReadOnly Property VIRMANIDataSet() As ZalbeNex.VIRMANIDataSet
        Get
            Return CType(Me.FormState.DataSet, ZalbeNex.VIRMANIDataSet)
        End Get
    End Property

#End Region

#Region "Methods"

#Region "Fill methods"

    Public Sub Fill(ByVal keyIDVIRMAN As Integer)
        ZalbeNex.DataAdapterFactory.GetVIRMANIDataAdapter.Fill(Me.VIRMANIDataSet, keyIDVIRMAN)
    End Sub

#End Region

#Region "Update methods"

    Public Sub Update()
        ZalbeNex.DataAdapterFactory.GetVIRMANIDataAdapter.Update(Me.DataSet)
    End Sub

#End Region

#End Region

End Class
