Option Strict Off
Imports Infragistics.Win.UltraWinGrid
Imports ValleVan.Win.Utils
Imports ZalbeNex.BusinessObjects

''' <summary>
''' Controller for ORGDIO.
''' </summary>
Public Partial Class ORGDIOController
    Inherits FormController


    ''' <summary>
    ''' The base constructor runs first so FormState exists. A new ORGDIODataSet is created only
    ''' when none is set.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        If Me.FormState.DataSet Is Nothing Then
            Me.FormState.DataSet = New ZalbeNex.ORGDIODataSet
        End If

    End Sub

    ''' <summary>
    ''' Dataset del WorkWith
    ''' </summary>
    Public ReadOnly Property ORGDIODataSet() As ZalbeNex.ORGDIODataSet
        Get
            ' CType throws InvalidCastException if FormState.DataSet is not an ORGDIODataSet.
            Return CType(Me.FormState.DataSet, ZalbeNex.ORGDIODataSet)
        End Get
    End Property
    
    ''' <summary>
    ''' Opens a new RADNIK form in Insert mode with this ORGDIO row as ForeignKeys, so the new
    ''' record starts linked to it.
    ''' </summary>
    Public Sub AddRADNIK(ByVal dataRow As ZalbeNex.ORGDIODataSet.ORGDIORow)

        Dim f As New RADNIKForm
        f.RADNIKController = New RADNIKController
        f.RADNIKController.Mode = Vallevan.VallevanMode.Insert
        f.RADNIKController.ForeignKeys = dataRow
        ' Maps RADNIK columns to the dataRow columns they copy from. These must be set before
        ' ShowDialog.
        f.RADNIKController.RADNIKDataSet.RADNIK.IDORGDIOColumn.ExtendedProperties("AddColumnName") = "IDORGDIO"
        f.RADNIKController.RADNIKDataSet.RADNIK.ORGANIZACIJSKIDIOColumn.ExtendedProperties("AddColumnName") = "ORGANIZACIJSKIDIO"

        f.ShowDialog()
        ' Closing a modal dialog does not dispose it, hence the explicit Dispose.
        f.Dispose()

    End Sub

    ''' <summary>
    ''' Trae los datos para la grilla ORGDIO
    ''' </summary>
    ''' <param name="keyIDORGDIO">Id por el cual se busca.</param>
    Public Sub Fill(ByVal keyIDORGDIO As Integer)
        'Traigo la instancia de la tabla ORGDIO y ejecuto la operacion Fill la cual llena los datos 
        'de los agentes de dicha tabla en el DataSet de ORGDIO
        ZalbeNex.DataAdapterFactory.GetORGDIODataAdapter().Fill(ORGDIODataSet, keyIDORGDIO)
    End Sub

    ''' <summary>
    ''' Actualiza la base de datos en base a los datos borrados, editados, agregados
    ''' </summary>
    Public Sub Update()
        'Traemos la instancia de la tabla y llamamos al update para que guarde los cambios
        'en la tabla
        ZalbeNex.DataAdapterFactory.GetORGDIODataAdapter().Update(Me.DataSet)
    End Sub

    
End Class
