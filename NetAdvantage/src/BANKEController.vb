''' <summary>
''' Controller for a bank record form. It keeps a typed bank data set in the shared FormState, loads
''' it by bank id and saves it through the adapter from ZalbeNex.DataAdapterFactory. It can also
''' open an employee form in insert mode linked to a given bank row.
''' </summary>
Public Class BANKEController
    Inherits FormController

    ''' <summary>
    ''' Keeps any data set already in the form state and creates the typed one only when there is
    ''' none.
    ''' </summary>
    Public Sub New()
        If FormState.DataSet Is Nothing Then
            FormState.DataSet = New ZalbeNex.BANKEDataSet()
        End If
    End Sub

    Public ReadOnly Property BANKEDataSet() As ZalbeNex.BANKEDataSet
        Get
            ' Throws InvalidCastException if the base DataSet property was set to some other type.
            Return CType(FormState.DataSet, ZalbeNex.BANKEDataSet)
        End Get
    End Property

    Public Sub AddRADNIK(ByVal dataRow As ZalbeNex.BANKEDataSet.BANKERow)
        Dim myForm As New RADNIKForm()
        myForm.RADNIKController = New RADNIKController()
        myForm.RADNIKController.Mode = VallevanMode.Insert
        ' The bank row becomes the new employee's ForeignKeys, and each employee column tagged
        ' below carries the name of the bank column it corresponds to.
        myForm.RADNIKController.ForeignKeys = dataRow

        myForm.RADNIKController.RADNIKDataSet.RADNIK.IDBANKEColumn.ExtendedProperties.Item("AddColumnName") = "IDBANKE"
        myForm.RADNIKController.RADNIKDataSet.RADNIK.NAZIVBANKE1Column.ExtendedProperties.Item("AddColumnName") = "NAZIVBANKE1"
        myForm.RADNIKController.RADNIKDataSet.RADNIK.NAZIVBANKE2Column.ExtendedProperties.Item("AddColumnName") = "NAZIVBANKE2"
        myForm.RADNIKController.RADNIKDataSet.RADNIK.NAZIVBANKE3Column.ExtendedProperties.Item("AddColumnName") = "NAZIVBANKE3"
        myForm.RADNIKController.RADNIKDataSet.RADNIK.VBDIBANKEColumn.ExtendedProperties.Item("AddColumnName") = "VBDIBANKE"
        myForm.RADNIKController.RADNIKDataSet.RADNIK.ZRNBANKEColumn.ExtendedProperties.Item("AddColumnName") = "ZRNBANKE"

        ' Blocks until the employee form closes, then disposes it; nothing is returned to the
        ' caller.
        myForm.ShowDialog()
        myForm.Dispose()
    End Sub

    Public Sub Fill(ByVal keyIDBANKE As Int32)
        ZalbeNex.DataAdapterFactory.GetBANKEDataAdapter().Fill(Me.BANKEDataSet, keyIDBANKE)
    End Sub

    Public Sub Update()
        ZalbeNex.DataAdapterFactory.GetBANKEDataAdapter().Update(Me.DataSet)
    End Sub

End Class
