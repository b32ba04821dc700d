Imports NetAdvantage

''' <summary>Obrazac IP: the year's tax cards on the screen, printed, and written as the XML file.</summary>
<Collection("UI")>
Public Class ObrazacIPTests

    <Fact>
    Public Sub ObrazacIPZaGodinuIdeUIspisIUXmlDatoteku()
        Obracun.Baza()
        Using d As New Dijalozi, f As New frmObrazacIP
            f.Show()
            ' The year combo is set through late binding, so Value is assigned without naming the
            ' control's type. DoEvents then lets the form react to the new year before any button
            ' is clicked.
            CType(f.Controls.Find("ucboGodina", True)(0), Object).Value = "2026"
            Application.DoEvents()
            Dijalozi.Klikni(f, "Ispiši")
            Assert.Empty(d.Poruke)
            ' Single proves that Ispiši handed over exactly one report. Its tables are then read
            ' from the report's own data sources, not from the screen.
            Dim r = Assert.IsType(Of rptObrazacIP2011)(d.Izvjestaji.Single())
            Dim zaglavlja = r.Database.Tables("ZAGLAVLJE").DataSource
            Assert.Equal({"Horvat", "Kovač"}, zaglavlja.Rows.Cast(Of DataRow)().Select(Function(x) CStr(x("PREZIME"))))
            ' Net payments come in the same row order as the surnames above: 743.36 for Horvat,
            ' then 1298.70 for Kovač.
            Assert.Equal({743.36D, 1298.7D}, r.Database.Tables("DETALJI").DataSource.Rows.Cast(Of DataRow)().Select(Function(x) CDec(x("NETOISPLATA"))))
            ' The same firmamb number names the XML file further down (IP_98765432106_01.xml), so
            ' both outputs must carry it.
            Assert.Equal("98765432106", r.ParameterValues.First(Function(p) p.Key = "firmamb").Value)

            ' The XML file, into the folder picked (after a yes to "is the disk in?"), then its cover sheet.
            d.Odgovor = DialogResult.Yes
            ' The folder is created before the click because the folder answer hands back this
            ' path, and the file is written into it.
            d.Putanja = IO.Path.Combine(IO.Path.GetTempPath(), "ReportsIP")
            IO.Directory.CreateDirectory(d.Putanja)
            Dijalozi.Klikni(f, "Izradi XML datoteku")
            ' XDocument.Load also proves the written file is well-formed XML.
            Dim datoteka = System.Xml.Linq.XDocument.Load(IO.Path.Combine(d.Putanja, "IP_98765432106_01.xml"))
            ' Elements are matched by LocalName, so the file's namespace prefix doesn't matter.
            ' Last picks the second worker, Kovač, whose net is written as 1298.70, with a dot and
            ' two decimals.
            Assert.Equal("12345678902", datoteka.Descendants().Where(Function(x) x.Name.LocalName = "Radnik").Last().Attribute("oib").Value)
            Assert.Equal("1298.70", datoteka.Descendants().Where(Function(x) x.Name.LocalName = "NetoIspl").Last().Value)
            Assert.Equal("1040.00", datoteka.Descendants().Where(Function(x) x.Name.LocalName = "PorOsn").Last().Value)
            ' The cover sheet is the newest report, handed over after the print from the first
            ' step.
            Assert.IsType(Of rptIPPopratni)(d.Izvjestaji.Last())
            ' The archive: the loaded forms as IP.xml in the current folder.
            IO.File.Delete("IP.xml")
            ' IP.xml was deleted just before, so a file found now, in the current folder, can only
            ' be the one this click wrote.
            Dijalozi.Klikni(f, "Spremi u arhivu")
            Assert.Contains("Kovač", IO.File.ReadAllText("IP.xml"))
        End Using
    End Sub

    <Fact>
    Public Sub SifraOpcineMijenjaSeMjesecuOdabranogRadnika()
        Obracun.Baza()
        Using d As New Dijalozi, f As New frmObrazacIP
            f.Show()
            CType(f.Controls.Find("ucboGodina", True)(0), Object).Value = "2026"
            Application.DoEvents()
            ' Kovač picked above, then a double click on his month, the code offered (his "0002") confirmed.
            CType(f.Controls.Find("UltraGrid1", True)(0), Infragistics.Win.UltraWinGrid.UltraGrid).Rows(1).Activate()
            Application.DoEvents()
            ' The months grid is used here as a DataGridView, so its protected OnCellDoubleClick
            ' can be invoked by reflection with column 1 of row 0.
            Dim mjeseci = CType(f.Controls.Find("UltraGrid2", True)(0), Infragistics.Win.UltraWinGrid.UltraGrid)
            ' The code prompt is modal and would block the double click. This timer ticks inside
            ' the prompt's message loop, finds the prompt by its caption and presses OK.
            Dim upit As New Timer With {.Interval = 100}
            AddHandler upit.Tick, Sub() Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Text = "Izmjena šifre općine").ToList().ForEach(Sub(x) Dijalozi.Klikni(x, "OK"))
            upit.Start()
            GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).
                Invoke(mjeseci, {New DataGridViewCellEventArgs(1, 0)})
            ' The timer is disposed as soon as the modal call returns, so it can't confirm any
            ' later window.
            upit.Dispose()
            Dim detalji = CType(mjeseci.DataSource, DataSet).Tables("DETALJI")
            ' Sorted by JMBG, the worker not picked keeps 0001, while the picked one's confirmed
            ' 0002 is stored as 2, without its leading zeros.
            Assert.Equal({"0001", "2"}, detalji.Rows.Cast(Of DataRow)().OrderBy(Function(x) CStr(x("JMBG"))).Select(Function(x) CStr(x("IDOPCINESTANOVANJA"))))
        End Using
    End Sub

    <Fact>
    Public Sub XmlDatotekaProlaziProvjeruAIzmijenjenaNe()
        Obracun.Baza()
        Using d As New Dijalozi, f As New frmObrazacIP
            f.Show()
            CType(f.Controls.Find("ucboGodina", True)(0), Object).Value = "2026"
            Application.DoEvents()
            d.Odgovor = DialogResult.Yes
            d.Putanja = IO.Path.Combine(IO.Path.GetTempPath(), "ReportsIPProvjera")
            IO.Directory.CreateDirectory(d.Putanja)
            Dijalozi.Klikni(f, "Izradi XML datoteku")
            ' Once the file is written, Putanja is narrowed from the folder to the file itself,
            ' which is the answer the check's file dialog gets.
            d.Putanja = IO.Path.Combine(d.Putanja, "IP_98765432106_01.xml")
            ' Messages from the writing step are cleared, so Single sees only the validation
            ' result.
            d.Poruke.Clear()
            Dijalozi.Klikni(f, "Provjeri XML datoteku")
            Assert.EndsWith(": Validacija dokumenta: uspješna", d.Poruke.Single())

            ' Without the year of payment the file fails, and its errors go to the report viewer.
            IO.File.WriteAllText(d.Putanja, Text.RegularExpressions.Regex.Replace(IO.File.ReadAllText(d.Putanja), "<ip:IsplataUGodini>.*</ip:IsplataUGodini>", ""))
            d.Poruke.Clear()
            Dijalozi.Klikni(f, "Provjeri XML datoteku")
            Assert.Contains("Validacija dokumenta: neuspješna", d.Poruke.Last())
            ' A failed check also hands an error report to the viewer, as the last report.
            Assert.IsType(Of rptIPGreske)(d.Izvjestaji.Last())
        End Using
    End Sub

End Class
