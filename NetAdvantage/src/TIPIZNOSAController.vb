' Backs the TIPIZNOSA form, which has no child forms. A typed data set kept in the inherited form
' state is loaded for one integer key, and its changes are saved through the adapter the factory
' returns.
Option Strict On
Option Explicit On
Option Infer On

Imports System.Data.SqlClient

Public Class TIPIZNOSAController
    Inherits FormController

#Region "Constructors"

    Public Sub New()
        ' A new data set is created only when none exists yet.
        If Me.FormState.DataSet Is Nothing Then
            Me.FormState.DataSet = New ZalbeNex.TIPIZNOSADataSet
        End If
    End Sub

#End Region

#Region "Properties"

    Public ReadOnly Property TIPIZNOSADataSet() As ZalbeNex.TIPIZNOSADataSet
        Get
            Return CType(Me.FormState.DataSet, ZalbeNex.TIPIZNOSADataSet)
        End Get
    End Property

#End Region

#Region "Methods"

#Region "Fill methods"

    Public Sub Fill(ByVal keyIDTIPAIZNOSA As Integer)
        ZalbeNex.DataAdapterFactory.GetTIPIZNOSADataAdapter.Fill(Me.TIPIZNOSADataSet, keyIDTIPAIZNOSA)
    End Sub

#End Region

#Region "Update methods"

    Public Sub Update()
        ZalbeNex.DataAdapterFactory.GetTIPIZNOSADataAdapter.Update(Me.DataSet)
    End Sub

#End Region

#End Region

End Class
