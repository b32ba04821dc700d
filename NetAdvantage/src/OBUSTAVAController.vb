Option Strict Off
Imports Infragistics.Win.UltraWinGrid
Imports ValleVan.Win.Utils
Imports ZalbeNex.BusinessObjects

''' <summary>
''' Controller for OBUSTAVA.
''' </summary>
Public Partial Class OBUSTAVAController
    Inherits FormController


    ''' <summary>
    ''' The base constructor runs first so FormState exists. A new OBUSTAVADataSet is created only
    ''' when none is set, so an existing dataset is kept.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        If Me.FormState.DataSet Is Nothing Then
            Me.FormState.DataSet = New ZalbeNex.OBUSTAVADataSet
        End If

    End Sub

    ''' <summary>
    ''' Dataset del WorkWith
    ''' </summary>
    Public ReadOnly Property OBUSTAVADataSet() As ZalbeNex.OBUSTAVADataSet
        Get
            ' CType throws InvalidCastException if FormState.DataSet is not an OBUSTAVADataSet.
            Return CType(Me.FormState.DataSet, ZalbeNex.OBUSTAVADataSet)
        End Get
    End Property
    

    ''' <summary>
    ''' Trae los datos para la grilla OBUSTAVA
    ''' </summary>
    ''' <param name="keyIDOBUSTAVA">Id por el cual se busca.</param>
    Public Sub Fill(ByVal keyIDOBUSTAVA As Integer)
        'Traigo la instancia de la tabla OBUSTAVA y ejecuto la operacion Fill la cual llena los datos 
        'de los agentes de dicha tabla en el DataSet de OBUSTAVA
        ZalbeNex.DataAdapterFactory.GetOBUSTAVADataAdapter().Fill(OBUSTAVADataSet, keyIDOBUSTAVA)
    End Sub

    ''' <summary>
    ''' Actualiza la base de datos en base a los datos borrados, editados, agregados
    ''' </summary>
    Public Sub Update()
        'Traemos la instancia de la tabla y llamamos al update para que guarde los cambios
        'en la tabla
        ZalbeNex.DataAdapterFactory.GetOBUSTAVADataAdapter().Update(Me.DataSet)
    End Sub

    
    ''' <summary>
    ''' Opens the VRSTAOBUSTAVE lookup modally. All settings go in before ShowDialog, which blocks
    ''' until the dialog closes.
    ''' </summary>
    Public Sub SelectVRSTAOBUSTAVEVRSTAOBUSTAVE(ByVal fillMethod As String, ByVal fillByRow As Data.DataRow)

        Dim f As New VRSTAOBUSTAVEWorkWith
        f.WorkWithController = New WorkWithController
        f.WorkWithController.SelectRow = True
        f.WorkWithController.AddTasks = True
        f.WorkWithController.FillByRow = fillByRow
        f.WorkWithController.FillByMethod = fillMethod
        f.ShowDialog()
        ' KeysRow is replaced on every call, whatever the dialog left in it.
        Me.FormState.KeysRow = f.WorkWithController.KeysRow
        f.Dispose()

    End Sub
End Class
