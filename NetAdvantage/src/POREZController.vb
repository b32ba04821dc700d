Option Strict Off
Imports Infragistics.Win.UltraWinGrid
Imports ValleVan.Win.Utils
Imports ZalbeNex.BusinessObjects

''' <summary>
''' Controller for POREZ.
''' </summary>
Public Partial Class POREZController
    Inherits FormController


    ''' <summary>
    ''' The base constructor runs first so FormState exists. A new POREZDataSet is created only when
    ''' none is set, so an existing one is kept.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        If Me.FormState.DataSet Is Nothing Then
            Me.FormState.DataSet = New ZalbeNex.POREZDataSet
        End If

    End Sub

    ''' <summary>
    ''' Dataset del WorkWith
    ''' </summary>
    Public ReadOnly Property POREZDataSet() As ZalbeNex.POREZDataSet
        Get
            ' CType throws InvalidCastException if FormState.DataSet is not a POREZDataSet.
            Return CType(Me.FormState.DataSet, ZalbeNex.POREZDataSet)
        End Get
    End Property
    

    ''' <summary>
    ''' Trae los datos para la grilla POREZ
    ''' </summary>
    ''' <param name="keyIDPOREZ">Id por el cual se busca.</param>
    Public Sub Fill(ByVal keyIDPOREZ As Integer)
        'Traigo la instancia de la tabla POREZ y ejecuto la operacion Fill la cual llena los datos 
        'de los agentes de dicha tabla en el DataSet de POREZ
        ZalbeNex.DataAdapterFactory.GetPOREZDataAdapter().Fill(POREZDataSet, keyIDPOREZ)
    End Sub

    ''' <summary>
    ''' Actualiza la base de datos en base a los datos borrados, editados, agregados
    ''' </summary>
    Public Sub Update()
        'Traemos la instancia de la tabla y llamamos al update para que guarde los cambios
        'en la tabla
        ZalbeNex.DataAdapterFactory.GetPOREZDataAdapter().Update(Me.DataSet)
    End Sub

    
End Class
