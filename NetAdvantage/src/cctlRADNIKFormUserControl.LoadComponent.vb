Partial Public Class cctlRADNIKFormUserControl

    ''' <summary>
    ''' Takes the mode, keys and parent keys from the controller, binds the editors to its DataSet and
    ''' prepares the row, as the other edit controls' LoadComponent does: in insert mode a new row
    ''' (filled from the KeysRow record when the controller copies rows), otherwise the row the form
    ''' loaded. The child grids' new rows get the row's key.
    ''' </summary>
    Public Sub LoadComponent()
        Mode = RADNIKController.Mode
        KeysRow = RADNIKController.KeysRow
        ForeignKeys = RADNIKController.ForeignKeys
        ChangeBinding()
        dsRADNIKDataSet1 = RADNIKController.RADNIKDataSet

        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "RADNIK", m_Mode, RADNIKController.RADNIKDataSet, _
            RADNIKController.RADNIKDataSet.RADNIK.Columns, Me.Controls, m_DataGrids, m_AutoNumber, 0)
        FormHelperClass.ChangeTablesDefaults(RADNIKController.RADNIKDataSet.RADNIK)
        m_BaseMethods.FormLoadStyle()

        If m_BaseMethods.IsInsert() Then
            m_BaseMethods.CreateNewRow(RADNIKController.RADNIKDataSet, m_ForeignKeys)
            If RADNIKController.CopyRows Then CopyRowsFromKeys()
            m_BaseMethods.SetDefaultValues(RADNIKController.RADNIKDataSet)
        End If
        m_BaseMethods.DataGridKeys(RADNIKController.RADNIKDataSet)
    End Sub

End Class
