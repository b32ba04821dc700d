Imports NetAdvantage

''' <summary>Rekapitulacije obračuna: the chosen run's recaps on the screen and in each tab's report.</summary>
<Collection("UI")>
Public Class RekapitulacijeTests

    Private Shared Function Zbroj(t As DataTable, stupac As String) As Decimal
        ' Compute returns DBNull for a table with no rows, and CDec can't take that. Empty tables,
        ' such as POSTOTNE below, are therefore checked by row count instead.
        Return CDec(t.Compute("Sum(" & stupac & ")", ""))
    End Function

    <Fact>
    Public Sub SvakaRekapitulacijaIdeUIspisSIznosimaObracuna()
        Obracun.Baza()
        Using d As New Dijalozi, f As New frmRekapitulacije
            f.Show()
            ' The commands' bar (anchored right in a tab page) stays inside its page after scaling.
            Dim traka = Dijalozi.Svi(f).OfType(Of Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar)().Single()
            ' Right lies between Width and the page's client width only when Left is zero or more
            ' and the right edge is inside the page.
            Assert.InRange(traka.Right, traka.Width, traka.Parent.ClientSize.Width)
            Dijalozi.Klikni(f, "Otvori obračun")
            Assert.Equal("Rekapitulacija obračuna " & Obracun.Id, f.Text)
            Dim kartice = Dijalozi.Svi(f).OfType(Of Infragistics.Win.UltraWinTabControl.UltraTabControl)().
                SelectMany(Function(t) t.Tabs.Cast(Of Infragistics.Win.UltraWinTabControl.UltraTab)()).Where(Function(t) t.TabPage IsNot Nothing AndAlso t.Text <> "").ToList()
            For Each naziv In {"Bruto", "Doprinosi", "Porezi", "Olakšice", "Fiksne obustave", "Postotne obustave", "Kreditne obustave", "Neto", "Isplata"}
                kartice.First(Function(t) t.Text = naziv).Selected = True
                ' Each click prints the selected tab, so report i in Izvjestaji is the i-th name
                ' of this list; Olakšice at index 3 is not summed.
                Dijalozi.Klikni(f, "Ispis rekapitulacije")
            Next
            Assert.Empty(d.Poruke)
            Assert.Equal(9, d.Izvjestaji.Count)
            Assert.IsType(Of rptRekapIsplata)(d.Izvjestaji(8))
            Dim tablica = Function(i As Integer, naziv As String) d.Izvjestaji(i).Database.Tables(naziv).DataSource
            Assert.Equal(3000D, Zbroj(tablica(0, "BRUTO"), "IZNOS"))
            Assert.Equal(1095D, Zbroj(tablica(1, "DOPRINOS"), "IZNOS"))
            Assert.Equal(310D, Zbroj(tablica(2, "POREZ"), "OBRACUNATO"))
            Assert.Equal(20D, Zbroj(tablica(4, "FIKSNE"), "OBRACUNATO"))
            Assert.Equal(0, tablica(5, "POSTOTNE").Rows.Count)
            Assert.Equal(50D, Zbroj(tablica(6, "KREDITNE"), "OBRACUNATO"))
            ' The payout is the two nets less the 70 deducted (20 fixed plus 50 credit): 743.36 +
            ' 1298.70 − 70 = 1972.06.
            Assert.Equal(743.36D + 1298.7D - 70D, Zbroj(tablica(8, "ISPLATE"), "UKUPNOZAISPLATU"))
            Assert.Equal(Obracun.Id, d.Izvjestaji(8).ParameterValues.First(Function(p) p.Key = "OBRACUN").Value)
            Assert.Equal("Firma d.o.o.", d.Izvjestaji(0).ParameterValues.First(Function(p) p.Key = "NAZIV_FIRME").Value)
        End Using
    End Sub

    <Fact>
    Public Sub StupciOstajuNaVidikuKadProzorNaraste()
        Obracun.Baza()
        ' The form is hosted in an MDI parent, so resizing the parent below resizes the form as a
        ' child.
        Using d As New Dijalozi, glavni As New Form With {.IsMdiContainer = True, .Size = New Drawing.Size(800, 600)}, f As New frmRekapitulacije
            glavni.Show()
            f.MdiParent = glavni
            f.Show()
            Dijalozi.Klikni(f, "Otvori obračun")
            glavni.Size = New Drawing.Size(1260, 1000)
            ' Bruto's first column (Element) is in sight at the grid's left, not scrolled away with no scroll bar.
            Dim bruto = Dijalozi.Svi(f).OfType(Of Infragistics.Win.UltraWinGrid.UltraGrid)().First(Function(g) g.DataMember = "BRUTO")
            ' Hit-testing five pixels past the row and column headers lands in the first visible
            ' column. It is the Element column only if nothing was scrolled away.
            Dim mjesto = CType(bruto, DataGridView).HitTest(bruto.RowHeadersWidth + 5, bruto.ColumnHeadersHeight + 5)
            Assert.Equal("NAZIVELEMENT", bruto.Columns(mjesto.ColumnIndex).DataPropertyName)
        End Using
    End Sub

End Class
