' Fills lookup results into the employee record and its four detail grids:
' UpdateValuesORGDIOIDORGDIO copies a chosen organisational-unit row into the header record, or
' clears it. A cell-button click in any of the four grids is routed by the column's Tag to one
' CallPromptInLines method. Each of those methods runs a controller selection, reads
' RADNIKController.KeysRow, and copies its fields into the grid's bound DataRow. The grid cell is
' then refreshed from that DataRow.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Partial Public Class RADNIKFormUserControl
    Inherits UserControl

    ''' <summary>
    ''' Takes a row that must have IDORGDIO and ORGANIZACIJSKIDIO columns, or Nothing to clear both
    ''' fields. Each field is written twice: into the DataRow and, as a string, through
    ''' m_BaseMethods.SetValue, so the two stay in step.
    ''' </summary>
    Private Sub UpdateValuesORGDIOIDORGDIO(ByVal result As DataRow)
        If Not result Is Nothing Then
            Dim UpdateRow As DataRow
            ' The header record is always row 0 of the RADNIK table, so this branch needs at least
            ' one row.
            UpdateRow = RADNIKController.RADNIKDataSet.RADNIK.Rows(0)
            UpdateRow("IDORGDIO") = result("IDORGDIO")
            m_BaseMethods.SetValue("IDORGDIO", result("IDORGDIO").ToString)
            UpdateRow("ORGANIZACIJSKIDIO") = result("ORGANIZACIJSKIDIO")
            m_BaseMethods.SetValue("ORGANIZACIJSKIDIO", result("ORGANIZACIJSKIDIO").ToString)
            ' EndEdit commits the pending edits on the row, in both branches.
            UpdateRow.EndEdit()
        Else
            Try
                ' The DataRow gets DBNull while SetValue gets an empty string, so the same field
                ' is blank on both sides.
                RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("IDORGDIO") = DBNull.Value
                m_BaseMethods.SetValue("IDORGDIO", "")
                RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("ORGANIZACIJSKIDIO") = DBNull.Value
                m_BaseMethods.SetValue("ORGANIZACIJSKIDIO", "")
            Catch ex As Exception

            End Try
            ' This sits outside the Try, so it runs even when clearing threw and the exception was
            ' swallowed.
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
        End If
    End Sub

#Region "Prompt in lines grids control button Click"


    ''' <summary>
    ''' One handler serves all four line grids. The column's Tag, not its Key, selects the lookup,
    ''' so columns in different grids can share a prompt.
    ''' </summary>
    Private Sub dg_ClickCellButton(ByVal sender As Object, ByVal e As CellEventArgs) Handles grdLevelRADNIK1.ClickCellButton, grdLevelRADNIK2.ClickCellButton, grdLevelRADNIK3.ClickCellButton, grdLevelRADNIK4.ClickCellButton
        Dim cell As UltraGridCell = e.Cell
        Dim column As UltraGridColumn = cell.Column
        ' Buttons on columns not set to AllowEdit do nothing, so read-only lines cannot be changed
        ' through a prompt.
        If column.CellActivation <> UltraWinGrid.Activation.AllowEdit Then Exit Sub
        ' A Tag that matches no case falls through silently with no lookup.
        Select Case CStr(column.Tag)
            Case "ELEMENTELEMENTZADUZENJEIDELEMENT"
                CallPromptInLinesELEMENTELEMENTZADUZENJEIDELEMENT(sender, e)
            Case "OBUSTAVAZADOBUSTAVAIDOBUSTAVA"
                CallPromptInLinesOBUSTAVAZADOBUSTAVAIDOBUSTAVA(sender, e)
            Case "VALUTEIDVALUTA"
                CallPromptInLinesVALUTEIDVALUTA(sender, e)
            Case "OSOBNIODBITAKOSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK"
                CallPromptInLinesOSOBNIODBITAKOSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK(sender, e)
            Case "OLAKSICEZADOLAKSICEIDOLAKSICE"
                CallPromptInLinesOLAKSICEZADOLAKSICEIDOLAKSICE(sender, e)

        End Select
    End Sub

    Private Sub CallPromptInLinesELEMENTELEMENTZADUZENJEIDELEMENT(ByVal sender As Object, ByVal e As CellEventArgs)
        ' The bound DataRow is taken before the prompt runs, so the results land on the line whose
        ' button was clicked.
        Dim activeRow As DataRow = CType(e.Cell.Row.ListObject, DataRowView).Row

        RADNIKController.SelectELEMENTELEMENTZADUZENJEIDELEMENT("", Nothing)
        Dim KeysRow As DataRow = RADNIKController.KeysRow
        ' If KeysRow is Nothing after the selection call, the line is left unchanged.
        If Not KeysRow Is Nothing Then
            activeRow("ELEMENTZADUZENJEIDELEMENT") = KeysRow("IDELEMENT")
            activeRow("ELEMENTZADUZENJENAZIVELEMENT") = KeysRow("NAZIVELEMENT")
            activeRow("ELEMENTZADUZENJEIDVRSTAELEMENTA") = KeysRow("IDVRSTAELEMENTA")
            activeRow("ELEMENTZADUZENJEIDOSNOVAOSIGURANJA") = KeysRow("IDOSNOVAOSIGURANJA")
            ' The fields were written to the DataRow, not the grid. Re-reading the row by the
            ' clicked column's Key makes that cell show its new value; for a key of
            ' ELEMENTZADUZENJEIDELEMENT the cell gets KeysRow("IDELEMENT").
            e.Cell.Value = CType(e.Cell.Row.ListObject, DataRowView).Row.Item(e.Cell.Column.Key)

        End If

    End Sub

    Private Sub CallPromptInLinesOBUSTAVAZADOBUSTAVAIDOBUSTAVA(ByVal sender As Object, ByVal e As CellEventArgs)
        Dim activeRow As DataRow = CType(e.Cell.Row.ListObject, DataRowView).Row

        RADNIKController.SelectOBUSTAVAZADOBUSTAVAIDOBUSTAVA("", Nothing)
        Dim KeysRow As DataRow = RADNIKController.KeysRow
        If Not KeysRow Is Nothing Then
            ' The lookup columns are copied under names prefixed with ZADOBUSTAVA, except
            ' VRSTAOBUSTAVE, which keeps its own name.
            activeRow("ZADOBUSTAVAIDOBUSTAVA") = KeysRow("IDOBUSTAVA")
            activeRow("ZADOBUSTAVANAZIVOBUSTAVA") = KeysRow("NAZIVOBUSTAVA")
            activeRow("ZADOBUSTAVAMZOBUSTAVA") = KeysRow("MZOBUSTAVA")
            activeRow("ZADOBUSTAVAPZOBUSTAVA") = KeysRow("PZOBUSTAVA")
            activeRow("ZADOBUSTAVAVBDIOBUSTAVA") = KeysRow("VBDIOBUSTAVA")
            activeRow("ZADOBUSTAVAZRNOBUSTAVA") = KeysRow("ZRNOBUSTAVA")
            activeRow("ZADOBUSTAVAPRIMATELJOBUSTAVA1") = KeysRow("PRIMATELJOBUSTAVA1")
            activeRow("ZADOBUSTAVAPRIMATELJOBUSTAVA2") = KeysRow("PRIMATELJOBUSTAVA2")
            activeRow("ZADOBUSTAVAPRIMATELJOBUSTAVA3") = KeysRow("PRIMATELJOBUSTAVA3")
            activeRow("ZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVA") = KeysRow("SIFRAOPISAPLACANJAOBUSTAVA")
            activeRow("ZADOBUSTAVAOPISPLACANJAOBUSTAVA") = KeysRow("OPISPLACANJAOBUSTAVA")
            activeRow("ZADOBUSTAVAPOOBUSTAVA") = KeysRow("POOBUSTAVA")
            activeRow("ZADOBUSTAVAMOOBUSTAVA") = KeysRow("MOOBUSTAVA")
            activeRow("VRSTAOBUSTAVE") = KeysRow("VRSTAOBUSTAVE")
            ' The cell is synced from the DataRow just as in the other prompts, whichever of the
            ' copied columns it belongs to.
            e.Cell.Value = CType(e.Cell.Row.ListObject, DataRowView).Row.Item(e.Cell.Column.Key)

        End If

    End Sub

    Private Sub CallPromptInLinesVALUTEIDVALUTA(ByVal sender As Object, ByVal e As CellEventArgs)
        Dim activeRow As DataRow = CType(e.Cell.Row.ListObject, DataRowView).Row

        RADNIKController.SelectVALUTEIDVALUTA("", Nothing)
        Dim KeysRow As DataRow = RADNIKController.KeysRow
        If Not KeysRow Is Nothing Then
            ' Currency lines copy the id, name and rate (TECAJ) under the same column names as the
            ' lookup.
            activeRow("IDVALUTA") = KeysRow("IDVALUTA")
            activeRow("NAZIVVALUTA") = KeysRow("NAZIVVALUTA")
            activeRow("TECAJ") = KeysRow("TECAJ")
            e.Cell.Value = CType(e.Cell.Row.ListObject, DataRowView).Row.Item(e.Cell.Column.Key)

        End If

    End Sub

    Private Sub CallPromptInLinesOSOBNIODBITAKOSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK(ByVal sender As Object, ByVal e As CellEventArgs)
        Dim activeRow As DataRow = CType(e.Cell.Row.ListObject, DataRowView).Row

        RADNIKController.SelectOSOBNIODBITAKOSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK("", Nothing)
        Dim KeysRow As DataRow = RADNIKController.KeysRow
        If Not KeysRow Is Nothing Then
            ' Only the id column is renamed here; the name and factor keep the lookup's names.
            activeRow("OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK") = KeysRow("IDOSOBNIODBITAK")
            activeRow("NAZIVOSOBNIODBITAK") = KeysRow("NAZIVOSOBNIODBITAK")
            activeRow("FAKTOROSOBNOGODBITKA") = KeysRow("FAKTOROSOBNOGODBITKA")
            e.Cell.Value = CType(e.Cell.Row.ListObject, DataRowView).Row.Item(e.Cell.Column.Key)

        End If

    End Sub


    Private Sub CallPromptInLinesOLAKSICEZADOLAKSICEIDOLAKSICE(ByVal sender As Object, ByVal e As CellEventArgs)
        Dim activeRow As DataRow = CType(e.Cell.Row.ListObject, DataRowView).Row

        RADNIKController.SelectOLAKSICEZADOLAKSICEIDOLAKSICE("", Nothing)
        Dim KeysRow As DataRow = RADNIKController.KeysRow
        If Not KeysRow Is Nothing Then
            ' The grouping id IDGRUPEOLAKSICA is copied along with the amount, so the line keeps
            ' the group the chosen item belongs to.
            activeRow("ZADOLAKSICEIDOLAKSICE") = KeysRow("IDOLAKSICE")
            activeRow("ZADOLAKSICENAZIVOLAKSICE") = KeysRow("NAZIVOLAKSICE")
            activeRow("ZADOLAKSICEIZNOSOLAKSICE") = KeysRow("IZNOSOLAKSICE")
            activeRow("ZADOLAKSICEIDGRUPEOLAKSICA") = KeysRow("IDGRUPEOLAKSICA")
            e.Cell.Value = CType(e.Cell.Row.ListObject, DataRowView).Row.Item(e.Cell.Column.Key)

        End If

    End Sub

#End Region

End Class
