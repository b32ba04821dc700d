Option Strict Off
Imports Infragistics.Win.UltraWinGrid
Imports ValleVan.Win.Utils
Imports ZalbeNex.BusinessObjects

''' <summary>
''' Controller for RSMA.
''' </summary>
Public Partial Class RSMAController
    Inherits FormController


    ''' <summary>
    ''' The base constructor runs first so FormState exists. A new RSMADataSet is created only when
    ''' none is set, so an existing dataset is kept.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        If Me.FormState.DataSet Is Nothing Then
            Me.FormState.DataSet = New ZalbeNex.RSMADataSet
        End If

    End Sub

    ''' <summary>
    ''' Dataset del WorkWith
    ''' </summary>
    Public ReadOnly Property RSMADataSet() As ZalbeNex.RSMADataSet
        Get
            ' CType throws InvalidCastException if FormState.DataSet is not an RSMADataSet.
            Return CType(Me.FormState.DataSet, ZalbeNex.RSMADataSet)
        End Get
    End Property
    

    ''' <summary>
    ''' Trae los datos para la grilla RSMA
    ''' </summary>
    ''' <param name="keyIDENTIFIKATOROBRASCA">Id por el cual se busca.</param>
    Public Sub Fill(ByVal keyIDENTIFIKATOROBRASCA As String)
        'Traigo la instancia de la tabla RSMA y ejecuto la operacion Fill la cual llena los datos 
        'de los agentes de dicha tabla en el DataSet de RSMA
        ZalbeNex.DataAdapterFactory.GetRSMADataAdapter().Fill(RSMADataSet, keyIDENTIFIKATOROBRASCA)
    End Sub

    ''' <summary>
    ''' Actualiza la base de datos en base a los datos borrados, editados, agregados
    ''' </summary>
    Public Sub Update()
        'Traemos la instancia de la tabla y llamamos al update para que guarde los cambios
        'en la tabla
        ZalbeNex.DataAdapterFactory.GetRSMADataAdapter().Update(Me.DataSet)
    End Sub

    
    ''' <summary>
    ''' Opens the RSVRSTEOBVEZNIKA lookup modally. All settings go in before ShowDialog, which
    ''' blocks until the dialog closes.
    ''' </summary>
    Public Sub SelectRSVRSTEOBVEZNIKAIDRSVRSTEOBVEZNIKA(ByVal fillMethod As String, ByVal fillByRow As Data.DataRow)

        Dim f As New RSVRSTEOBVEZNIKAWorkWith
        f.WorkWithController = New WorkWithController
        f.WorkWithController.SelectRow = True
        f.WorkWithController.AddTasks = True
        f.WorkWithController.FillByRow = fillByRow
        f.WorkWithController.FillByMethod = fillMethod
        f.ShowDialog()
        ' KeysRow is overwritten without a check, so a key from the other Select method on this
        ' controller is lost.
        Me.FormState.KeysRow = f.WorkWithController.KeysRow
        f.Dispose()

    End Sub

    ''' <summary>
    ''' Same steps for the RSVRSTEOBRACUNA lookup. fillMethod and fillByRow are passed through
    ''' unchanged.
    ''' </summary>
    Public Sub SelectRSVRSTEOBRACUNAIDRSVRSTEOBRACUNA(ByVal fillMethod As String, ByVal fillByRow As Data.DataRow)

        Dim f As New RSVRSTEOBRACUNAWorkWith
        f.WorkWithController = New WorkWithController
        f.WorkWithController.SelectRow = True
        f.WorkWithController.AddTasks = True
        f.WorkWithController.FillByRow = fillByRow
        f.WorkWithController.FillByMethod = fillMethod
        f.ShowDialog()
        Me.FormState.KeysRow = f.WorkWithController.KeysRow
        f.Dispose()

    End Sub
End Class
