' Gives the OBRACUN form a typed OBRACUNDataSet, kept in FormState.DataSet, which is loaded by a
' string key and saved through the OBRACUN adapter from ZalbeNex.DataAdapterFactory. The
' constructor makes sure that dataset exists before the typed property or Fill is used. The Select
' methods are lookup pickers. Each one opens a related list modally and leaves the chosen keys in
' FormState.KeysRow. Every picker writes that same field, so a caller must read it after each call
' returns and before the next picker replaces it.
Option Strict Off
Imports Infragistics.Win.UltraWinGrid
Imports ValleVan.Win.Utils
Imports ZalbeNex.BusinessObjects

''' <summary>
''' Controller for OBRACUN.
''' </summary>
Public Partial Class OBRACUNController
    Inherits FormController


    ''' <summary>
    ''' The base constructor runs first, so the null check below sees any dataset that FormState
    ''' already holds.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        ' Only a missing dataset is replaced. An existing one is kept as it is, together with any
        ' rows it has.
        If Me.FormState.DataSet Is Nothing Then
            Me.FormState.DataSet = New ZalbeNex.OBRACUNDataSet
        End If

    End Sub

    ''' <summary>
    ''' Dataset del WorkWith
    ''' </summary>
    Public ReadOnly Property OBRACUNDataSet() As ZalbeNex.OBRACUNDataSet
        Get
            ' The cast is made on every access, so the property always reflects the current
            ' FormState.DataSet. It gives Nothing while that field is Nothing, and CType throws
            ' InvalidCastException if a dataset of another type was stored there.
            Return CType(Me.FormState.DataSet, ZalbeNex.OBRACUNDataSet)
        End Get
    End Property
    

    ''' <summary>
    ''' Trae los datos para la grilla OBRACUN
    ''' </summary>
    ''' <param name="keyIDOBRACUN">Id por el cual se busca.</param>
    Public Sub Fill(ByVal keyIDOBRACUN As String)
        'Traigo la instancia de la tabla OBRACUN y ejecuto la operacion Fill la cual llena los datos 
        'de los agentes de dicha tabla en el DataSet de OBRACUN
        ZalbeNex.DataAdapterFactory.GetOBRACUNDataAdapter().Fill(OBRACUNDataSet, keyIDOBRACUN)
    End Sub

    ''' <summary>
    ''' Actualiza la base de datos en base a los datos borrados, editados, agregados
    ''' </summary>
    Public Sub Update()
        'Traemos la instancia de la tabla y llamamos al update para que guarde los cambios
        'en la tabla
        ZalbeNex.DataAdapterFactory.GetOBRACUNDataAdapter().Update(Me.DataSet)
    End Sub

    
    ''' <summary>
    ''' Opens the RADNIK list as a picker. fillMethod and fillByRow are handed on untouched; this
    ''' method neither checks them nor uses them itself.
    ''' </summary>
    Public Sub SelectRADNIKIDRADNIK(ByVal fillMethod As String, ByVal fillByRow As Data.DataRow)

        Dim f As New RADNIKWorkWith
        ' A new WorkWithController on each call keeps selection state from an earlier picker out
        ' of this dialog.
        f.WorkWithController = New WorkWithController
        f.WorkWithController.SelectRow = True
        f.WorkWithController.AddTasks = True
        f.WorkWithController.FillByRow = fillByRow
        f.WorkWithController.FillByMethod = fillMethod
        ' The call is modal, so execution waits here until the user closes the list.
        f.ShowDialog()
        ' The copy is made without checking the dialog result. Closing the list without a choice
        ' still overwrites keys left by an earlier Select call.
        Me.FormState.KeysRow = f.WorkWithController.KeysRow
        ' Disposal comes only after KeysRow has been copied out of the list's controller.
        f.Dispose()

    End Sub

    ''' <summary>
    ''' Same sequence as SelectRADNIKIDRADNIK, against the ELEMENT list.
    ''' </summary>
    Public Sub SelectELEMENTIDELEMENT(ByVal fillMethod As String, ByVal fillByRow As Data.DataRow)

        Dim f As New ELEMENTWorkWith
        f.WorkWithController = New WorkWithController
        f.WorkWithController.SelectRow = True
        f.WorkWithController.AddTasks = True
        f.WorkWithController.FillByRow = fillByRow
        f.WorkWithController.FillByMethod = fillMethod
        f.ShowDialog()
        Me.FormState.KeysRow = f.WorkWithController.KeysRow
        f.Dispose()

    End Sub

    ''' <summary>
    ''' Same picker sequence, against the DOPRINOS list.
    ''' </summary>
    Public Sub SelectDOPRINOSIDDOPRINOS(ByVal fillMethod As String, ByVal fillByRow As Data.DataRow)

        Dim f As New DOPRINOSWorkWith
        f.WorkWithController = New WorkWithController
        f.WorkWithController.SelectRow = True
        f.WorkWithController.AddTasks = True
        f.WorkWithController.FillByRow = fillByRow
        f.WorkWithController.FillByMethod = fillMethod
        f.ShowDialog()
        Me.FormState.KeysRow = f.WorkWithController.KeysRow
        f.Dispose()

    End Sub

    ''' <summary>
    ''' Same picker sequence, against the POREZ list.
    ''' </summary>
    Public Sub SelectPOREZIDPOREZ(ByVal fillMethod As String, ByVal fillByRow As Data.DataRow)

        Dim f As New POREZWorkWith
        f.WorkWithController = New WorkWithController
        f.WorkWithController.SelectRow = True
        f.WorkWithController.AddTasks = True
        f.WorkWithController.FillByRow = fillByRow
        f.WorkWithController.FillByMethod = fillMethod
        f.ShowDialog()
        Me.FormState.KeysRow = f.WorkWithController.KeysRow
        f.Dispose()

    End Sub

    ''' <summary>
    ''' Same picker sequence, against the OBUSTAVA list.
    ''' </summary>
    Public Sub SelectOBUSTAVAIDOBUSTAVA(ByVal fillMethod As String, ByVal fillByRow As Data.DataRow)

        Dim f As New OBUSTAVAWorkWith
        f.WorkWithController = New WorkWithController
        f.WorkWithController.SelectRow = True
        f.WorkWithController.AddTasks = True
        f.WorkWithController.FillByRow = fillByRow
        f.WorkWithController.FillByMethod = fillMethod
        f.ShowDialog()
        Me.FormState.KeysRow = f.WorkWithController.KeysRow
        f.Dispose()

    End Sub

    ''' <summary>
    ''' Same picker sequence, against the VALUTE list.
    ''' </summary>
    Public Sub SelectVALUTEIDVALUTA(ByVal fillMethod As String, ByVal fillByRow As Data.DataRow)

        Dim f As New VALUTEWorkWith
        f.WorkWithController = New WorkWithController
        f.WorkWithController.SelectRow = True
        f.WorkWithController.AddTasks = True
        f.WorkWithController.FillByRow = fillByRow
        f.WorkWithController.FillByMethod = fillMethod
        f.ShowDialog()
        Me.FormState.KeysRow = f.WorkWithController.KeysRow
        f.Dispose()

    End Sub

    ''' <summary>
    ''' Same picker sequence, against the OLAKSICE list. Like the others, its result is read from
    ''' FormState.KeysRow.
    ''' </summary>
    Public Sub SelectOLAKSICEIDOLAKSICE(ByVal fillMethod As String, ByVal fillByRow As Data.DataRow)

        Dim f As New OLAKSICEWorkWith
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
