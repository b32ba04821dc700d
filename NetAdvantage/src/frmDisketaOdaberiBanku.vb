''' <summary>
''' A form that lists the banks from the BANKE table that have their own export form, then opens the
''' one the user picks. Load fills the data set and drops every row whose VBDIBANKE code is not
''' whitelisted by AutoriziranaBanka. F10 or the select button calls Odaberi. It hides this form and
''' opens the matching bank form as a modal dialog, handing it the two public fields. It closes this
''' form once that dialog returns. Escape or the close button calls Zatvori, which closes without
''' opening anything.
''' </summary>
Public Class frmDisketaOdaberiBanku
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The caller fills these two fields before showing the form. Odaberi copies them unchanged
    ''' into whichever bank form is opened.
    ''' </summary>
    Public gm_sIDObracun As String = ""
    Public gm_sZiro As String = ""

    Private model As String

    Private poziv As String

#Region " KLJUCNE RUTINE "

    ''' <summary>
    ''' F10 behaves like the select button and Escape like the close button. Other keys are ignored.
    ''' </summary>
    Private Sub frmDisketaOdaberiBanku_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Select Case e.KeyCode

            Case Keys.F10
                Odaberi()

            Case Keys.Escape
                Zatvori()

        End Select

    End Sub

    Private Sub btnOdaberi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOdaberi.Click
        Odaberi()
    End Sub

#End Region

    Private Sub Odaberi()

        ' The count comes from the bound view of BANKE, so it excludes the rows that Load marked
        ' as deleted. Zero means no supported bank is left to choose.
        If Me.BindingContext(BankeDataSet1, "BANKE").Count > 0 Then

            ' Concatenating with "" turns a DBNull code into an empty string, which matches no
            ' case. A code with no case here simply leaves the form open with nothing happening.
            Select Case "" & Me.BindingContext(BankeDataSet1, "BANKE").Current("VBDIBANKE")

                Case "2360000"
                    'ZABA
                    Me.Hide()
                    ' Each bank case follows the same order. It hides this form, shows the bank
                    ' form modally, disposes it after ShowDialog returns, and then closes this
                    ' form. The caller therefore regains control only after the whole export
                    ' dialog is finished.
                    Dim ZABA As New frmDisketaZABA
                    ZABA.gm_sIDObracun = Me.gm_sIDObracun
                    ZABA.gm_sZiro = Me.gm_sZiro
                    ZABA.ShowDialog()
                    ZABA.Dispose()
                    Close()


                Case "2340009"
                    'PBZ
                    Me.Hide()
                    Dim PBZ As New frmDisketaPBZ
                    PBZ.gm_sIDObracun = Me.gm_sIDObracun
                    PBZ.gm_sZiro = Me.gm_sZiro
                    PBZ.ShowDialog()
                    PBZ.Dispose()
                    Close()

                Case "2402006"
                    'ERSTE 'STEDBANKA'
                    Me.Hide()
                    Dim ERSTE As New frmDisketaERSTE
                    ERSTE.gm_sIDObracun = Me.gm_sIDObracun
                    ERSTE.gm_sZiro = Me.gm_sZiro
                    ERSTE.ShowDialog()
                    ERSTE.Dispose()
                    Close()

                Case "2484008"
                    'RAIFFEISEN
                    Me.Hide()
                    Dim RAIF As New frmDisketaRAIF
                    RAIF.gm_sIDObracun = Me.gm_sIDObracun
                    RAIF.gm_sZiro = Me.gm_sZiro
                    RAIF.ShowDialog()
                    RAIF.Dispose()
                    Close()

                Case "2500009"
                    'HYPO
                    Me.Hide()
                    Dim Hypo As New frmDisketaHYPO
                    Hypo.gm_sIDObracun = Me.gm_sIDObracun
                    Hypo.gm_sZiro = Me.gm_sZiro
                    Hypo.ShowDialog()
                    Hypo.Dispose()
                    Close()

                Case "2330003"
                    'Splitska
                    Me.Hide()
                    Dim Splitska As New frmDisketaSPLITSKA
                    Splitska.gm_sIDObracun = Me.gm_sIDObracun
                    Splitska.gm_sZiro = Me.gm_sZiro
                    Splitska.ShowDialog()
                    Splitska.Dispose()
                    Close()

                Case "2386002"
                    'Popularna banka
                    Me.Hide()
                    Dim Poba As New frmDisketaPOBA
                    Poba.gm_sIDObracun = Me.gm_sIDObracun
                    Poba.gm_sZiro = Me.gm_sZiro
                    Poba.ShowDialog()
                    Poba.Dispose()
                    Close()

                Case "2390001"
                    'HPB = Hrvatska Postanska Banka
                    Me.Hide()
                    Dim HPB As New frmDisketaHPB
                    HPB.gm_sIDObracun = Me.gm_sIDObracun
                    HPB.gm_sZiro = Me.gm_sZiro
                    HPB.ShowDialog()
                    HPB.Dispose()
                    Close()
                ' OTP is the only case that needs more than the two shared fields. Its model and
                ' reference come from the currently selected BANKE row.
                Case "2407000"
                    'OTP
                    Dim CurMan As CurrencyManager = Me.BindingContext(BankeDataSet1, "BANKE")
                    Dim RowView As DataRowView
                    If CurMan.Count > -1 Then
                        RowView = CurMan.Current
                    End If

                    Me.Hide()
                    Dim otp As New frmDisketaOTP
                    otp.gm_sIDObracun = Me.gm_sIDObracun
                    ' The mobanka and pobanka columns go through N2T with an empty default before
                    ' being assigned.
                    otp.m_model = VGHelper.DBFunkcije.N2T(RowView("mobanka"), "")
                    otp.M_POZIV = VGHelper.DBFunkcije.N2T(RowView("pobanka"), "")

                    otp.gm_sZiro = gm_sZiro
                    otp.ShowDialog()
                    otp.Dispose()
                    Close()

                Case "2392007"
                    'MEDJIMURSKA
                    Me.Hide()
                    Dim frm As New frmDisketaMEDJIMURSKA
                    frm.gm_sIDObracun = Me.gm_sIDObracun
                    frm.gm_sZiro = Me.gm_sZiro
                    frm.ShowDialog()
                    frm.Dispose()
                    Close()

                Case "2400008"
                    'KARLOVACKA
                    Me.Hide()
                    Dim frm As New frmDisketaKARLOVACKA
                    frm.gm_sIDObracun = Me.gm_sIDObracun
                    frm.gm_sZiro = Me.gm_sZiro
                    frm.ShowDialog()
                    frm.Dispose()
                    Close()

                Case "2393000"
                    'SLAVONSKA
                    Me.Hide()
                    Dim frm As New frmDisketaSlavonska
                    frm.gm_sIDObracun = Me.gm_sIDObracun
                    frm.gm_sZiro = Me.gm_sZiro
                    frm.ShowDialog()
                    frm.Dispose()
                    Close()

                Case "2411006"
                    'Jadranska banka
                    Me.Hide()
                    Dim Jadranska As New frmDisketaJadranska
                    Jadranska.gm_sIDObracun = Me.gm_sIDObracun
                    Jadranska.gm_sZiro = Me.gm_sZiro
                    Jadranska.ShowDialog()
                    Jadranska.Dispose()
                    Close()

            End Select
        Else
            ' This is reached only when the filtered list is empty, for example when no row in
            ' BANKE carries one of the whitelisted codes.
            MsgBox("Banka nije odabrana!")
        End If

    End Sub

    Private Sub frmDisketaOdaberiBanku_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Filling comes first, and filtering happens afterwards in memory. The database table
        ' itself is not changed here.
        Dim DA As New ZalbeNex.BANKEDataAdapter

        Dim i As Int32
        DA.Fill(Me.BankeDataSet1)
        ' Rows that Fill has just loaded are in the Unchanged state, so Delete only marks them as
        ' Deleted and does not remove them. The indices therefore stay valid while the loop moves
        ' forward.
        For i = 0 To Me.BankeDataSet1.BANKE.Rows.Count - 1
            ' The code is read before the row is deleted. Reading a field from a row already
            ' marked Deleted would throw.
            If AutoriziranaBanka("" & Me.BankeDataSet1.BANKE.Rows(i)("VBDIBANKE")) = False Then
                Me.BankeDataSet1.BANKE.Rows(i).Delete()
            End If

        Next

    End Sub

    ''' <summary>
    ''' This whitelist has to list exactly the codes that Odaberi handles. If a code is added here
    ''' without a case in Odaberi, its bank appears in the list but does nothing when chosen. For
    ''' example, "2360000" returns True and any unlisted seven-digit code returns False.
    ''' </summary>
    Private Function AutoriziranaBanka(ByVal sVBDIBanke As String) As Boolean

        Select Case sVBDIBanke
            Case "2360000"
                'ZABA

                Return True

            Case "2340009"
                'PBZ

                Return True

            Case "2402006"
                'ERSTE 'STEDBANKA'

                Return True

            Case "2484008"
                'RAIFFEISEN

                Return True

            Case "2500009"
                'HYPO

                Return True

            Case "2330003"
                'Splitska

                Return True

            Case "2386002"
                'Popularna banka

                Return True

            Case "2390001"
                'HPB = Hrvatska Postanska Banka

                Return True

            Case "2407000"
                'OTP

                Return True

            Case "2392007"
                'MEDJIMURSKA

                Return True

            Case "2400008"
                'KARLOVACKA

                Return True

            Case "2393000"
                'SLAVONSKA

                Return True

            Case "2411006"
                'Jadranska banka

                Return True


            ' Any other value falls through to here and returns False, so Load removes that row.
            ' This includes the empty string produced from a null code.
            Case Else

                Return False

        End Select

    End Function

    ''' <summary>
    ''' This closes the form without opening a bank form, the same as pressing Escape.
    ''' </summary>
    Private Sub btnZatvori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZatvori.Click
        Zatvori()
    End Sub

    Private Sub Zatvori()
        Close()
    End Sub

End Class
