Option Strict Off
Imports Infragistics.Win.UltraWinGrid
Imports ValleVan.Win.Utils
Imports ZalbeNex.BusinessObjects

''' <summary>
''' Controller for OPCINA.
''' </summary>
Public Partial Class OPCINAController
    Inherits FormController


    ''' <summary>
    ''' The base constructor runs first so FormState exists. A new OPCINADataSet is created only
    ''' when none is set.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        If Me.FormState.DataSet Is Nothing Then
            Me.FormState.DataSet = New ZalbeNex.OPCINADataSet
        End If

    End Sub

    ''' <summary>
    ''' Dataset del WorkWith
    ''' </summary>
    Public ReadOnly Property OPCINADataSet() As ZalbeNex.OPCINADataSet
        Get
            ' CType throws InvalidCastException if FormState.DataSet is not an OPCINADataSet.
            Return CType(Me.FormState.DataSet, ZalbeNex.OPCINADataSet)
        End Get
    End Property
    
    ''' <summary>
    ''' Opens a new RADNIK form in Insert mode with this OPCINA row as ForeignKeys. RADNIKDataSet
    ''' already exists here because the RADNIKController constructor creates it.
    ''' </summary>
    Public Sub AddRADNIK(ByVal dataRow As ZalbeNex.OPCINADataSet.OPCINARow)

        Dim f As New RADNIKForm
        f.RADNIKController = New RADNIKController
        f.RADNIKController.Mode = Vallevan.VallevanMode.Insert
        f.RADNIKController.ForeignKeys = dataRow
        ' Each AddColumnName value names the dataRow column that feeds this RADNIK column. The
        ' "AddColumnName" key is case-sensitive in ExtendedProperties, and it must be set before
        ' ShowDialog.
        f.RADNIKController.RADNIKDataSet.RADNIK.OPCINASTANOVANJAIDOPCINEColumn.ExtendedProperties("AddColumnName") = "IDOPCINE"
        f.RADNIKController.RADNIKDataSet.RADNIK.OPCINASTANOVANJANAZIVOPCINEColumn.ExtendedProperties("AddColumnName") = "NAZIVOPCINE"
        f.RADNIKController.RADNIKDataSet.RADNIK.OPCINASTANOVANJAPRIREZColumn.ExtendedProperties("AddColumnName") = "PRIREZ"
        f.RADNIKController.RADNIKDataSet.RADNIK.OPCINASTANOVANJAVBDIOPCINAColumn.ExtendedProperties("AddColumnName") = "VBDIOPCINA"
        f.RADNIKController.RADNIKDataSet.RADNIK.OPCINASTANOVANJAZRNOPCINAColumn.ExtendedProperties("AddColumnName") = "ZRNOPCINA"

        f.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        f.Dispose()

    End Sub

    ''' <summary>
    ''' Unlike AddRADNIK, this maps only the id and the name into the OPCINARADA columns. PRIREZ,
    ''' VBDIOPCINA and ZRNOPCINA are not copied.
    ''' </summary>
    Public Sub AddRADNIK1(ByVal dataRow As ZalbeNex.OPCINADataSet.OPCINARow)

        Dim f As New RADNIKForm
        f.RADNIKController = New RADNIKController
        f.RADNIKController.Mode = Vallevan.VallevanMode.Insert
        f.RADNIKController.ForeignKeys = dataRow
        f.RADNIKController.RADNIKDataSet.RADNIK.OPCINARADAIDOPCINEColumn.ExtendedProperties("AddColumnName") = "IDOPCINE"
        f.RADNIKController.RADNIKDataSet.RADNIK.OPCINARADANAZIVOPCINEColumn.ExtendedProperties("AddColumnName") = "NAZIVOPCINE"

        ' The form must be disposed explicitly, because closing a modal dialog does not dispose
        ' it.
        f.ShowDialog()
        f.Dispose()

    End Sub

    ''' <summary>
    ''' Trae los datos para la grilla OPCINA
    ''' </summary>
    ''' <param name="keyIDOPCINE">Id por el cual se busca.</param>
    Public Sub Fill(ByVal keyIDOPCINE As String)
        'Traigo la instancia de la tabla OPCINA y ejecuto la operacion Fill la cual llena los datos 
        'de los agentes de dicha tabla en el DataSet de OPCINA
        ZalbeNex.DataAdapterFactory.GetOPCINADataAdapter().Fill(OPCINADataSet, keyIDOPCINE)
    End Sub

    ''' <summary>
    ''' Actualiza la base de datos en base a los datos borrados, editados, agregados
    ''' </summary>
    Public Sub Update()
        'Traemos la instancia de la tabla y llamamos al update para que guarde los cambios
        'en la tabla
        ZalbeNex.DataAdapterFactory.GetOPCINADataAdapter().Update(Me.DataSet)
    End Sub

    
End Class
