' Six grid cell handlers fill one line of the bound table from a lookup run through
' OBRACUNController. Each handler first takes the DataRow behind the clicked grid row. It then
' calls a controller Select method with an empty string and Nothing, and reads
' OBRACUNController.KeysRow straight afterwards, so that property must hold the chosen row once
' the Select call returns. Matching columns are copied from that row into the line, and the cell
' that raised the event is then reset from the updated row.
Imports System.Windows.Forms
Imports System.Drawing
Imports VGHelper.CLH
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinMaskedEdit
Imports GarraBexComponents.Controls
Imports Infragistics.Win.UltraWinEditors

Partial Public Class OBRACUNFormUserControl
    Inherits System.Windows.Forms.UserControl

#Region "LookUp"

    ''' <summary>
    ''' Fills a line from the element lookup with four columns, IDELEMENT through
    ''' IDOSNOVAOSIGURANJA, each taken from the KeysRow column of the same name.
    ''' </summary>
    Private Sub CallPromptInLinesELEMENTIDELEMENT(ByVal sender As Object, ByVal e As CellEventArgs)

        ' The row is taken before the lookup runs. CType throws InvalidCastException if the grid
        ' row's ListObject is not a DataRowView.
        Dim drvOBUSTAVE1 As DataRow = CType(e.Cell.Row.ListObject, DataRowView).Row
        ' The empty string and Nothing are passed as they stand, and the result is not returned.
        ' It is read from KeysRow on the next line.
        Call OBRACUNController.SelectELEMENTIDELEMENT("", Nothing)

        Dim drv As DataRow = OBRACUNController.KeysRow
        ' If KeysRow is Nothing, the handler leaves the line and the cell unchanged, with no value
        ' cleared.
        If drv Is Nothing Then : Exit Sub
        End If

        ' Columns are copied one at a time. A missing column name in either row throws
        ' ArgumentException, and any columns already assigned by then keep their new values.
        drvOBUSTAVE1.Item("IDELEMENT") = drv("IDELEMENT")
        drvOBUSTAVE1.Item("NAZIVELEMENT") = drv("NAZIVELEMENT")
        drvOBUSTAVE1.Item("IDVRSTAELEMENTA") = drv("IDVRSTAELEMENTA")
        drvOBUSTAVE1.Item("IDOSNOVAOSIGURANJA") = drv("IDOSNOVAOSIGURANJA")


    ' Reassigns the cell from the DataRow column named by the cell's own key. For example, a click
    ' in the IDELEMENT cell then shows the IDELEMENT just copied. If that key is not a column of
    ' the DataRow, Item throws.
    e.Cell.Value = CType(e.Cell.Row.ListObject, DataRowView).Row.Item(e.Cell.Column.Key)
    End Sub

    ''' <summary>
    ''' Same flow as the element handler, copying sixteen columns from IDDOPRINOS to MAXDOPRINOS,
    ''' among them STOPA, both PRIMATELJ fields and the payment description code.
    ''' </summary>
    Private Sub CallPromptInLinesDOPRINOSIDDOPRINOS(ByVal sender As Object, ByVal e As CellEventArgs)

        Dim drvOBUSTAVE1 As DataRow = CType(e.Cell.Row.ListObject, DataRowView).Row
        Call OBRACUNController.SelectDOPRINOSIDDOPRINOS("", Nothing)

        Dim drv As DataRow = OBRACUNController.KeysRow
        If drv Is Nothing Then : Exit Sub
        End If

        ' Every value, DBNull included, is copied as it comes from KeysRow, with no check or
        ' conversion, so each target column must accept the source type.
        drvOBUSTAVE1.Item("IDDOPRINOS") = drv("IDDOPRINOS")
        drvOBUSTAVE1.Item("VBDIDOPRINOS") = drv("VBDIDOPRINOS")
        drvOBUSTAVE1.Item("ZRNDOPRINOS") = drv("ZRNDOPRINOS")
        drvOBUSTAVE1.Item("NAZIVDOPRINOS") = drv("NAZIVDOPRINOS")
        drvOBUSTAVE1.Item("IDVRSTADOPRINOS") = drv("IDVRSTADOPRINOS")
        drvOBUSTAVE1.Item("STOPA") = drv("STOPA")
        drvOBUSTAVE1.Item("MODOPRINOS") = drv("MODOPRINOS")
        drvOBUSTAVE1.Item("PODOPRINOS") = drv("PODOPRINOS")
        drvOBUSTAVE1.Item("MZDOPRINOS") = drv("MZDOPRINOS")
        drvOBUSTAVE1.Item("PZDOPRINOS") = drv("PZDOPRINOS")
        drvOBUSTAVE1.Item("PRIMATELJDOPRINOS1") = drv("PRIMATELJDOPRINOS1")
        drvOBUSTAVE1.Item("PRIMATELJDOPRINOS2") = drv("PRIMATELJDOPRINOS2")
        drvOBUSTAVE1.Item("SIFRAOPISAPLACANJADOPRINOS") = drv("SIFRAOPISAPLACANJADOPRINOS")
        drvOBUSTAVE1.Item("OPISPLACANJADOPRINOS") = drv("OPISPLACANJADOPRINOS")
        drvOBUSTAVE1.Item("MINDOPRINOS") = drv("MINDOPRINOS")
        drvOBUSTAVE1.Item("MAXDOPRINOS") = drv("MAXDOPRINOS")

    e.Cell.Value = CType(e.Cell.Row.ListObject, DataRowView).Row.Item(e.Cell.Column.Key)
    End Sub

    ''' <summary>
    ''' Same flow again, copying twelve tax columns from IDPOREZ through OPISPLACANJAPOREZ,
    ''' including STOPAPOREZA and POREZMJESECNO.
    ''' </summary>
    Private Sub CallPromptInLinesPOREZIDPOREZ(ByVal sender As Object, ByVal e As CellEventArgs)

        Dim drvOBUSTAVE1 As DataRow = CType(e.Cell.Row.ListObject, DataRowView).Row
        Call OBRACUNController.SelectPOREZIDPOREZ("", Nothing)

        Dim drv As DataRow = OBRACUNController.KeysRow
        If drv Is Nothing Then : Exit Sub
        End If

        drvOBUSTAVE1.Item("IDPOREZ") = drv("IDPOREZ")
        drvOBUSTAVE1.Item("NAZIVPOREZ") = drv("NAZIVPOREZ")
        drvOBUSTAVE1.Item("STOPAPOREZA") = drv("STOPAPOREZA")
        drvOBUSTAVE1.Item("POREZMJESECNO") = drv("POREZMJESECNO")
        drvOBUSTAVE1.Item("MOPOREZ") = drv("MOPOREZ")
        drvOBUSTAVE1.Item("POPOREZ") = drv("POPOREZ")
        drvOBUSTAVE1.Item("MZPOREZ") = drv("MZPOREZ")
        drvOBUSTAVE1.Item("PZPOREZ") = drv("PZPOREZ")
        drvOBUSTAVE1.Item("PRIMATELJPOREZ1") = drv("PRIMATELJPOREZ1")
        drvOBUSTAVE1.Item("PRIMATELJPOREZ2") = drv("PRIMATELJPOREZ2")
        drvOBUSTAVE1.Item("SIFRAOPISAPLACANJAPOREZ") = drv("SIFRAOPISAPLACANJAPOREZ")
        drvOBUSTAVE1.Item("OPISPLACANJAPOREZ") = drv("OPISPLACANJAPOREZ")

    e.Cell.Value = CType(e.Cell.Row.ListObject, DataRowView).Row.Item(e.Cell.Column.Key)
    End Sub

    ''' <summary>
    ''' Copies eight columns from the OBUSTAVA lookup: the ID, the name, VBDI and ZRN, three
    ''' PRIMATELJ fields and VRSTAOBUSTAVE.
    ''' </summary>
    Private Sub CallPromptInLinesOBUSTAVAIDOBUSTAVA(ByVal sender As Object, ByVal e As CellEventArgs)

        Dim drvOBUSTAVE1 As DataRow = CType(e.Cell.Row.ListObject, DataRowView).Row
        Call OBRACUNController.SelectOBUSTAVAIDOBUSTAVA("", Nothing)

        Dim drv As DataRow = OBRACUNController.KeysRow
        If drv Is Nothing Then : Exit Sub
        End If

        drvOBUSTAVE1.Item("IDOBUSTAVA") = drv("IDOBUSTAVA")
        drvOBUSTAVE1.Item("NAZIVOBUSTAVA") = drv("NAZIVOBUSTAVA")
        drvOBUSTAVE1.Item("VBDIOBUSTAVA") = drv("VBDIOBUSTAVA")
        drvOBUSTAVE1.Item("ZRNOBUSTAVA") = drv("ZRNOBUSTAVA")
        drvOBUSTAVE1.Item("PRIMATELJOBUSTAVA1") = drv("PRIMATELJOBUSTAVA1")
        drvOBUSTAVE1.Item("PRIMATELJOBUSTAVA2") = drv("PRIMATELJOBUSTAVA2")
        drvOBUSTAVE1.Item("PRIMATELJOBUSTAVA3") = drv("PRIMATELJOBUSTAVA3")
        drvOBUSTAVE1.Item("VRSTAOBUSTAVE") = drv("VRSTAOBUSTAVE")

    e.Cell.Value = CType(e.Cell.Row.ListObject, DataRowView).Row.Item(e.Cell.Column.Key)
    End Sub

    ''' <summary>
    ''' The shortest handler, copying IDVALUTA, NAZIVVALUTA and TECAJ. A cell raised from any of
    ''' these columns is refreshed with its new value at the end.
    ''' </summary>
    Private Sub CallPromptInLinesVALUTEIDVALUTA(ByVal sender As Object, ByVal e As CellEventArgs)

        Dim drvOBUSTAVE1 As DataRow = CType(e.Cell.Row.ListObject, DataRowView).Row
        Call OBRACUNController.SelectVALUTEIDVALUTA("", Nothing)

        Dim drv As DataRow = OBRACUNController.KeysRow
        If drv Is Nothing Then : Exit Sub
        End If

        drvOBUSTAVE1.Item("IDVALUTA") = drv("IDVALUTA")
        drvOBUSTAVE1.Item("NAZIVVALUTA") = drv("NAZIVVALUTA")
        drvOBUSTAVE1.Item("TECAJ") = drv("TECAJ")

    e.Cell.Value = CType(e.Cell.Row.ListObject, DataRowView).Row.Item(e.Cell.Column.Key)
    End Sub

    ''' <summary>
    ''' Copies sixteen OLAKSICE columns. The order differs from the other handlers, with PZOLAKSICA
    ''' and IDTIPOLAKSICE copied last, after the payment description fields.
    ''' </summary>
    Private Sub CallPromptInLinesOLAKSICEIDOLAKSICE(ByVal sender As Object, ByVal e As CellEventArgs)

        Dim drvOBUSTAVE1 As DataRow = CType(e.Cell.Row.ListObject, DataRowView).Row
        Call OBRACUNController.SelectOLAKSICEIDOLAKSICE("", Nothing)

        Dim drv As DataRow = OBRACUNController.KeysRow
        If drv Is Nothing Then : Exit Sub
        End If

        drvOBUSTAVE1.Item("IDOLAKSICE") = drv("IDOLAKSICE")
        drvOBUSTAVE1.Item("NAZIVOLAKSICE") = drv("NAZIVOLAKSICE")
        drvOBUSTAVE1.Item("IDGRUPEOLAKSICA") = drv("IDGRUPEOLAKSICA")
        drvOBUSTAVE1.Item("IZNOSOLAKSICE") = drv("IZNOSOLAKSICE")
        drvOBUSTAVE1.Item("MOOLAKSICA") = drv("MOOLAKSICA")
        drvOBUSTAVE1.Item("POOLAKSICA") = drv("POOLAKSICA")
        drvOBUSTAVE1.Item("MZOLAKSICA") = drv("MZOLAKSICA")
        drvOBUSTAVE1.Item("VBDIOLAKSICA") = drv("VBDIOLAKSICA")
        drvOBUSTAVE1.Item("RZRNOLAKSICA") = drv("RZRNOLAKSICA")
        drvOBUSTAVE1.Item("PRIMATELJOLAKSICA1") = drv("PRIMATELJOLAKSICA1")
        drvOBUSTAVE1.Item("PRIMATELJOLAKSICA2") = drv("PRIMATELJOLAKSICA2")
        drvOBUSTAVE1.Item("PRIMATELJOLAKSICA3") = drv("PRIMATELJOLAKSICA3")
        drvOBUSTAVE1.Item("SIFRAOPISAPLACANJAOLAKSICA") = drv("SIFRAOPISAPLACANJAOLAKSICA")
        drvOBUSTAVE1.Item("OPISPLACANJAOLAKSICA") = drv("OPISPLACANJAOLAKSICA")
        drvOBUSTAVE1.Item("PZOLAKSICA") = drv("PZOLAKSICA")
        drvOBUSTAVE1.Item("IDTIPOLAKSICE") = drv("IDTIPOLAKSICE")

    ' As in the other handlers, this runs only when a lookup row was returned, because the earlier
    ' Exit Sub skips it otherwise.
    e.Cell.Value = CType(e.Cell.Row.ListObject, DataRowView).Row.Item(e.Cell.Column.Key)
    End Sub

#End Region

End Class
