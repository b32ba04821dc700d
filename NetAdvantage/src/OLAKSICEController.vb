Option Strict Off
Imports Infragistics.Win.UltraWinGrid
Imports ValleVan.Win.Utils
Imports ZalbeNex.BusinessObjects

''' <summary>
''' Controller for OLAKSICE.
''' </summary>
Public Partial Class OLAKSICEController
    Inherits FormController


    ''' <summary>
    ''' The base constructor runs first so FormState exists. A new OLAKSICEDataSet is created only
    ''' when none is set, so an existing dataset is kept.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        If Me.FormState.DataSet Is Nothing Then
            Me.FormState.DataSet = New ZalbeNex.OLAKSICEDataSet
        End If

    End Sub

    ''' <summary>
    ''' Dataset del WorkWith
    ''' </summary>
    Public ReadOnly Property OLAKSICEDataSet() As ZalbeNex.OLAKSICEDataSet
        Get
            ' CType throws InvalidCastException if FormState.DataSet is not an OLAKSICEDataSet.
            Return CType(Me.FormState.DataSet, ZalbeNex.OLAKSICEDataSet)
        End Get
    End Property
    

    ''' <summary>
    ''' Trae los datos para la grilla OLAKSICE
    ''' </summary>
    ''' <param name="keyIDOLAKSICE">Id por el cual se busca.</param>
    Public Sub Fill(ByVal keyIDOLAKSICE As Integer)
        'Traigo la instancia de la tabla OLAKSICE y ejecuto la operacion Fill la cual llena los datos 
        'de los agentes de dicha tabla en el DataSet de OLAKSICE
        ZalbeNex.DataAdapterFactory.GetOLAKSICEDataAdapter().Fill(OLAKSICEDataSet, keyIDOLAKSICE)
    End Sub

    ''' <summary>
    ''' Actualiza la base de datos en base a los datos borrados, editados, agregados
    ''' </summary>
    Public Sub Update()
        'Traemos la instancia de la tabla y llamamos al update para que guarde los cambios
        'en la tabla
        ZalbeNex.DataAdapterFactory.GetOLAKSICEDataAdapter().Update(Me.DataSet)
    End Sub

    
    ''' <summary>
    ''' Opens the GRUPEOLAKSICA lookup modally. All settings go in before ShowDialog, which blocks
    ''' until the dialog closes.
    ''' </summary>
    Public Sub SelectGRUPEOLAKSICAIDGRUPEOLAKSICA(ByVal fillMethod As String, ByVal fillByRow As Data.DataRow)

        Dim f As New GRUPEOLAKSICAWorkWith
        f.WorkWithController = New WorkWithController
        f.WorkWithController.SelectRow = True
        f.WorkWithController.AddTasks = True
        f.WorkWithController.FillByRow = fillByRow
        f.WorkWithController.FillByMethod = fillMethod
        f.ShowDialog()
        ' KeysRow is overwritten without a check, so a key from the other Select method on this
        ' controller is lost.
        Me.FormState.KeysRow = f.WorkWithController.KeysRow
        f.Dispose()

    End Sub

    ''' <summary>
    ''' Same steps for the TIPOLAKSICE lookup.
    ''' </summary>
    Public Sub SelectTIPOLAKSICEIDTIPOLAKSICE(ByVal fillMethod As String, ByVal fillByRow As Data.DataRow)

        Dim f As New TIPOLAKSICEWorkWith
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
