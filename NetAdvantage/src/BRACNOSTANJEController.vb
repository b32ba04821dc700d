''' <summary>
''' Controller for a BRACNOSTANJE record form. It keeps a typed data set in the shared FormState,
''' fills it by id and saves it through ZalbeNex.DataAdapterFactory, and opens an employee form in
''' insert mode tied to one BRACNOSTANJE row.
''' </summary>
Public Class BRACNOSTANJEController
    Inherits FormController

    Public Sub New()
        If FormState.DataSet Is Nothing Then
            FormState.DataSet = New ZalbeNex.BRACNOSTANJEDataSet()
        End If
    End Sub

    Public ReadOnly Property BRACNOSTANJEDataSet() As ZalbeNex.BRACNOSTANJEDataSet
        Get
            Return CType(FormState.DataSet, ZalbeNex.BRACNOSTANJEDataSet)
        End Get
    End Property

    Public Sub AddRADNIK(ByVal dataRow As ZalbeNex.BRACNOSTANJEDataSet.BRACNOSTANJERow)
        Dim myForm As New RADNIKForm()
        myForm.RADNIKController = New RADNIKController()
        myForm.RADNIKController.Mode = VallevanMode.Insert
        ' The row is handed over as ForeignKeys, and the id and name columns below are tagged with
        ' the matching column names.
        myForm.RADNIKController.ForeignKeys = dataRow

        myForm.RADNIKController.RADNIKDataSet.RADNIK.IDBRACNOSTANJEColumn.ExtendedProperties.Item("AddColumnName") = "IDBRACNOSTANJE"
        myForm.RADNIKController.RADNIKDataSet.RADNIK.NAZIVBRACNOSTANJEColumn.ExtendedProperties.Item("AddColumnName") = "NAZIVBRACNOSTANJE"

        myForm.ShowDialog()
        myForm.Dispose()
    End Sub

    Public Sub Fill(ByVal keyIDBRACNOSTANJE As Int32)
        ZalbeNex.DataAdapterFactory.GetBRACNOSTANJEDataAdapter().Fill(Me.BRACNOSTANJEDataSet, keyIDBRACNOSTANJE)
    End Sub

    Public Sub Update()
        ' Passes the base DataSet, which is the same object the typed property casts.
        ZalbeNex.DataAdapterFactory.GetBRACNOSTANJEDataAdapter().Update(Me.DataSet)
    End Sub

End Class
