Imports NetAdvantage

''' <summary>Prosjek elemenata: average gross per employee on the screen, exported to Excel.</summary>
<Collection("UI")>
Public Class ProsjekTests

    <Fact>
    Public Sub ProsjekElemenataUcitavaIIzvoziUExcel()
        Obracun.Baza()
        Using d As New Dijalozi, f As New frmProsjek
            f.Show()
            Dijalozi.Klikni(f, "Učitaj")
            ' Svi walks the whole control tree, so the grid is found at any depth; Single proves
            ' the form has only one.
            Dim grid = Dijalozi.Svi(f).OfType(Of Infragistics.Win.UltraWinGrid.UltraGrid)().Single()
            Assert.Equal({1000D, 2000D}, grid.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow)().Select(Function(x) CDec(x.Cells("iznos").Value)))
            Assert.Equal(11.49D, CDec(grid.Rows(1).Cells("PROSJECNASATNICA").Value))
            d.Putanja = IO.Path.Combine(IO.Path.GetTempPath(), "Prosjek_elemenata_Mjeseci_1.xls")
            ' The old file is deleted first, so a non-empty file afterwards can only come from
            ' this export.
            IO.File.Delete(d.Putanja)
            Dijalozi.Klikni(f, "Izvoz u Excel")
            Assert.Empty(d.Poruke)
            Assert.True(New IO.FileInfo(d.Putanja).Length > 0)
        End Using
    End Sub

    <Fact>
    Public Sub ProsjekPlaceObuhvacaCijeliZadnjiMjesec()
        Obracun.Baza()
        Using d As New Dijalozi, f As New frmProsjekPlace(1)
            f.Show()
            ' One month before 15.1.2027 is December, whose run is paid on 10.12.2026.
            CType(f.Controls.Find("tekucidatum", True)(0), Object).Value = #1/15/2027#
            CType(f.Controls.Find("prosjekza", True)(0), Object).Value = 1
            ' Ispis is called directly, with the values set by the lines above, not by clicking a
            ' button.
            f.Ispis()
            Assert.Empty(d.Poruke)
            Dim r = Assert.IsType(Of rptProsjekPlace)(d.Izvjestaji.Single())
            Assert.Equal({#12/10/2026#}, r.Database.Tables("PROSJEKPLACE").DataSource.Rows.Cast(Of DataRow)().Select(Function(x) CDate(x("DATUM"))))
        End Using
    End Sub

    ''' <summary>A current date typed without its last dot counts when the toolbar's Ispiši (which takes no focus) prints.</summary>
    <Fact>
    Public Sub ProsjekPlaceUzimaDatumUpisanBezZadnjeTocke()
        Obracun.Baza()
        Using d As New Dijalozi, f As New frmProsjekPlace(1)
            f.Show()
            Dim datum = CType(f.Controls.Find("tekucidatum", True)(0), TextBox)
            ' Each character is put in through SelectedText, so the box holds typed text that was
            ' never committed by leaving the control.
            datum.Focus() : datum.SelectAll()
            For Each key In "15.01.2027" : datum.SelectedText = key : Next
            CType(f.Controls.Find("prosjekza", True)(0), Object).Value = 1
            ' The toolbar item is matched by the end of its text. PerformClick on a ToolStrip item
            ' leaves focus in the date box, so the print must pick up the text still being typed.
            Dijalozi.Svi(f).OfType(Of ToolStrip)().SelectMany(Function(t) t.Items.OfType(Of ToolStripItem)()).First(Function(i) i.Text.EndsWith("Ispiši")).PerformClick()
            Dim r = Assert.IsType(Of rptProsjekPlace)(d.Izvjestaji.Single())
            ' The same single December row as the previous test shows that the typed date was
            ' used.
            Assert.Equal({#12/10/2026#}, r.Database.Tables("PROSJEKPLACE").DataSource.Rows.Cast(Of DataRow)().Select(Function(x) CDate(x("DATUM"))))
        End Using
    End Sub

End Class
