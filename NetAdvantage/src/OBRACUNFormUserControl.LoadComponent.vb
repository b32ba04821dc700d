Partial Public Class OBRACUNFormUserControl

    ''' <summary>
    ''' Takes the mode, keys and parent keys from the controller, binds the editors to its DataSet and
    ''' prepares the row, as the other edit controls' LoadComponent does: in insert mode a new row
    ''' (filled from the KeysRow record when the controller copies rows), otherwise the row the form
    ''' loaded. The child grids' new rows get the row's key.
    ''' </summary>
    Public Sub LoadComponent()
        Mode = OBRACUNController.Mode
        KeysRow = OBRACUNController.KeysRow
        ForeignKeys = OBRACUNController.ForeignKeys
        ChangeBinding()
        dsOBRACUNDataSet1 = OBRACUNController.OBRACUNDataSet

        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "OBRACUN", m_Mode, OBRACUNController.OBRACUNDataSet, _
            OBRACUNController.OBRACUNDataSet.OBRACUN.Columns, Me.Controls, m_DataGrids, m_AutoNumber, 0)
        FormHelperClass.ChangeTablesDefaults(OBRACUNController.OBRACUNDataSet.OBRACUN)
        m_BaseMethods.FormLoadStyle()

        If m_BaseMethods.IsInsert() Then
            m_BaseMethods.CreateNewRow(OBRACUNController.OBRACUNDataSet, m_ForeignKeys)
            If OBRACUNController.CopyRows Then CopyRowsFromKeys()
            m_BaseMethods.SetDefaultValues(OBRACUNController.OBRACUNDataSet)
        End If
        m_BaseMethods.DataGridKeys(OBRACUNController.OBRACUNDataSet)
    End Sub

End Class
