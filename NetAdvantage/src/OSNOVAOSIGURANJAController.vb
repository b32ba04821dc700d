Option Strict Off
Imports Infragistics.Win.UltraWinGrid
Imports ValleVan.Win.Utils
Imports ZalbeNex.BusinessObjects

''' <summary>
''' Controller for OSNOVAOSIGURANJA.
''' </summary>
Public Partial Class OSNOVAOSIGURANJAController
    Inherits FormController


    ''' <summary>
    ''' The base constructor runs first so FormState exists. A new OSNOVAOSIGURANJADataSet is
    ''' created only when none is set.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        If Me.FormState.DataSet Is Nothing Then
            Me.FormState.DataSet = New ZalbeNex.OSNOVAOSIGURANJADataSet
        End If

    End Sub

    ''' <summary>
    ''' Dataset del WorkWith
    ''' </summary>
    Public ReadOnly Property OSNOVAOSIGURANJADataSet() As ZalbeNex.OSNOVAOSIGURANJADataSet
        Get
            ' CType throws InvalidCastException if FormState.DataSet is not an
            ' OSNOVAOSIGURANJADataSet.
            Return CType(Me.FormState.DataSet, ZalbeNex.OSNOVAOSIGURANJADataSet)
        End Get
    End Property
    
    ''' <summary>
    ''' Opens a new ELEMENT form in Insert mode with this row as ForeignKeys. ELEMENTDataSet exists
    ''' once ELEMENTController has been constructed.
    ''' </summary>
    Public Sub AddELEMENT(ByVal dataRow As ZalbeNex.OSNOVAOSIGURANJADataSet.OSNOVAOSIGURANJARow)

        Dim f As New ELEMENTForm
        f.ELEMENTController = New ELEMENTController
        f.ELEMENTController.Mode = Vallevan.VallevanMode.Insert
        f.ELEMENTController.ForeignKeys = dataRow
        ' Three dataRow columns are mapped, including RAZDOBLJESESMIJEPREKLAPATI. Any column added
        ' here needs a matching column in OSNOVAOSIGURANJARow.
        f.ELEMENTController.ELEMENTDataSet.ELEMENT.IDOSNOVAOSIGURANJAColumn.ExtendedProperties("AddColumnName") = "IDOSNOVAOSIGURANJA"
        f.ELEMENTController.ELEMENTDataSet.ELEMENT.NAZIVOSNOVAOSIGURANJAColumn.ExtendedProperties("AddColumnName") = "NAZIVOSNOVAOSIGURANJA"
        f.ELEMENTController.ELEMENTDataSet.ELEMENT.RAZDOBLJESESMIJEPREKLAPATIColumn.ExtendedProperties("AddColumnName") = "RAZDOBLJESESMIJEPREKLAPATI"

        f.ShowDialog()
        ' Closing a modal dialog does not dispose it, hence the explicit Dispose.
        f.Dispose()

    End Sub

    ''' <summary>
    ''' Trae los datos para la grilla OSNOVAOSIGURANJA
    ''' </summary>
    ''' <param name="keyIDOSNOVAOSIGURANJA">Id por el cual se busca.</param>
    Public Sub Fill(ByVal keyIDOSNOVAOSIGURANJA As String)
        'Traigo la instancia de la tabla OSNOVAOSIGURANJA y ejecuto la operacion Fill la cual llena los datos 
        'de los agentes de dicha tabla en el DataSet de OSNOVAOSIGURANJA
        ZalbeNex.DataAdapterFactory.GetOSNOVAOSIGURANJADataAdapter().Fill(OSNOVAOSIGURANJADataSet, keyIDOSNOVAOSIGURANJA)
    End Sub

    ''' <summary>
    ''' Actualiza la base de datos en base a los datos borrados, editados, agregados
    ''' </summary>
    Public Sub Update()
        'Traemos la instancia de la tabla y llamamos al update para que guarde los cambios
        'en la tabla
        ZalbeNex.DataAdapterFactory.GetOSNOVAOSIGURANJADataAdapter().Update(Me.DataSet)
    End Sub

    
    ''' <summary>
    ''' The lookup opens the OSNOVAOSIGURANJA list itself, so a record of this table picks another
    ''' record of the same table.
    ''' </summary>
    Public Sub SelectOSNOVAOSIGURANJAZAMOOIDOSNOVAOSIGURANJA(ByVal fillMethod As String, ByVal fillByRow As Data.DataRow)

        Dim f As New OSNOVAOSIGURANJAWorkWith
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
