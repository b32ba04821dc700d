''' <summary>
''' The annual tax calculation ("Godišnji obračun poreza") of a locked December run, with runs for
''' the twelve pay months of 2023 made by the run screen from the code lists of
''' <see cref="PayrollScreen.CreateCatalog"/>.
''' </summary>
<Collection("UI")>
Public Class AnnualTaxTests

    ''' <summary>
    ''' Horvat's year: gross 120000, contributions 24000, allowance 12 × 2200 = 26400, base 69600;
    ''' 2023's rates: 26400 × 12 % + 43200 × 25 % = 13968, surtax 1396.80, against 15840 and 1584
    ''' withheld. The refund of 1872 + 187.20 takes all of December's 1320 + 132; the printout then
    ''' lists both employees' twelve months under the year and the company.
    ''' </summary>
    <Fact>
    Public Sub AnnualTaxOfALockedDecemberRunWritesTheYearAndRefundsDecember()
        Dim connection = PayrollScreen.CreateCatalog("PayrollAnnualTax")
        Using screen As New PayrollScreen(connection)
            For pay = 1 To 12
                If pay > 1 Then screen.Run("ZapocniPonovo")
                For Each field In {"mjesecobracuna", "mjesecisplate", "godinaobracuna", "godinaisplate"}
                    screen.Field(Of Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit)(field).Value = If(field.StartsWith("mjesec"), pay.ToString("00"), "2023")
                Next
                screen.StartRun()
            Next
        End Using
        Using cn As New SqlConnection(connection)
            cn.Open()
            Call New SqlCommand("UPDATE OBRACUN SET ZAKLJ = 1 WHERE IDOBRACUN = '2023-12-001'", cn).ExecuteNonQuery()
        End Using

        Using screen As New PayrollScreen(connection, "2023-12-001")
            For Each row In screen.Field(Of Infragistics.Win.UltraWinGrid.UltraGrid)("UltraGrid2").Rows
                row.Cells("oznacen").Value = True
            Next
            screen.OnDialog = Function(f)
                                  If f.Text <> "Obračunaj godišnji porez" Then Return False
                                  f.DialogResult = DialogResult.Yes
                                  Return True
                              End Function
            screen.ClickItem("godisnjiobracunporeza")
            Assert.DoesNotContain("Specified cast is not valid.", screen.Dialogs)

            Using cn As New SqlConnection(connection)
                cn.Open()
                Dim year = New SqlCommand("SELECT ODBITAK, POREZNAOSNOVICA, POREZ, PRIREZ FROM GODISNJIOBRACUNPOREZA WHERE IDOBRACUN = '2023-12-001' AND IDRADNIK = 1", cn).ExecuteReader()
                Assert.True(year.Read())
                Assert.Equal({26400D, 69600D, 13968D, 1396.8D}, Enumerable.Range(0, 4).Select(Function(i) CDec(year(i))))
                year.Close()
                Assert.Equal(0D, CDec(New SqlCommand("SELECT SUM(OBRACUNATIPOREZ) FROM OBRACUN4 WHERE IDOBRACUN = '2023-12-001' AND IDRADNIK = 1", cn).ExecuteScalar()))
                ' December's MIO II stup of Horvat booked as another contribution from pay: the printout lists it apart.
                Call New SqlCommand("INSERT INTO DOPRINOS (IDDOPRINOS, IDVRSTADOPRINOS, NAZIVDOPRINOS) VALUES (4, 2, 'Poseban'); UPDATE OBRACUN3 SET IDDOPRINOS = 4 WHERE IDOBRACUN = '2023-12-001' AND IDRADNIK = 1 AND IDDOPRINOS = 2", cn).ExecuteNonQuery()
            End Using

            ' The preview shows the parameters the printout sets after handing the report over.
            Dim described As String = Nothing
            screen.OnDialog = Function(f)
                                  If TypeOf f IsNot NetAdvantage.frmPregledIzvjestaja Then Return False
                                  described = PayrollScreen.Descendants(f).OfType(Of TextBox)().First().Text
                                  f.Close()
                                  Return True
                              End Function
            screen.ClickItem("dnr")
            Assert.Contains("Godina = 2023" & Environment.NewLine & "Naziv = Firma d.o.o.", described)
            Dim printed = screen.Field(Of DataSet)("povratPorezaDS").Tables(0)
            Assert.Equal(24, printed.Rows.Count)
            Assert.Equal(69600D, CDec(printed.Rows(11)("PoreznaOsnovicaCorr")))
            Assert.Equal(500D, CDec(printed.Rows(11)("DoprinosiOstalo")))
        End Using
    End Sub

End Class
