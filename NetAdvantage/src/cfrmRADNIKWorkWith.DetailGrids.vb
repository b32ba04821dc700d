' Drives the detail grids of the employee work-with form, one grid per tab. Their DataViews
' dvBruto, dvNeto, dvOsobniOdbitak, dvOlaksice and dvObustave are refiltered to the current
' employee whenever the employee list's position changes. Explorer-bar items act on whichever
' grid's tab is selected, found through AktivniGrid. A delete is confirmed once in that grid's
' BeforeRowsDeleted handler, then the whole employee data set is saved by SpremiDonjeGridove,
' which reverts the detail tables if the save throws.
Imports Infragistics.Win.UltraWinGrid

Partial Public Class cfrmRADNIKWorkWith
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Deletes the active row of the selected tab's grid, moves the selection to a nearby row and
    ''' saves at once. With no active row it does nothing.
    ''' </summary>
    Private Sub DetaljiBrisanje()
        Dim myGrid As UltraGrid = AktivniGrid()
        myGrid.Tag = ""
        If Not myGrid.ActiveRow Is Nothing Then
            ' The index is kept so the selection stays in place: after deleting row 2 of 5, the
            ' old row 3 sits at index 2 and becomes active.
            Dim index As Integer = myGrid.ActiveRow.Index
            myGrid.ActiveRow.Delete()

            Dim d As Boolean = False
            Try
                ' Past the end the first row is taken instead: deleting the last of 5 rows (index
                ' 4) leaves a count of 4, so 4 < 4 fails. The same happens if setting the row
                ' throws.
                If index < myGrid.Rows.Count Then
                    myGrid.ActiveRow = myGrid.Rows(index)
                Else
                    d = True
                End If
            Catch ex As Exception
                d = True
            End Try

            If d Then
                myGrid.ActiveRow = myGrid.GetRow(ChildRow.First)
            End If

            If Not myGrid.ActiveRow Is Nothing Then myGrid.ActiveRow.Selected = True

            ' Commits any pending edit on the deductions view before saving, whichever grid was
            ' used.
            BindingContext.Item(dvObustave).EndCurrentEdit()
            ' By the time this message shows, SpremiDonjeGridove has rejected the detail tables'
            ' pending changes, as the message tells the user.
            If Not SpremiDonjeGridove() Then
                MessageBox.Show("Spremanje nije uspjelo. Nespremljene promjene su poništene.", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps the selected tab's Key to its grid: neto, bruto, osobniodbitak, olaksice and obustave.
    ''' Any other key gives Nothing.
    ''' </summary>
    Private Function AktivniGrid() As UltraGrid
        Dim ime As String = UltraTabControl1.SelectedTab.Key
        If ime = "neto" Then
            Return ugrdNeto
        ElseIf ime = "bruto" Then
            Return ugrdBruto
        ElseIf ime = "osobniodbitak" Then
            Return ugrdOsobniOdbitak
        ElseIf ime = "olaksice" Then
            Return ugrdOlaksice
        ElseIf ime = "obustave" Then
            Return ugrdObustave
        End If
        Return Nothing
    End Function


    ''' <summary>
    ''' Asks for confirmation, with the net element id and the current employee's id and name in the
    ''' caption. Answering No cancels the delete.
    ''' </summary>
    Private Sub ugrdNeto_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles ugrdNeto.BeforeRowsDeleted
        If MessageBox.Show("Želite li brisanje trenutke stavke?", "Briši neto element (" & BindingContext(dvNeto).Current("ELEMENTZADUZENJEIDELEMENT") & ") na trenutnom radniku (" & AktivniRadnik() & " - " & AktivniRadnikPunoIme() & ")", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            e.Cancel = True
            e.DisplayPromptMsg = False
            Exit Sub
        End If
        ' The grid's own delete prompt is turned off on both paths, so the user is asked only
        ' once. The other four handlers follow the same pattern with their own id column.
        e.DisplayPromptMsg = False
    End Sub


    Private Sub ugrdBruto_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles ugrdBruto.BeforeRowsDeleted
        If MessageBox.Show("Želite li brisanje trenutke stavke?", "Briši bruto element (" & BindingContext(dvBruto).Current("ELEMENTZADUZENJEIDELEMENT") & ") na trenutnom radniku (" & AktivniRadnik() & " - " & AktivniRadnikPunoIme() & ")", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            e.Cancel = True
            e.DisplayPromptMsg = False
            Exit Sub
        End If
        e.DisplayPromptMsg = False
    End Sub

    Private Sub ugrdOsobniOdbitak_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles ugrdOsobniOdbitak.BeforeRowsDeleted
        If MessageBox.Show("Želite li brisanje trenutke stavke?", "Briši osobni odbitak (" & BindingContext(dvOsobniOdbitak).Current("OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK") & ") na trenutnom radniku (" & AktivniRadnik() & " - " & AktivniRadnikPunoIme() & ")", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            e.Cancel = True
            e.DisplayPromptMsg = False
            Exit Sub
        End If
        e.DisplayPromptMsg = False
    End Sub

    Private Sub ugrdOlaksice_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles ugrdOlaksice.BeforeRowsDeleted
        If MessageBox.Show("Želite li brisanje trenutke stavke?", "Briši osiguranje-olakšicu (" & BindingContext(dvOlaksice).Current("ZADOLAKSICEIDOLAKSICE") & ") na trenutnom radniku (" & AktivniRadnik() & " - " & AktivniRadnikPunoIme() & ")", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            e.Cancel = True
            e.DisplayPromptMsg = False
            Exit Sub
        End If
        e.DisplayPromptMsg = False
    End Sub

    Private Sub ugrdObustave_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles ugrdObustave.BeforeRowsDeleted
        If MessageBox.Show("Želite li brisanje trenutke stavke?", "Briši obustavu (" & BindingContext(dvObustave).Current("ZADOBUSTAVAIDOBUSTAVA") & ") na trenutnom radniku (" & AktivniRadnik() & " - " & AktivniRadnikPunoIme() & ")", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            e.Cancel = True
            e.DisplayPromptMsg = False
            Exit Sub
        End If
        e.DisplayPromptMsg = False
    End Sub

    Private Sub UltraTabControl1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraTabControl1.Click
        Dim x As UltraGrid = AktivniGrid()
        x.Select()
    End Sub


    ''' <summary>
    ''' Saves the employee data set, detail rows included, through the user control's adapter and
    ''' reports whether it succeeded.
    ''' </summary>
    Public Function SpremiDonjeGridove(Optional ByVal bReject As Boolean = True) As Boolean
        Try
            ' With an empty employee table nothing is sent, and the result is still True.
            If userControlDataGridRADNIK.DataGrid.DataSet.tableRADNIK.Count > 0 Then
                userControlDataGridRADNIK.DataGrid.DataAdapter.Update(userControlDataGridRADNIK.DataGrid.DataSet)
            End If
            Return True
        Catch ex As Exception
            ' By default, pending changes in the five detail tables are rolled back on failure,
            ' while the employee table is left as it is. Passing False keeps all of them.
            If bReject Then
                dvBruto.Table.RejectChanges()
                dvNeto.Table.RejectChanges()
                dvOsobniOdbitak.Table.RejectChanges()
                dvOlaksice.Table.RejectChanges()
                dvObustave.Table.RejectChanges()
            End If
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads IDRADNIK from the current row of the employee list's binding, swallowing any error.
    ''' </summary>
    Public Function AktivniRadnik() As Integer
        Try
            If BindingContext(userControlDataGridRADNIK.DataGrid.DataSource).Count > 0 Then
                Return CType(BindingContext(userControlDataGridRADNIK.DataGrid.DataSource).Current("IDRADNIK"), Integer)
            End If
        Catch ex As Exception
        End Try
        ' Nothing converts to Integer 0, so an empty list or a failed read yields employee 0.
        Return Nothing
    End Function
    ''' <summary>
    ''' Builds "surname first-name" from the current row's PREZIME and IME, for the delete captions.
    ''' </summary>
    Private Function AktivniRadnikPunoIme() As String
        Try
            If BindingContext(userControlDataGridRADNIK.DataGrid.DataSource).Count > 0 Then
                Return VGHelper.DBFunkcije.N2T(BindingContext(userControlDataGridRADNIK.DataGrid.DataSource).Current("PREZIME"), "") & " " & VGHelper.DBFunkcije.N2T(BindingContext(userControlDataGridRADNIK.DataGrid.DataSource).Current("IME"), "")
            End If
        Catch ex As Exception
        End Try
        ' With no current employee, or on error, the integer is converted to String and the result
        ' is the text "0".
        Return 0
    End Function


    ''' <summary>
    ''' Runs when the employee list moves to another row and keeps every detail view limited to that
    ''' employee.
    ''' </summary>
    Private Sub m_cm_PositionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_cm.PositionChanged
        ' Gross and net rows are told apart by element type 2 and 1. For employee 15 the gross
        ' filter reads ELEMENTZADUZENJEIDVRSTAELEMENTA = 2 AND IDRADNIK = 15; with no employee the
        ' id is 0.
        dvBruto.RowFilter = "ELEMENTZADUZENJEIDVRSTAELEMENTA = 2 AND IDRADNIK = " & AktivniRadnik()
        dvNeto.RowFilter = "ELEMENTZADUZENJEIDVRSTAELEMENTA = 1 AND IDRADNIK = " & AktivniRadnik()
        dvOsobniOdbitak.RowFilter = "IDRADNIK = " & AktivniRadnik()
        dvOlaksice.RowFilter = "IDRADNIK = " & AktivniRadnik()
        dvObustave.RowFilter = "IDRADNIK = " & AktivniRadnik()
    End Sub


    ''' <summary>
    ''' Retitles the first explorer-bar group to match the chosen tab.
    ''' </summary>
    Private Sub UltraTabControl1_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl1.SelectedTabChanged
        If Not UltraExplorerBar2 Is Nothing Then
            ' This goes by tab position, while AktivniGrid goes by key. The tabs must therefore
            ' stay in the order bruto, neto, obustave, olaksice, osobni odbitak for the title to
            ' match the grid.
            Select Case UltraTabControl1.SelectedTab.Index
                Case 0
                    UltraExplorerBar2.Groups(0).Text = "Bruto elementi"
                Case 1
                    UltraExplorerBar2.Groups(0).Text = "Neto elementi"
                Case 2
                    UltraExplorerBar2.Groups(0).Text = "Obustave"
                Case 3
                    UltraExplorerBar2.Groups(0).Text = "Olakšice"
                Case 4
                    UltraExplorerBar2.Groups(0).Text = "Osobni odbitak"
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Opens the deduction card of the current employee alone. It does nothing when either list
    ''' is empty.
    ''' </summary>
    Private Sub KarticaObustava()
        Dim mgr As CurrencyManager = CType(BindingContext(userControlDataGridRADNIK.DataGrid.DataSource), CurrencyManager)
        If mgr.Count > 0 Then
            Dim drv As DataRowView = CType(mgr.Current, DataRowView)
            Dim mgr2 As CurrencyManager
            ' dvObustave is already filtered to this employee, so a count of 0 means the employee
            ' has no deductions and no card opens.
            mgr2 = CType(BindingContext(dvObustave), CurrencyManager)
            If mgr2.Count > 0 Then
                Dim frm As New frmKarticeObustava(CInt(drv("idradnik")))
                frm.ShowDialog()
            End If

        End If
    End Sub
    ''' <summary>
    ''' Opens frmProsjekPlace for the current employee's id. Nothing happens when the employee list
    ''' is empty.
    ''' </summary>
    Private Sub ProsjekPlace()
        Dim mgr As CurrencyManager = CType(BindingContext(userControlDataGridRADNIK.DataGrid.DataSource), CurrencyManager)
        If mgr.Count > 0 Then
            Dim drv As DataRowView = CType(mgr.Current, DataRowView)
            Dim frm As New frmProsjekPlace(CInt(drv("idradnik")))
            frm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' INS runs DetaljiUnos, UPD runs DetaljiIzmjena and DEL runs DetaljiBrisanje; any other key is
    ''' ignored.
    ''' </summary>
    Private Sub UltraExplorerBar2_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar2.ItemClick
        Select Case e.Item.Key
            Case "INS"
                DetaljiUnos()
            Case "UPD"
                DetaljiIzmjena()
            Case "DEL"
                DetaljiBrisanje()
        End Select
    End Sub

    ''' <summary>
    ''' Double-clicking a detail row does the same as the UPD item.
    ''' </summary>
    Private Sub Detalji_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        DetaljiIzmjena()
    End Sub

    Private Sub userControlDataGridRADNIK_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles userControlDataGridRADNIK.Load
    End Sub
End Class
