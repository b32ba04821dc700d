Option Strict Off
Imports Infragistics.Win.UltraWinGrid
Imports ValleVan.Win.Utils
Imports ZalbeNex.BusinessObjects

''' <summary>
''' Controller for RADNOMJESTO.
''' </summary>
Public Partial Class RADNOMJESTOController
    Inherits FormController


    ''' <summary>
    ''' The base constructor runs first so FormState exists. A new RADNOMJESTODataSet is created
    ''' only when none is set, so an existing one is kept.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        If Me.FormState.DataSet Is Nothing Then
            Me.FormState.DataSet = New ZalbeNex.RADNOMJESTODataSet
        End If

    End Sub

    ''' <summary>
    ''' Dataset del WorkWith
    ''' </summary>
    Public ReadOnly Property RADNOMJESTODataSet() As ZalbeNex.RADNOMJESTODataSet
        Get
            ' CType throws InvalidCastException if FormState.DataSet is not a RADNOMJESTODataSet.
            Return CType(Me.FormState.DataSet, ZalbeNex.RADNOMJESTODataSet)
        End Get
    End Property
    
    ''' <summary>
    ''' Opens a new RADNIK form in Insert mode with this RADNOMJESTO row as ForeignKeys.
    ''' RADNIKDataSet exists once the RADNIKController constructor has run.
    ''' </summary>
    Public Sub AddRADNIK(ByVal dataRow As ZalbeNex.RADNOMJESTODataSet.RADNOMJESTORow)

        Dim f As New RADNIKForm
        f.RADNIKController = New RADNIKController
        f.RADNIKController.Mode = Vallevan.VallevanMode.Insert
        f.RADNIKController.ForeignKeys = dataRow
        ' Each AddColumnName value must name a column of RADNOMJESTORow. It is set before
        ' ShowDialog, which blocks until the form closes.
        f.RADNIKController.RADNIKDataSet.RADNIK.IDRADNOMJESTOColumn.ExtendedProperties("AddColumnName") = "IDRADNOMJESTO"
        f.RADNIKController.RADNIKDataSet.RADNIK.NAZIVRADNOMJESTOColumn.ExtendedProperties("AddColumnName") = "NAZIVRADNOMJESTO"

        f.ShowDialog()
        ' Closing a modal dialog does not dispose it, hence the explicit Dispose.
        f.Dispose()

    End Sub

    ''' <summary>
    ''' Trae los datos para la grilla RADNOMJESTO
    ''' </summary>
    ''' <param name="keyIDRADNOMJESTO">Id por el cual se busca.</param>
    Public Sub Fill(ByVal keyIDRADNOMJESTO As Integer)
        'Traigo la instancia de la tabla RADNOMJESTO y ejecuto la operacion Fill la cual llena los datos 
        'de los agentes de dicha tabla en el DataSet de RADNOMJESTO
        ZalbeNex.DataAdapterFactory.GetRADNOMJESTODataAdapter().Fill(RADNOMJESTODataSet, keyIDRADNOMJESTO)
    End Sub

    ''' <summary>
    ''' Actualiza la base de datos en base a los datos borrados, editados, agregados
    ''' </summary>
    Public Sub Update()
        'Traemos la instancia de la tabla y llamamos al update para que guarde los cambios
        'en la tabla
        ZalbeNex.DataAdapterFactory.GetRADNOMJESTODataAdapter().Update(Me.DataSet)
    End Sub

    
End Class
