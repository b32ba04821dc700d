''' <summary>
''' Controller for a DOPRINOS record form. It loads and saves a typed data set held in FormState
''' through ZalbeNex.DataAdapterFactory, and opens a VRSTADOPRINOS lookup whose chosen keys come
''' back in FormState.KeysRow.
''' </summary>
Public Class DOPRINOSController
    Inherits FormController

    Public Sub New()
        If FormState.DataSet Is Nothing Then
            FormState.DataSet = New ZalbeNex.DOPRINOSDataSet()
        End If
    End Sub

    Public ReadOnly Property DOPRINOSDataSet() As ZalbeNex.DOPRINOSDataSet
        Get
            Return CType(FormState.DataSet, ZalbeNex.DOPRINOSDataSet)
        End Get
    End Property

    Public Sub Fill(ByVal keyIDDOPRINOS As Int32)
        ZalbeNex.DataAdapterFactory.GetDOPRINOSDataAdapter().Fill(Me.DOPRINOSDataSet, keyIDDOPRINOS)
    End Sub

    Public Sub Update()
        ZalbeNex.DataAdapterFactory.GetDOPRINOSDataAdapter().Update(Me.DataSet)
    End Sub


    ''' <summary>
    ''' Opens the lookup in select mode with add tasks on and passes fillMethod and fillByRow
    ''' through. After the dialog closes, whatever KeysRow the lookup holds replaces this
    ''' controller's KeysRow.
    ''' </summary>
    Public Sub SelectVRSTADOPRINOSIDVRSTADOPRINOS(ByVal fillMethod As String, ByVal fillByRow As DataRow)
        Dim myForm As New VRSTADOPRINOSWorkWith()
        myForm.WorkWithController = New WorkWithController
        myForm.WorkWithController.SelectRow = True
        myForm.WorkWithController.AddTasks = True
        myForm.WorkWithController.FillByRow = fillByRow
        myForm.WorkWithController.FillByMethod = fillMethod
        myForm.ShowDialog()
        Me.FormState.KeysRow = myForm.WorkWithController.KeysRow
        myForm.Dispose()
    End Sub
End Class
