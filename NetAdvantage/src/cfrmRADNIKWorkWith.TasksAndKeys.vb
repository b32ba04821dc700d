' Runs the employee list form's commands. It filters the grid by a related record, hands back a
' chosen row, and sends explorer-bar clicks and shortcut keys to insert, copy, update, delete,
' print, Excel export and calculation dialogs. It also edits the detail grids that belong to the
' current employee. The filter methods read a key from m_FillByRow through GetValueFromRow and
' pass it to the grid control together with a fill method name. They set the caption only when
' that row has no description. Most entry points exit while the grid is loading. Several also exit
' when an MDI parent exists and this form is not its active child. The detail methods find the
' focused detail grid through AktivniGrid and open a modal form bound to the matching DataView.
Imports ValleVan.Win.Helper
Imports ValleVan.Resources

Partial Public Class cfrmRADNIKWorkWith
    Inherits Form

#Region " Generated code for FillBy entity OPCINA "
    ''' <summary>
    ''' Sets both the fill method name and its key so the grid control can fill by them.
    ''' CaptionAddon gets a leading comma that Substring(1) strips, so a key of "12" makes the
    ''' caption end in "12 ". Text changes only when GetDescription returns an empty string,
    ''' otherwise the current caption stays.
    ''' </summary>
    Private Sub FillFillByOPCINARADAIDOPCINE()
        Dim CaptionAddon As String = ""
        userControlDataGridRADNIK.FillMethod = "FillByOPCINARADAIDOPCINE"

        ' CStr keeps the key as text, so its format is passed through without any numeric
        ' conversion.
        userControlDataGridRADNIK.FillByOPCINARADAIDOPCINEOPCINARADAIDOPCINE = CStr(GetValueFromRow("IDOPCINE", "OPCINARADAIDOPCINE"))

        CaptionAddon &= "," & userControlDataGridRADNIK.FillByOPCINARADAIDOPCINEOPCINARADAIDOPCINE.ToString & " "

        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_SelectRow Then
                Text = m_Resources.GetString("Select") & "Radnici " & m_Resources.GetString("For") & " " & CaptionAddon.Substring(1)
            Else
                Text = m_Resources.GetString("Workwith") & "Radnici " & m_Resources.GetString("For") & " " & CaptionAddon.Substring(1)
            End If
        End If
    End Sub
#End Region

#Region " Generated code for FillBy entity POREZIDOPRINOSI "
    ''' <summary>
    ''' Follows the same steps as the OPCINA filter, but the key is converted with CInt. A DBNull or
    ''' non-numeric value in the fill row therefore throws instead of reaching the grid.
    ''' </summary>
    Private Sub FillFillByRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA()
        Dim CaptionAddon As String = ""
        userControlDataGridRADNIK.FillMethod = "FillByRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"

        userControlDataGridRADNIK.FillByRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSARADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA = CInt(GetValueFromRow("IDSKUPPOREZAIDOPRINOSA", "RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"))

        CaptionAddon &= "," & userControlDataGridRADNIK.FillByRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSARADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.ToString & " "

        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_SelectRow Then
                Text = m_Resources.GetString("Select") & "Radnici " & m_Resources.GetString("For") & " " & CaptionAddon.Substring(1)
            Else
                Text = m_Resources.GetString("Workwith") & "Radnici " & m_Resources.GetString("For") & " " & CaptionAddon.Substring(1)
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Uses the supertype column when the fill row's table has it and falls back to the field's own
    ''' column name otherwise. If neither column exists, the DataRow indexer throws.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow(fieldSuperTypeName)
        Else
            Return m_FillByRow(fieldName)
        End If
    End Function

    ''' <summary>
    ''' CurrentRowIndex is -1 when no row is current, and in that case only a message is shown. The
    ''' chosen row is stored both in the controller's form state and in m_RowSelected before Close,
    ''' so it is still there once the form has closed.
    ''' </summary>
    Private Sub SelectRowEvent()
        Dim idx As Integer

        idx = userControlDataGridRADNIK.DataGrid.CurrentRowIndex

        If idx <> -1 Then
            Dim row As DataRow
            ' The index is looked up through the grid control's DataView, so it follows the view's
            ' current sort and filter, not the underlying table order.
            row = userControlDataGridRADNIK.DataView(idx).Row

            Me.WorkWithController.FormState.KeysRow = row

            m_RowSelected = row
            Close()
        Else
            ShowMessage(m_Resources.GetString("NoRowSelected"))
        End If
    End Sub

    ''' <summary>
    ''' The print form is shown modally and disposed by hand, because forms opened with ShowDialog
    ''' are not disposed when they close.
    ''' </summary>
    Private Sub Print(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmIspisRadnik
        frm.ShowDialog()
        frm.Dispose()
    End Sub
    ''' <summary>
    ''' Nothing happens if the dialog is cancelled. Otherwise the grid is written to the chosen .xls
    ''' path with the Infragistics exporter, and the file is then opened with the application the
    ''' shell associates with it.
    ''' </summary>
    Private Sub SaveToExcel(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim saveFileDialog As New SaveFileDialog
        saveFileDialog.DefaultExt = "xls"
        saveFileDialog.Filter = "Excel file (*.xls)|*.xls"

        If saveFileDialog.ShowDialog() = DialogResult.OK Then
            Dim excelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
            excelExporter.Export(userControlDataGridRADNIK.DataGrid, saveFileDialog.FileName)
            System.Diagnostics.Process.Start(saveFileDialog.FileName)
        End If
    End Sub
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    ''' <summary>
    ''' Records the button of the last press so that ItemClick can ignore items chosen with any
    ''' button other than the left one.
    ''' </summary>
    Private Sub ultraExplorerBar1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles UltraExplorerBar1.MouseDown
        m_LastMouseDown = e.Button
    End Sub

    ''' <summary>
    ''' The two guards return early, and after them the handler does nothing further with the key.
    ''' </summary>
    Private Sub ultraExplorerBar1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraExplorerBar1.KeyDown
        If Not MdiParent Is Nothing AndAlso Not MdiParent.ActiveMdiChild Is Me Then Return
        If userControlDataGridRADNIK.DataGrid.GridLoading Then Exit Sub

    End Sub

    ' Handle the item selected
    Private Sub ultraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        ' Ignores the click while this form is an inactive MDI child or while the grid is still
        ' loading.
        If Not MdiParent Is Nothing AndAlso Not MdiParent.ActiveMdiChild Is Me Then Return
        If userControlDataGridRADNIK.DataGrid.GridLoading Then Exit Sub

        ' Select which item was ticked... 
        If m_LastMouseDown = MouseButtons.Left AndAlso (TryCast(e.Item.Key, String) IsNot Nothing) Then
            ' Item keys are short codes that map one-to-one to the form's commands. A key matching
            ' no Case falls through the Select and does nothing.
            Dim key As String = e.Item.Key
            Select Case key
                Case "SEL"
                    Select_Click(sender, e)
                Case "INS"
                    Insert_Click(sender, e)
                Case "ICO"
                    InsertCopy_Click(sender, e)
                Case "UPD"
                    Update_Click(sender, e)
                Case "DEL"
                    Delete_Click(sender, e)
                Case "PRN"
                    Print(sender, e)
                Case "SAX"
                    SaveToExcel(sender, e)
                Case "NUB"
                    NetoUBruto()
                Case "KOB"
                    KarticaObustava()

                Case "PPR"
                    ProsjekPlace()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Gets the current row of the grid's data source through the form's BindingContext and opens
    ''' the calculation dialog for its idradnik, converted to Integer. When the list is empty, no
    ''' dialog opens.
    ''' </summary>
    Private Sub NetoUBruto()
        Dim cm As CurrencyManager = CType(BindingContext(userControlDataGridRADNIK.DataGrid.DataSource), CurrencyManager)
        If cm.Count > 0 Then
            Dim drv As DataRowView = CType(cm.Current, DataRowView)
            Dim f As New frmNetoUBruto(CType(drv("idradnik"), Integer))
            f.ShowDialog()
            f.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Walks the grid's existing key mappings and, for each one bound to Tab, adds a copy on Enter
    ''' with the same action, disallowed and required states, and modifier keys. Enter then moves
    ''' through the grid the way Tab does.
    ''' </summary>
    Public Shared Sub MakeEnterActLikeTab(ByVal Grid As Infragistics.Win.UltraWinGrid.UltraGrid)
        Dim Map As Infragistics.Win.UltraWinGrid.GridKeyActionMapping
        Dim iEnumerator As Infragistics.Win.UltraWinGrid.GridKeyActionMappings.GridKeyActionMappingEnumerator _
                    = Grid.KeyActionMappings.GetEnumerator
        While iEnumerator.MoveNext
            Dim iElement As Infragistics.Win.UltraWinGrid.GridKeyActionMapping = iEnumerator.Current
            If iElement.KeyCode = System.Windows.Forms.Keys.Tab Then
                Map = New Infragistics.Win.UltraWinGrid.GridKeyActionMapping _
                    (Keys.Enter, iElement.ActionCode, iElement.StateDisallowed, iElement.StateRequired, _
                    iElement.SpecialKeysDisallowed, iElement.SpecialKeysRequired)
                Grid.KeyActionMappings.Add(Map)
            End If
        End While
    End Sub

    ''' <summary>
    ''' Opens the update command only when the grid has both an active row and an active cell, so a
    ''' double-click with neither active does nothing.
    ''' </summary>
    Private Sub DataGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        If userControlDataGridRADNIK.DataGrid.GridLoading Then Exit Sub

        If Not userControlDataGridRADNIK.DataGrid.ActiveRow Is Nothing AndAlso Not userControlDataGridRADNIK.DataGrid.ActiveCell Is Nothing Then
            Update_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Delete with no modifier removes through Delete_Click and then reactivates the first row.
    ''' Shift+Delete goes to DetaljiBrisanje instead. Enter with no modifier returns the row in
    ''' selection mode and opens update otherwise. Shift+Enter is handled on key-up in KeyUpEvents.
    ''' </summary>
    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles userControlDataGridRADNIK.KeyDown
        If userControlDataGridRADNIK.DataGrid.GridLoading Then Exit Sub

        If e.KeyCode = Keys.Delete Then
            If e.Modifiers = Keys.None Then
                Delete_Click(sender, e)
                DataGrid_SetFocus()
            ElseIf e.Modifiers = Keys.Shift Then
                DetaljiBrisanje()

            End If
        ElseIf e.KeyCode = Keys.Enter AndAlso _
            e.Modifiers = Keys.None Then
            If m_SelectRow Then
                Select_Click(sender, e)
            Else
                Update_Click(sender, e)
                userControlDataGridRADNIK.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' On a key-down or system-key-down Escape, the form closes and the key is reported as handled.
    ''' Other keys go to the base class. Any other message reaches End Function and returns the
    ''' Boolean default False without calling the base class.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If (msg.Msg = Win32.WM_KEYDOWN) Or (msg.Msg = Win32.WM_SYSKEYDOWN) Then

            Select Case (keyData)

                Case Keys.Escape

                    Me.Close()

                    Return True

            End Select

            Return MyBase.ProcessCmdKey(msg, keyData)

        End If

    End Function

    Private Sub Form_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        KeyUpEvents(sender, e)
    End Sub
    ''' <summary>
    ''' Insert alone inserts, Ctrl+Insert inserts a copy, and Shift+Insert adds a detail record.
    ''' Focus returns to the grid control after any Insert. F2 updates, while Shift+F2 and
    ''' Shift+Enter edit the current detail record. F4 prints, F8, F9 and F11 open the calculation
    ''' forms, and F12 exports. SaveToExcel ignores its arguments, which is why Nothing is passed
    ''' for both.
    ''' </summary>
    Private Sub KeyUpEvents(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If userControlDataGridRADNIK.DataGrid.GridLoading Then Exit Sub

        If e.KeyCode = Keys.Insert Then
            If e.Modifiers = Keys.None Then
                Insert_Click(sender, e)
            ElseIf e.Modifiers = Keys.Control Then
                InsertCopy_Click(sender, e)
            ElseIf e.Modifiers = Keys.Shift Then
                DetaljiUnos()

            End If
            userControlDataGridRADNIK.Focus()
        ElseIf e.KeyCode = Keys.F2 Then
            If e.Modifiers = Keys.Shift Then
                DetaljiIzmjena()
            Else
                Update_Click(sender, e)
                userControlDataGridRADNIK.Focus()
            End If
        ElseIf e.KeyCode = Keys.Enter And e.Modifiers = Keys.Shift Then
            DetaljiIzmjena()
        ElseIf e.KeyCode = Keys.F4 Then
            Print(sender, e)
            userControlDataGridRADNIK.Focus()
        ElseIf e.KeyCode = Keys.F8 Then
            KarticaObustava()
        ElseIf e.KeyCode = Keys.F9 Then
            NetoUBruto()
        ElseIf e.KeyCode = Keys.F11 Then
            ProsjekPlace()
        ElseIf e.KeyCode = Keys.F12 Then
            SaveToExcel(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Activates the first row only when the grid has rows. It runs after a delete so that some row
    ''' is still active.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If userControlDataGridRADNIK.DataGrid.Rows.Count > 0 AndAlso _
            Not userControlDataGridRADNIK.DataGrid.Rows(0) Is Nothing Then
            userControlDataGridRADNIK.DataGrid.Rows(0).Activate()
        End If
    End Sub

    ''' <summary>
    ''' AktivniGrid picks which detail list gets the new record, and nothing happens when it returns
    ''' Nothing or a grid name matches no Case. In every branch a row is added to the matching
    ''' DataView through BindingContext.AddNew before the dialog opens. IDRADNIK is copied from the
    ''' current employee in m_cm, and the pending DataRowView is passed to the dialog as _drv.
    ''' </summary>
    Private Sub DetaljiUnos()

        Dim g As Infragistics.Win.UltraWinGrid.UltraGrid = Me.AktivniGrid()

        If Not g Is Nothing Then

            Select Case g.Name
                Case "ugrdBruto", "ugrdNeto"

                    Dim cfrm As New frmRadnikElementUnos
                    ' IIf builds the caption word from the grid name, so ugrdBruto gives "bruto"
                    ' and ugrdNeto gives "neto".
                    cfrm.Text = "Unesi novi " & IIf(g.Name = "ugrdBruto", "bruto", "neto") & " element" & _
                        " na trenutnom radniku (" & AktivniRadnik() & " - " & AktivniRadnikPunoIme() & ")"
                    cfrm._CallerForm = Me
                    ' The bruto and neto grids share one entry form and are told apart by _vrsta
                    ' ("2" for bruto, "1" for neto) and by the view they are given. The same value
                    ' is written into ELEMENTZADUZENJEIDVRSTAELEMENTA of the new row.
                    If g.Name = "ugrdBruto" Then
                        cfrm._vrsta = "2"
                        cfrm._dv = dvBruto
                    Else
                        cfrm._vrsta = "1"
                        cfrm._dv = dvNeto
                    End If

                    BindingContext(cfrm._dv).AddNew()
                    BindingContext(cfrm._dv).Current("IDRADNIK") = m_cm.Current("IDRADNIK")
                    BindingContext(cfrm._dv).Current("ELEMENTZADUZENJEIDVRSTAELEMENTA") = cfrm._vrsta
                    ' Hours, hourly rate, percentage and amount all start at zero, so the new row
                    ' has values before the dialog shows it.
                    BindingContext(cfrm._dv).Current("ZADSATI") = 0
                    BindingContext(cfrm._dv).Current("ZADSATNICA") = 0
                    BindingContext(cfrm._dv).Current("ZADPOSTOTAK") = 0
                    BindingContext(cfrm._dv).Current("ZADIZNOS") = 0

                    cfrm._drv = CType(BindingContext(cfrm._dv).Current, DataRowView)

                    ' This method does not end or cancel the pending row itself. After the dialog,
                    ' only the matching grid is refreshed; SpremiDonjeGridove is not called here,
                    ' as it is in DetaljiIzmjena.
                    cfrm.ShowDialog()
                    If g.Name = "ugrdBruto" Then
                        ugrdBruto.Refresh()
                    Else
                        ugrdNeto.Refresh()
                    End If
                    cfrm.Dispose()
                Case "ugrdOsobniOdbitak"
                    Dim cfrm As New frmRadnikOsobniOdbitakUnos
                    cfrm.Text = "Unesi novi osobni odbitak na trenutnom radniku" & _
                        " (" & AktivniRadnik() & " - " & AktivniRadnikPunoIme() & ")"
                    cfrm._CallerForm = Me
                    cfrm._dv = dvOsobniOdbitak

                    BindingContext(cfrm._dv).AddNew()
                    BindingContext(cfrm._dv).Current("IDRADNIK") = m_cm.Current("IDRADNIK")

                    cfrm._drv = CType(BindingContext(cfrm._dv).Current, DataRowView)

                    cfrm.ShowDialog()
                    ugrdOsobniOdbitak.Refresh()
                    cfrm.Dispose()

                Case "ugrdOlaksice"

                    Dim cfrm As New frmRadnikOlaksiceUnos
                    cfrm.Text = "Unesi novo osiguranje-olakšicu na trenutnom radniku" & _
                        " (" & AktivniRadnik() & " - " & AktivniRadnikPunoIme() & ")"
                    cfrm._CallerForm = Me
                    cfrm._dv = dvOlaksice

                    BindingContext(cfrm._dv).AddNew()
                    BindingContext(cfrm._dv).Current("IDRADNIK") = m_cm.Current("IDRADNIK")

                    cfrm._drv = CType(BindingContext(cfrm._dv).Current, DataRowView)

                    cfrm.ShowDialog()
                    ugrdOlaksice.Refresh()
                    cfrm.Dispose()

                Case "ugrdObustave"

                    Dim cfrm As New frmRadnikObustaveUnos
                    cfrm.Text = "Unesi novu obustavu na trenutnom radniku" & _
                        " (" & AktivniRadnik() & " - " & AktivniRadnikPunoIme() & ")"
                    cfrm._CallerForm = Me
                    cfrm._dv = dvObustave

                    BindingContext(cfrm._dv).AddNew()
                    BindingContext(cfrm._dv).Current("IDRADNIK") = m_cm.Current("IDRADNIK")

                    cfrm._drv = CType(BindingContext(cfrm._dv).Current, DataRowView)

                    cfrm.ShowDialog()
                    ugrdObustave.Refresh()
                    cfrm.Dispose()

            End Select
        End If

    End Sub

    ''' <summary>
    ''' Each branch first returns when its view has no current position (Position below 0), so
    ''' nothing opens for an empty list. Bruto, neto and obustave rows are edited in the same forms
    ''' used for insert, with the code combo made read-only and taken out of the tab order.
    ''' SpremiDonjeGridove(True) then runs and the grid is refreshed.
    ''' </summary>
    Private Sub DetaljiIzmjena()

        Dim g As Infragistics.Win.UltraWinGrid.UltraGrid = Me.AktivniGrid()

        If Not g Is Nothing Then
            Select Case g.Name
                Case "ugrdBruto", "ugrdNeto"

                    If g.Name = "ugrdBruto" Then
                        If BindingContext(dvBruto).Position < 0 Then Return
                    Else
                        If BindingContext(dvNeto).Position < 0 Then Return
                    End If

                    ' IDELEMENT is used only in the dialog caption.
                    Dim IDELEMENT As String = ""
                    If g.Name = "ugrdBruto" Then
                        IDELEMENT = BindingContext(dvBruto).Current("ELEMENTZADUZENJEIDELEMENT")
                    Else
                        IDELEMENT = BindingContext(dvNeto).Current("ELEMENTZADUZENJEIDELEMENT")
                    End If

                    Dim cfrm As New frmRadnikElementUnos
                    cfrm.Text = "Izmjeni " & IIf(g.Name = "ugrdBruto", "bruto", "neto") & " element" & _
                        " (" & IDELEMENT & ") na trenutnom radniku (" & AktivniRadnik() & " - " & AktivniRadnikPunoIme() & ")"
                    cfrm._CallerForm = Me

                    If g.Name = "ugrdBruto" Then
                        cfrm._vrsta = "2"
                        cfrm._dv = dvBruto
                        ' The dialog gets the current row itself rather than a new one, so its
                        ' edits apply to the record already in the view.
                        cfrm._drv = CType(BindingContext(dvBruto).Current, DataRowView)
                    Else
                        cfrm._vrsta = "1"
                        cfrm._dv = dvNeto
                        cfrm._drv = CType(BindingContext(dvNeto).Current, DataRowView)
                    End If
                    cfrm.ucboSifra.ReadOnly = True
                    cfrm.ucboSifra.TabStop = False
                    cfrm.ShowDialog()
                    SpremiDonjeGridove(True)
                    If g.Name = "ugrdBruto" Then
                        ugrdBruto.Refresh()
                    Else
                        ugrdNeto.Refresh()
                    End If

                    cfrm.Dispose()

                Case "ugrdOsobniOdbitak"

                    ' Personal deduction rows open no editor. A message tells the user to delete
                    ' the record and enter a new one.
                    If BindingContext(dvOsobniOdbitak).Position < 0 Then Return

                    System.Windows.Forms.MessageBox.Show("Ukoliko želite promijeniti neki faktor osobnog odbitka na radniku, izbrišite zapis (Briši) koji više ne želite i unesite novi (Unesi novi)!", "Izmjeni osobni odbitak", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                Case "ugrdOlaksice"
                    ' Relief rows follow the same rule: a message asks for delete and re-entry
                    ' instead of an edit.
                    If BindingContext(dvOlaksice).Position < 0 Then Return

                    System.Windows.Forms.MessageBox.Show("Ukoliko želite promijeniti neko osiguranje-olakšicu na radniku, izbrišite zapis (Briši) koji više ne želite i unesite novi (Unesi novi)!", "Izmjeni osiguranje-olakšicu", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                Case "ugrdObustave"
                    If BindingContext(dvObustave).Position < 0 Then Return

                    Dim cfrm As New frmRadnikObustaveUnos
                    ' The caption shows the current row's ZADOBUSTAVAIDOBUSTAVA along with the
                    ' employee's code and full name.
                    cfrm.Text = "Izmjeni obustavu (" & BindingContext(dvObustave).Current("ZADOBUSTAVAIDOBUSTAVA") & ") na trenutnom radniku" & _
                        " (" & AktivniRadnik() & " - " & AktivniRadnikPunoIme() & ")"
                    cfrm._CallerForm = Me
                    cfrm._dv = dvObustave
                    cfrm._drv = CType(BindingContext(dvObustave).Current, DataRowView)

                    cfrm.ucboSifra.ReadOnly = True
                    cfrm.ucboSifra.TabStop = False

                    cfrm.ShowDialog()

                    SpremiDonjeGridove(True)
                    ugrdObustave.Refresh()
                    cfrm.Dispose()


            End Select
        End If
    End Sub


End Class
