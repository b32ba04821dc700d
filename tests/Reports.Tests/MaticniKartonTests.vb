Imports NetAdvantage

''' <summary>Matični karton: the year's amounts per month of the chosen employees in the report.</summary>
<Collection("UI")>
Public Class MaticniKartonTests

    ''' <summary>
    ''' From and to employee 2 selects only Kovač. The gross of 2000 must appear under MJ12, the
    ''' run's payout month rather than its calculation month 11. The TIP 8 total, 1298.7, equals his
    ''' net pay in ListaIznosa.
    ''' </summary>
    <Fact>
    Public Sub MaticniKartonRadnikaDajeIznosePoMjesecima()
        Obracun.Baza()
        Using d As New Dijalozi, f As New frmMaticniKarton
            f.Show()
            CType(f.Controls.Find("ucboOdRadnika", True)(0), Object).Value = 2
            CType(f.Controls.Find("ucboDoRadnika", True)(0), Object).Value = 2
            Dijalozi.Klikni(f, "F4 - &Ispis")
            Assert.Empty(d.Poruke)
            Dim r = Assert.IsType(Of rptMaticniKartonPortrait)(d.Izvjestaji.Single())
            Dim karton = r.Database.Tables("MATICNIKARTON").DataSource
            Assert.Equal({2}, karton.Rows.Cast(Of DataRow)().Select(Function(x) CInt(x("IDRADNIK"))).Distinct())
            Assert.Equal(2000D, CDec(karton.Select("TIP = 1")(0)("MJ12")))
            Assert.Equal(1298.7D, CDec(karton.Select("TIP = 8")(0)("UKUPNO")))
            ' The GODINA parameter is the year as the string "2026".
            Assert.Equal("2026", r.ParameterValues.First(Function(p) p.Key = "GODINA").Value)
        End Using
    End Sub

    ''' <summary>
    ''' After the preview that F4 opens, keyboard focus must be back on one of the karton's fields.
    ''' </summary>
    <Fact>
    Public Sub EscZatvaraKartonNakonPregledaIspisa()
        Obracun.Baza()
        Using d As New Dijalozi, f As New frmMaticniKarton
            f.Show()
            Dijalozi.Klikni(f, "F4 - &Ispis")
            Assert.Single(d.Izvjestaji)
            ' Esc ide kamo ga Mono šalje: prozoru koji drži tipkovnicu.
            Dim tipke = Control.FromHandle(CType(GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUI").GetMethod("GetFocus", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic).Invoke(Nothing, Nothing), IntPtr))
            Assert.True(tipke IsNot Nothing AndAlso f.Contains(tipke), "tipkovnicu nakon pregleda ne drži polje kartona")
        End Using
    End Sub

    <Fact>
    Public Sub ZbirniZaCijeluUstanovuZbrajaSveRadnike()
        Obracun.Baza()
        Using d As New Dijalozi, f As New frmMaticniKarton
            f.Show()
            CType(f.Controls.Find("chkZbirniZaCijeluUstanovu", True)(0), Object).Checked = True
            Dijalozi.Klikni(f, "F4 - &Ispis")
            ' With the whole-organisation box checked, the TIP 1 total sums both employees: 1000 +
            ' 2000 = 3000.
            Dim karton = d.Izvjestaji.Single().Database.Tables("MATICNIKARTON").DataSource
            Assert.Equal(3000D, CDec(karton.Select("TIP = 1")(0)("UKUPNO")))
        End Using
    End Sub

End Class
