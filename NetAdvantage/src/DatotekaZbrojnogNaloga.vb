Imports System.IO
Imports System.Text

Namespace Global.PeldaRo.Tools.DatotekaZbrojnogNaloga
    ''' <summary>
    ''' The summary payment-order file (zbrojni nalog): a 300 header, one 301 group header with the
    ''' payer's account, a 309 record per order and a 399 closing record. Every record is 1000
    ''' characters: its fields in the order given, each cut or padded to its width (amounts and
    ''' counts right-aligned with leading zeros, texts left-aligned), and the record type in the last
    ''' three places.
    ''' </summary>
    Public Class DatotekaZbrojnogNaloga

        Private Const DuljinaSloga As Integer = 1000

        ''' <summary>"default" or "2013"; it goes into the file's name.</summary>
        Public Type As String = "default"

        Private m_Slogovi As System.Collections.Generic.List(Of String)

        Public Sub InicijalizirajDatoteku()
            m_Slogovi = New System.Collections.Generic.List(Of String)
        End Sub

        Private Shared Function Tekst(ByVal s As String, ByVal duljina As Integer) As String
            s = If(s, "")
            If s.Length > duljina Then Return s.Substring(0, duljina)
            Return s.PadRight(duljina)
        End Function

        Private Shared Function Broj(ByVal s As String, ByVal duljina As Integer) As String
            s = If(s, "").Trim()
            If s.Length > duljina Then Return s.Substring(s.Length - duljina)
            Return s.PadLeft(duljina, "0"c)
        End Function

        Private Sub DodajSlog(ByVal sadrzaj As String, ByVal tipSloga As String)
            m_Slogovi.Add(Tekst(sadrzaj, DuljinaSloga - 3) & tipSloga)
        End Sub

        ''' <summary>File header: submission date, switch, document source, and the sender's identifiers.</summary>
        Public Sub GenerirajSLOG_300(ByVal datumPredaje As Date, ByVal oznaka As String, ByVal izvorDokumenta As String, ByVal nacinIzvrsenja As String, ByVal brojDatoteke As String, _
                                     ByVal oibPosiljatelja As String, ByVal brojUDanu As String, ByVal brojIzDana As String, ByVal iznosUDanu As String)
            DodajSlog(datumPredaje.ToString("yyyyMMdd") & Tekst(oznaka, 1) & Tekst(izvorDokumenta, 3) & Tekst(nacinIzvrsenja, 1) & Broj(brojDatoteke, 5) & _
                      Tekst(oibPosiljatelja, 11) & Broj(brojUDanu, 5) & Broj(brojIzDana, 5) & Broj(iznosUDanu, 20), "300")
        End Sub

        ''' <summary>Group header: payer's IBAN, currency, number of orders, their total in cents, execution date.</summary>
        Public Sub GenerirajSLOG_301(ByVal ibanPlatitelja As String, ByVal valuta As String, ByVal racunNaknade As String, ByVal oznakaNaknade As String, _
                                     ByVal brojNaloga As String, ByVal ukupanIznos As String, ByVal datumIzvrsenja As Date, ByVal rezerva As String)
            DodajSlog(Tekst(ibanPlatitelja, 21) & Tekst(valuta, 3) & Tekst(racunNaknade, 21) & Tekst(oznakaNaknade, 1) & Broj(brojNaloga, 5) & _
                      Broj(ukupanIznos, 20) & datumIzvrsenja.ToString("yyyyMMdd") & Tekst(rezerva, 1), "301")
        End Sub

        ''' <summary>One order: payee's IBAN, name and address lines, models and references, purpose and amount.</summary>
        Public Sub GenerirajSLOG_309(ByVal ibanPrimatelja As String, ByVal naziv1 As String, ByVal naziv2 As String, ByVal naziv3 As String, ByVal sifraZemlje As String, _
                                     ByVal modelZaduzenja As String, ByVal pozivZaduzenja As String, ByVal sifraNamjene As String, ByVal opisPlacanja As String, _
                                     ByVal iznos As String, ByVal modelOdobrenja As String, ByVal pozivOdobrenja As String, _
                                     ByVal nazivPlatitelja As String, ByVal adresaPlatitelja As String, ByVal mjestoPlatitelja As String, ByVal sifraPlatitelja As String, _
                                     ByVal stvarniPlatitelj As String, ByVal stvarniPrimatelj As String, ByVal sifraStvarnogPlatitelja As String, ByVal sifraStvarnogPrimatelja As String, _
                                     ByVal hitno As String, ByVal rezerva As String, ByVal sifraVrsteOsobnogPrimanja As String)
            DodajSlog(Tekst(ibanPrimatelja, 34) & Tekst(naziv1, 70) & Tekst(naziv2, 35) & Tekst(naziv3, 35) & Tekst(sifraZemlje, 3) & _
                      Tekst(modelZaduzenja, 4) & Tekst(pozivZaduzenja, 22) & Tekst(sifraNamjene, 4) & Tekst(opisPlacanja, 140) & Broj(iznos, 15) & _
                      Tekst(modelOdobrenja, 4) & Tekst(pozivOdobrenja, 22) & Tekst(nazivPlatitelja, 70) & Tekst(adresaPlatitelja, 35) & Tekst(mjestoPlatitelja, 35) & _
                      Tekst(sifraPlatitelja, 35) & Tekst(stvarniPlatitelj, 70) & Tekst(stvarniPrimatelj, 70) & Tekst(sifraStvarnogPlatitelja, 35) & _
                      Tekst(sifraStvarnogPrimatelja, 35) & Tekst(hitno, 1) & Tekst(rezerva, 1) & Tekst(sifraVrsteOsobnogPrimanja, 4), "309")
        End Sub

        ''' <summary>Closing record.</summary>
        Public Sub GenerirajSLOG_399(ByVal rezerva As String)
            DodajSlog(Tekst(rezerva, 1), "399")
        End Sub

        ''' <summary>
        ''' Writes the records, one per line in code page 1250, to ZN&lt;yyyyMMdd&gt;.txt (ZN2013... for
        ''' the 2013 type) in the working folder, replacing an older file of that name, and says where.
        ''' </summary>
        Public Sub SpremiDatoteku(ByVal datum As Date)
            Dim naziv As String = "ZN" & If(Type = "2013", "2013_", "") & datum.ToString("yyyyMMdd") & ".txt"
            File.WriteAllLines(naziv, m_Slogovi.ToArray(), Encoding.GetEncoding(1250))
            MsgBox("Datoteka zbrojnog naloga spremljena je kao: " & Path.GetFullPath(naziv), MsgBoxStyle.Information)
        End Sub

    End Class
End Namespace
