''' <summary>
''' Controller for a BENEFICIRANI record form. It keeps a typed data set in the shared FormState,
''' fills and saves it through ZalbeNex.DataAdapterFactory, and opens an employee form in insert
''' mode tied to one BENEFICIRANI row.
''' </summary>
Public Class BENEFICIRANIController
    Inherits FormController

    Public Sub New()
        If FormState.DataSet Is Nothing Then
            FormState.DataSet = New ZalbeNex.BENEFICIRANIDataSet()
        End If
    End Sub

    Public ReadOnly Property BENEFICIRANIDataSet() As ZalbeNex.BENEFICIRANIDataSet
        Get
            Return CType(FormState.DataSet, ZalbeNex.BENEFICIRANIDataSet)
        End Get
    End Property

    Public Sub AddRADNIK(ByVal dataRow As ZalbeNex.BENEFICIRANIDataSet.BENEFICIRANIRow)
        Dim myForm As New RADNIKForm()
        myForm.RADNIKController = New RADNIKController()
        myForm.RADNIKController.Mode = VallevanMode.Insert
        ' The row becomes the new employee's ForeignKeys, and the id and name columns are tagged
        ' with their source column names.
        myForm.RADNIKController.ForeignKeys = dataRow

        myForm.RADNIKController.RADNIKDataSet.RADNIK.IDBENEFICIRANIColumn.ExtendedProperties.Item("AddColumnName") = "IDBENEFICIRANI"
        myForm.RADNIKController.RADNIKDataSet.RADNIK.NAZIVBENEFICIRANIColumn.ExtendedProperties.Item("AddColumnName") = "NAZIVBENEFICIRANI"

        myForm.ShowDialog()
        myForm.Dispose()
    End Sub

    ''' <summary>
    ''' The key here is a String, not an Int32, and goes straight to the adapter's Fill.
    ''' </summary>
    Public Sub Fill(ByVal keyIDBENEFICIRANI As String)
        ZalbeNex.DataAdapterFactory.GetBENEFICIRANIDataAdapter().Fill(Me.BENEFICIRANIDataSet, keyIDBENEFICIRANI)
    End Sub

    Public Sub Update()
        ZalbeNex.DataAdapterFactory.GetBENEFICIRANIDataAdapter().Update(Me.DataSet)
    End Sub

End Class
