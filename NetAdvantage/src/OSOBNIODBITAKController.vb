Option Strict Off
Imports Infragistics.Win.UltraWinGrid
Imports ValleVan.Win.Utils
Imports ZalbeNex.BusinessObjects

''' <summary>
''' Controller for OSOBNIODBITAK.
''' </summary>
Public Partial Class OSOBNIODBITAKController
    Inherits FormController


    ''' <summary>
    ''' The base constructor runs first so FormState exists. A new OSOBNIODBITAKDataSet is created
    ''' only when none is set there, so an existing dataset is kept.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        If Me.FormState.DataSet Is Nothing Then
            Me.FormState.DataSet = New ZalbeNex.OSOBNIODBITAKDataSet
        End If

    End Sub

    ''' <summary>
    ''' Dataset del WorkWith
    ''' </summary>
    Public ReadOnly Property OSOBNIODBITAKDataSet() As ZalbeNex.OSOBNIODBITAKDataSet
        Get
            ' CType throws InvalidCastException if FormState.DataSet has been replaced by a
            ' dataset of another type.
            Return CType(Me.FormState.DataSet, ZalbeNex.OSOBNIODBITAKDataSet)
        End Get
    End Property
    

    ''' <summary>
    ''' Trae los datos para la grilla OSOBNIODBITAK
    ''' </summary>
    ''' <param name="keyIDOSOBNIODBITAK">Id por el cual se busca.</param>
    Public Sub Fill(ByVal keyIDOSOBNIODBITAK As Integer)
        'Traigo la instancia de la tabla OSOBNIODBITAK y ejecuto la operacion Fill la cual llena los datos 
        'de los agentes de dicha tabla en el DataSet de OSOBNIODBITAK
        ZalbeNex.DataAdapterFactory.GetOSOBNIODBITAKDataAdapter().Fill(OSOBNIODBITAKDataSet, keyIDOSOBNIODBITAK)
    End Sub

    ''' <summary>
    ''' Actualiza la base de datos en base a los datos borrados, editados, agregados
    ''' </summary>
    Public Sub Update()
        'Traemos la instancia de la tabla y llamamos al update para que guarde los cambios
        'en la tabla
        ZalbeNex.DataAdapterFactory.GetOSOBNIODBITAKDataAdapter().Update(Me.DataSet)
    End Sub

    
End Class
