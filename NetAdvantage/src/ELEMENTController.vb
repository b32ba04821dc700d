''' <summary>
''' Controller for an ELEMENT record form. It loads a typed data set by element id and saves it
''' through ZalbeNex.DataAdapterFactory. It also offers two lookups, one for VRSTAELEMENT and one
''' for OSNOVAOSIGURANJA; each hands back the chosen keys in FormState.KeysRow.
''' </summary>
Public Class ELEMENTController
    Inherits FormController

    Public Sub New()
        If FormState.DataSet Is Nothing Then
            FormState.DataSet = New ZalbeNex.ELEMENTDataSet()
        End If
    End Sub

    Public ReadOnly Property ELEMENTDataSet() As ZalbeNex.ELEMENTDataSet
        Get
            Return CType(FormState.DataSet, ZalbeNex.ELEMENTDataSet)
        End Get
    End Property

    Public Sub Fill(ByVal keyIDELEMENT As Int32)
        ZalbeNex.DataAdapterFactory.GetELEMENTDataAdapter().Fill(Me.ELEMENTDataSet, keyIDELEMENT)
    End Sub

    Public Sub Update()
        ZalbeNex.DataAdapterFactory.GetELEMENTDataAdapter().Update(Me.DataSet)
    End Sub


    ''' <summary>
    ''' Shows the VRSTAELEMENT list in select mode with fillMethod and fillByRow passed through.
    ''' When it closes, the lookup's KeysRow is copied into this controller's state.
    ''' </summary>
    Public Sub SelectVRSTAELEMENTIDVRSTAELEMENTA(ByVal fillMethod As String, ByVal fillByRow As DataRow)
        Dim myForm As New VRSTAELEMENTWorkWith()
        myForm.WorkWithController = New WorkWithController
        myForm.WorkWithController.SelectRow = True
        myForm.WorkWithController.AddTasks = True
        myForm.WorkWithController.FillByRow = fillByRow
        myForm.WorkWithController.FillByMethod = fillMethod
        myForm.ShowDialog()
        Me.FormState.KeysRow = myForm.WorkWithController.KeysRow
        myForm.Dispose()
    End Sub


    ''' <summary>
    ''' Same flow for OSNOVAOSIGURANJA. Both lookups write the same KeysRow, so read it right after
    ''' each call before another lookup overwrites it.
    ''' </summary>
    Public Sub SelectOSNOVAOSIGURANJAIDOSNOVAOSIGURANJA(ByVal fillMethod As String, ByVal fillByRow As DataRow)
        Dim myForm As New OSNOVAOSIGURANJAWorkWith()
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
