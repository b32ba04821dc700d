' Lets the user pick a calculation and then either loads the R-Sm form already stored for it or
' builds a new one under a numeric identifier of at most four characters. OtvoriObracun drives the
' flow: it queries for an existing form, asks for an identifier, and when rebuilding calls
' brisi_RSM, generiraj_novirsm and SNIMI_RSM in that order. It then shows or hides the explorer
' bar groups. SNIMI_RSM is the single save path, reached after generation, after each grid cell
' edit, after the checkbox rebuild and after zeroing unpaid amounts. SrediExplorerBar resizes the
' second page whenever a group expands or collapses, or the form resizes.
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports ZalbeNex
Imports VGHelper.InfraCustom
Partial Public Class frmRSMObrazac
    Inherits System.Windows.Forms.Form

    Private Sub OtvoriObracun()
        ' The connection string is reloaded from configuration on every open, so the adapter below
        ' always runs against the current setting.
        cnn.ConnectionString = ZalbeNex.Configuration.ConnectionString
        frm = New frmPregledObracuna("PL")
        frm.ShowDialog()
        ' Odustanak starts False, so closing the picker without choosing a calculation still falls
        ' through to the expanded layout at the end.
        Dim Odustanak As Boolean
        If Not frm.OdabraniObracun Is Nothing Then
            sifraobracuna.Value = frm.OdabraniObracun
            ' The data set is emptied before anything is loaded or generated, so rows from a
            ' previously chosen calculation never mix with the new ones.
            RsmaDataSet1.Clear()
            SqlDataAdapter1.SelectCommand.Parameters(0).Value = frm.OdabraniObracun
            SqlDataAdapter1.SelectCommand.Connection = cnn
            Dim ds As New System.Data.DataSet
            SqlDataAdapter1.Fill(ds)
            ' A returned row means a form already exists for this calculation; column 1 of that
            ' row is then used as its identifier.
            If ds.Tables(0).Rows.Count > 0 Then
                'punjenje podacima
                Dim pr As Integer = MessageBox.Show("Obrazac R-Sm za ovaj obračun je već prethodno stvoren." & ControlChars.CrLf & _
                                                    "Ukoliko ste mijenjali obračun u međuvremenu, potrebno je ponovno stvoriti obrazac R-Sm." & ControlChars.CrLf & _
                                                    "Želite li to odmah učiniti tako da vam se učita novostvoreni obrazac R-Sm na temelju trenutnih podataka obračuna?", "Obrazac R-Sm", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                ' Regeneration happens only when the user confirms.
                If pr = DialogResult.Yes Then
                    Dim frm1 As New frmUnosPojma
                    frm1.TextBox1.MaxLength = 4
                    frm1.TextBox1.Text = ds.Tables(0).Rows(0).Item(1)
                    frm1.Text = "Povrdite ili unesite željeni identifikator R-SM obrasca..."
                    frm1.ShowDialog()

                    ' Regeneration accepts any numeric entry of up to four characters. The old
                    ' form is deleted under its previous identifier before the new one is
                    ' generated and saved, so changing the identifier replaces the form rather
                    ' than duplicating it.
                    If frm1.UneseniPojam.ToString.Length <= 4 And IsNumeric(frm1.UneseniPojam.ToString) = True Then
                        brisi_RSM(ds.Tables(0).Rows(0).Item(1))
                        generiraj_novirsm(frm1.UneseniPojam)
                        SNIMI_RSM()


                    Else
                        MessageBox.Show("Neispravan identifikator R-Sm obrasca!" & vbNewLine & "Ponovite postupak...", "Obrazac R-Sm ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        sifraobracuna.Text = "(nije odabran)"
                        Odustanak = True
                    End If


                Else
                    ' Answering No loads the stored form by its identifier without rebuilding it.
                    darsma.FillByIDENTIFIKATOROBRASCA(RsmaDataSet1, ds.Tables(0).Rows(0).Item(1))
                End If
            Else
                'generiranje novog obrasca
                Dim frm1 As New frmUnosPojma
                frm1.TextBox1.MaxLength = 4
                ' zadnji_rs supplies the suggested identifier for a calculation that has no form
                ' yet.
                frm1.TextBox1.Text = zadnji_rs(frm.OdabraniObracun, True)
                frm1.Text = "Povrdite ili unesite željeni identifikator R-SM obrasca..."
                frm1.ShowDialog()

                ' A new form needs exactly four characters, unlike the regeneration path above.
                ' For example, "12" is rejected here but would pass there.
                If frm1.UneseniPojam.ToString.Length = 4 And IsNumeric(frm1.UneseniPojam.ToString) = True Then
                    generiraj_novirsm(frm1.UneseniPojam)
                    SNIMI_RSM()


                Else
                    MessageBox.Show("Neispravan identifikator R-Sm obrasca!" & vbNewLine & "Ponovite postupak...", "Obrazac R-Sm ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    sifraobracuna.Text = "(nije odabran)"
                    Odustanak = True
                End If
            End If

        End If


        If Not Odustanak Then


            UltraExplorerBar1.Visible = True
            UltraExplorerBar2.Dock = System.Windows.Forms.DockStyle.None
            ' Anchoring on all four sides lets the undocked bar keep stretching with the form
            ' beside UltraExplorerBar1.
            UltraExplorerBar2.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right Or AnchorStyles.Bottom
            UltraExplorerBar2.Groups(1).Visible = True
            UltraExplorerBar2.Groups(2).Visible = True
            SrediExplorerBar()

            PrilagodiSirinuKolonaPodacima(UltraGrid1)

            If UltraGrid1.Rows.Count > 0 Then
                UltraGrid1.Rows(0).Selected = True
                UltraGrid1.Rows(0).Activated = True
            End If
            UltraGrid1.Select()

        Else


            UltraExplorerBar1.Visible = False
            UltraExplorerBar2.Dock = System.Windows.Forms.DockStyle.Fill
            UltraExplorerBar2.Groups(1).Visible = False
            UltraExplorerBar2.Groups(2).Visible = False
        End If
    End Sub

    Private Sub UltraGrid1_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles UltraGrid1.AfterCellUpdate
        ' Every committed cell change is written to the database at once, so the grid never holds
        ' unsaved edits.
        SNIMI_RSM()
    End Sub

    Private Sub RSMA1RowDeleted(ByVal sender As Object, ByVal e As DataRowChangeEventArgs)
        ' The data set has summed the rows left into RSMA; Mono's CurrencyManager passes a changed row
        ' to the bound fields only while it is editing, so page A reads RSMA anew.
        CType(Me.BindingContext.Item(RsmaDataSet1.RSMA), CurrencyManager).Refresh()
    End Sub

    Public Sub SNIMI_RSM()
        ' Pending edits in controls bound to RSMA1 and RSMA are pushed into their rows first;
        ' otherwise Update would miss the value still being typed.
        Me.BindingContext.Item(RsmaDataSet1, "RSMA1").EndCurrentEdit()
        Me.BindingContext.Item(RsmaDataSet1.RSMA).EndCurrentEdit()
        Try
            ' VB identifiers are case-insensitive, so DArsm here is the same member as darsma in
            ' OtvoriObracun. Errors are only shown to the user and not rethrown, so callers
            ' continue as if the save succeeded.
            DArsm.Update(RsmaDataSet1)

        Catch ex As Exception
            MsgBox("Greška: " & ex.Message)
        End Try
    End Sub

    Private Sub sifraobracuna_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles sifraobracuna.EditorButtonClick
        OtvoriObracun()
    End Sub

#Region "Resize"

    Private Sub UltraExplorerBar2_GroupCollapsed(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.GroupEventArgs) Handles UltraExplorerBar2.GroupCollapsed
        SrediExplorerBar()
    End Sub

    Private Sub UltraExplorerBar2_GroupExpanded(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.GroupEventArgs) Handles UltraExplorerBar2.GroupExpanded
        SrediExplorerBar()
    End Sub

    Private Sub SrediExplorerBar()
        ' This guards against Resize firing before the bar has been created.
        If UltraExplorerBar2 Is Nothing Then Exit Sub
        ' The remaining height goes to the stranicab page after subtracting the other two groups,
        ' each 20 when collapsed, plus 30 for spacing. For example, an 800-pixel bar with both
        ' groups expanded gives 800-56-427-20-10 = 287.
        Dim visina As Integer = UltraExplorerBar2.Height - IIf(UltraExplorerBar2.Groups("parametri").Expanded = True, 56, 20) - IIf(UltraExplorerBar2.Groups("stranicaa").Expanded = True, 427, 20) - 20 - 10
        ' The page never shrinks below 100 pixels, even when the form is too short.
        If visina <= 100 Then visina = 100
        UltraExplorerBar2.Groups("stranicab").Settings.ContainerHeight = visina
    End Sub

#End Region

    Private Sub frmRSMObrazac_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        SrediExplorerBar()
    End Sub

    Private Sub ubtnRSRadniciResetiraj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ubtnRSRadniciResetiraj.Click
        PrilagodiSirinuKolonaPodacima(UltraGrid1)

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        If RsmaDataSet1.RSMA1.Rows.Count < 0 Then Exit Sub
        ' Both unpaid amounts are zeroed on every RSMA1 row, and a single save then writes all of
        ' them.
        For Each r As DataRow In RsmaDataSet1.RSMA1.Rows
            r.Item("iznosobracunaneplacersmb") = 0
            r.Item("IZNOSISPLACENEPLACERSMB") = 0
        Next
        SNIMI_RSM()

    End Sub

    Private Sub UltraExplorerBar2_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar2.ItemClick

    End Sub

    Private Sub sifraobracuna_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sifraobracuna.ValueChanged

    End Sub

    Private Sub CheckBoxUseMBoverOIB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxUseMBoverOIB.CheckedChanged
        Dim frm1 As New frmUnosPojma
        frm1.TextBox1.MaxLength = 4
        ' The current identifier is offered as the default, so the user can simply confirm it.
        frm1.TextBox1.Text = identifikatorobrasca.Value
        frm1.Text = "Povrdite ili unesite željeni identifikator R-SM obrasca..."
        frm1.ShowDialog()

        ' The stored form is deleted and both tables are cleared before regenerating. That way the
        ' rebuilt rows, generated after the checkbox change, replace the old ones instead of being
        ' added to them.
        If frm1.UneseniPojam.ToString.Length < 5 And IsNumeric(frm1.UneseniPojam.ToString) = True Then
            brisi_RSM(identifikatorobrasca.Value)
            RsmaDataSet1.RSMA1.Clear()
            RsmaDataSet1.RSMA.Clear()
            generiraj_novirsm(frm1.UneseniPojam)
            SNIMI_RSM()


        Else
            MessageBox.Show("Neispravan identifikator R-Sm obrasca!" & vbNewLine & "Ponovite postupak...", "Obrazac R-Sm ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End If


        ' The first row is reselected whether or not the identifier was accepted.
        If UltraGrid1.Rows.Count > 0 Then
            UltraGrid1.Rows(0).Selected = True
            UltraGrid1.Rows(0).Activated = True
        End If
        UltraGrid1.Select()
    End Sub


End Class
