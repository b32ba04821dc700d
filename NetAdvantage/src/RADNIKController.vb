' Backs the RADNIK form with a typed RADNIKDataSet kept in FormState.DataSet, loaded by an integer
' key and saved through the RADNIK adapter from ZalbeNex.DataAdapterFactory. The rest of the class
' is a set of lookup pickers, one per related list. Each picker builds the list form with a new
' WorkWithController in selection mode, passes on the caller's fill method and row, and shows it
' modally. It then copies the list's KeysRow into FormState.KeysRow and disposes the form. Every
' picker writes that same field, so callers read it right after each call.
Option Strict Off
Imports Infragistics.Win.UltraWinGrid
Imports ValleVan.Win.Utils
Imports ZalbeNex.BusinessObjects

''' <summary>
''' Controller for RADNIK.
''' </summary>
Public Partial Class RADNIKController
    Inherits FormController


    ''' <summary>
    ''' The base constructor runs before the check below, so a dataset already held in FormState is
    ''' kept rather than replaced.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        ' A new dataset is created only when none exists. It must exist once New returns, because
        ' OPCINAController, ORGDIOController and RADNOMJESTOController set
        ' ExtendedProperties("AddColumnName") on RADNIKDataSet.RADNIK columns straight after New
        ' RADNIKController. A Nothing dataset would make those lines fail.
        If Me.FormState.DataSet Is Nothing Then
            Me.FormState.DataSet = New ZalbeNex.RADNIKDataSet
        End If

    End Sub

    ''' <summary>
    ''' Dataset del WorkWith
    ''' </summary>
    Public ReadOnly Property RADNIKDataSet() As ZalbeNex.RADNIKDataSet
        Get
            ' The cast is made on every access rather than cached, so the property always reflects
            ' the current FormState.DataSet. CType throws InvalidCastException if another dataset
            ' type was stored there.
            Return CType(Me.FormState.DataSet, ZalbeNex.RADNIKDataSet)
        End Get
    End Property
    

    ''' <summary>
    ''' Trae los datos para la grilla RADNIK
    ''' </summary>
    ''' <param name="keyIDRADNIK">Id por el cual se busca.</param>
    Public Sub Fill(ByVal keyIDRADNIK As Integer)
        'Traigo la instancia de la tabla RADNIK y ejecuto la operacion Fill la cual llena los datos 
        'de los agentes de dicha tabla en el DataSet de RADNIK
        ZalbeNex.DataAdapterFactory.GetRADNIKDataAdapter().Fill(RADNIKDataSet, keyIDRADNIK)
    End Sub

    ''' <summary>
    ''' Actualiza la base de datos en base a los datos borrados, editados, agregados
    ''' </summary>
    Public Sub Update()
        'Traemos la instancia de la tabla y llamamos al update para que guarde los cambios
        'en la tabla
        ZalbeNex.DataAdapterFactory.GetRADNIKDataAdapter().Update(Me.DataSet)
    End Sub

    
    ''' <summary>
    ''' Opens the OPCINA list as a picker. This method and SelectOPCINAOPCINASTANOVANJAIDOPCINE run
    ''' identical code, so any difference between the two picks comes only from the fillMethod and
    ''' fillByRow the caller supplies.
    ''' </summary>
    Public Sub SelectOPCINAOPCINARADAIDOPCINE(ByVal fillMethod As String, ByVal fillByRow As Data.DataRow)

        Dim f As New OPCINAWorkWith
        ' A fresh WorkWithController per call means no selection or fill settings carry over from
        ' an earlier picker.
        f.WorkWithController = New WorkWithController
        ' SelectRow and AddTasks are set to True in every picker of this class, so all of them
        ' open their list the same way.
        f.WorkWithController.SelectRow = True
        f.WorkWithController.AddTasks = True
        f.WorkWithController.FillByRow = fillByRow
        f.WorkWithController.FillByMethod = fillMethod
        ' The call is modal, so execution waits here until the list is closed.
        f.ShowDialog()
        ' The copy is made whatever the dialog result was. A list closed without a choice still
        ' overwrites keys left by a previous picker.
        Me.FormState.KeysRow = f.WorkWithController.KeysRow
        ' The form is disposed after KeysRow has been read from its controller. There is no
        ' Try/Finally here, so an exception from ShowDialog skips both the copy and the Dispose.
        f.Dispose()

    End Sub

    ''' <summary>
    ''' Same steps as SelectOPCINAOPCINARADAIDOPCINE, against the same OPCINA list.
    ''' </summary>
    Public Sub SelectOPCINAOPCINASTANOVANJAIDOPCINE(ByVal fillMethod As String, ByVal fillByRow As Data.DataRow)

        Dim f As New OPCINAWorkWith
        f.WorkWithController = New WorkWithController
        f.WorkWithController.SelectRow = True
        f.WorkWithController.AddTasks = True
        f.WorkWithController.FillByRow = fillByRow
        f.WorkWithController.FillByMethod = fillMethod
        f.ShowDialog()
        ' This writes the same FormState.KeysRow as the other OPCINA picker, so the caller alone
        ' knows which role the chosen key fills.
        Me.FormState.KeysRow = f.WorkWithController.KeysRow
        f.Dispose()

    End Sub

    ''' <summary>
    ''' Picker for the SKUPPOREZAIDOPRINOSA list, following the standard sequence.
    ''' </summary>
    Public Sub SelectSKUPPOREZAIDOPRINOSARADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA(ByVal fillMethod As String, ByVal fillByRow As Data.DataRow)

        Dim f As New SKUPPOREZAIDOPRINOSAWorkWith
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
    ''' Picker for the BANKE list.
    ''' </summary>
    Public Sub SelectBANKEIDBANKE(ByVal fillMethod As String, ByVal fillByRow As Data.DataRow)

        Dim f As New BANKEWorkWith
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
    ''' Picker for the BENEFICIRANI list.
    ''' </summary>
    Public Sub SelectBENEFICIRANIIDBENEFICIRANI(ByVal fillMethod As String, ByVal fillByRow As Data.DataRow)

        Dim f As New BENEFICIRANIWorkWith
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
    ''' Picker for the TITULA list.
    ''' </summary>
    Public Sub SelectTITULAIDTITULA(ByVal fillMethod As String, ByVal fillByRow As Data.DataRow)

        Dim f As New TITULAWorkWith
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
    ''' Picker for the RADNOMJESTO list.
    ''' </summary>
    Public Sub SelectRADNOMJESTOIDRADNOMJESTO(ByVal fillMethod As String, ByVal fillByRow As Data.DataRow)

        Dim f As New RADNOMJESTOWorkWith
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
    ''' Picker for the STRUCNASPREMA list, following the standard sequence.
    ''' </summary>
    Public Sub SelectSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA(ByVal fillMethod As String, ByVal fillByRow As Data.DataRow)

        Dim f As New STRUCNASPREMAWorkWith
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
    ''' Picker for the STRUKA list.
    ''' </summary>
    Public Sub SelectSTRUKAIDSTRUKA(ByVal fillMethod As String, ByVal fillByRow As Data.DataRow)

        Dim f As New STRUKAWorkWith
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
    ''' Picker for the BRACNOSTANJE list.
    ''' </summary>
    Public Sub SelectBRACNOSTANJEIDBRACNOSTANJE(ByVal fillMethod As String, ByVal fillByRow As Data.DataRow)

        Dim f As New BRACNOSTANJEWorkWith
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
    ''' Picker for the ORGDIO list.
    ''' </summary>
    Public Sub SelectORGDIOIDORGDIO(ByVal fillMethod As String, ByVal fillByRow As Data.DataRow)

        Dim f As New ORGDIOWorkWith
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
    ''' Opens the ELEMENT list with the same settings as OBRACUNController.SelectELEMENTIDELEMENT.
    ''' </summary>
    Public Sub SelectELEMENTELEMENTZADUZENJEIDELEMENT(ByVal fillMethod As String, ByVal fillByRow As Data.DataRow)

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
    ''' Opens the OBUSTAVA list with the same settings as
    ''' OBRACUNController.SelectOBUSTAVAIDOBUSTAVA.
    ''' </summary>
    Public Sub SelectOBUSTAVAZADOBUSTAVAIDOBUSTAVA(ByVal fillMethod As String, ByVal fillByRow As Data.DataRow)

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
    ''' This code matches OBRACUNController.SelectVALUTEIDVALUTA line for line.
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
    ''' Picker for the OSOBNIODBITAK list.
    ''' </summary>
    Public Sub SelectOSOBNIODBITAKOSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK(ByVal fillMethod As String, ByVal fillByRow As Data.DataRow)

        Dim f As New OSOBNIODBITAKWorkWith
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
    ''' Opens the OLAKSICE list with the same settings as
    ''' OBRACUNController.SelectOLAKSICEIDOLAKSICE.
    ''' </summary>
    Public Sub SelectOLAKSICEZADOLAKSICEIDOLAKSICE(ByVal fillMethod As String, ByVal fillByRow As Data.DataRow)

        Dim f As New OLAKSICEWorkWith
        f.WorkWithController = New WorkWithController
        f.WorkWithController.SelectRow = True
        f.WorkWithController.AddTasks = True
        f.WorkWithController.FillByRow = fillByRow
        f.WorkWithController.FillByMethod = fillMethod
        f.ShowDialog()
        ' The result reaches the caller only through FormState.KeysRow, since the method returns
        ' nothing.
        Me.FormState.KeysRow = f.WorkWithController.KeysRow
        ' Disposal comes only after the copy above, as in every picker of this class.
        f.Dispose()

    End Sub
End Class
