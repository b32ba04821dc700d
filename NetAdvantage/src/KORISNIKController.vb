Option Strict Off
Imports Infragistics.Win.UltraWinGrid
Imports ValleVan.Win.Utils
Imports ZalbeNex.BusinessObjects

''' <summary>
''' Controller for KORISNIK.
''' </summary>
Public Partial Class KORISNIKController
    Inherits FormController


    ''' <summary>
    ''' The base constructor runs first so FormState exists. A new typed dataset is created only
    ''' when FormState has none, so a dataset already set there is kept.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        If Me.FormState.DataSet Is Nothing Then
            Me.FormState.DataSet = New ZalbeNex.KORISNIKDataSet
        End If

    End Sub

    ''' <summary>
    ''' Dataset del WorkWith
    ''' </summary>
    Public ReadOnly Property KORISNIKDataSet() As ZalbeNex.KORISNIKDataSet
        Get
            ' CType throws InvalidCastException if FormState.DataSet has been replaced by a
            ' dataset of another type.
            Return CType(Me.FormState.DataSet, ZalbeNex.KORISNIKDataSet)
        End Get
    End Property
    

    ''' <summary>
    ''' Trae los datos para la grilla KORISNIK
    ''' </summary>
    ''' <param name="keyIDKORISNIK">Id por el cual se busca.</param>
    Public Sub Fill(ByVal keyIDKORISNIK As Integer)
        'Traigo la instancia de la tabla KORISNIK y ejecuto la operacion Fill la cual llena los datos 
        'de los agentes de dicha tabla en el DataSet de KORISNIK
        ZalbeNex.DataAdapterFactory.GetKORISNIKDataAdapter().Fill(KORISNIKDataSet, keyIDKORISNIK)
    End Sub

    ''' <summary>
    ''' Actualiza la base de datos en base a los datos borrados, editados, agregados
    ''' </summary>
    Public Sub Update()
        'Traemos la instancia de la tabla y llamamos al update para que guarde los cambios
        'en la tabla
        ZalbeNex.DataAdapterFactory.GetKORISNIKDataAdapter().Update(Me.DataSet)
    End Sub

    
End Class
