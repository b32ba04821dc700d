' Provides a modal dialog for entering or editing one calculation element row (code, name, date
' range, hours, hourly rate, percentage, amount) that the calling form hands over as a
' DataRowView. Load fills the element lookup table, opens an edit on the row and binds the fields
' to it. Hours, rate and percentage recompute the amount as each is left. Saving runs the checks
' in ProvjeraPrijeSpremanja and then commits the row with EndEdit; Escape, the close tool and
' closing the form cancel the edit through Zatvori. The caller reads DialogResult, which is OK
' only after a successful save.
Option Strict Off
Option Explicit On

Imports NetAdvantage
Imports System.Windows.Forms
Imports VGHelper

Namespace Global.ZalbeNex
Public Class frmObracunElementUnos

    ''' <summary>
    ''' Calculation kind; "DD" skips every pre-save check, and the constructor defaults it to "PL".
    ''' </summary>
    Public m_vrstaobracuna As String
    ''' <summary>
    ''' Supplies the calculation month and year, the code and current worker for F12, and the
    ''' position that the overlap check uses to skip the row being edited.
    ''' </summary>
    Public _CallerForm As New frmObracun
    Public _CallerFormDD As New frmObracunDD

    Public Sub New(Optional ByVal vrstaobracuna As String = "PL")
        m_vrstaobracuna = vrstaobracuna

        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Element type: filters the lookup in NapuniElemente and picks "neto" or "bruto" in the
    ''' messages.
    ''' </summary>
    Public _vrsta As String
    Public _dv As DataView
    ''' <summary>
    ''' The row being edited; all bindings and the BindingContext lookups in this form go through
    ''' it.
    ''' </summary>
    Public _drv As DataRowView
    ''' <summary>
    ''' Second set of rows checked for overlapping periods, searched only when _dv shows no
    ''' conflict.
    ''' </summary>
    Public _dvDrugi As DataView
    ''' <summary>
    ''' Code text as it stood when the code field was entered; an unchanged code skips the lookup on
    ''' Validating.
    ''' </summary>
    Private _sSifra As String

    Private Sub frmObracunElementUnos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The lookup table must be filled before any code is validated against it.
        NapuniElemente()
        ' What the fields write goes into an edit of the row, which Zatvori cancels (Windows' bindings begin
        ' it as they write, Mono's write straight into the row).
        Me._drv.BeginEdit()

        With ucboSifra
            .DataBindings.Add("Text", _drv, "idelement")
        End With

        With lblNaziv
            .DataBindings.Add("Text", _drv, "NAZIVELEMENT")
        End With

        With udteOdDatuma
            .DataBindings.Add("Value", _drv, "ELEMENTRAZDOBLJEOD")
        End With

        With udteDoDatuma
            .DataBindings.Add("Value", _drv, "ELEMENTRAZDOBLJEDO")
        End With

        With unueBrojSati
            .DataBindings.Add("Value", _drv, "OBRSATI")
        End With

        With unueSatnica
            .DataBindings.Add("Value", _drv, "OBRSATNICA")
        End With

        With unuePostotak
            .DataBindings.Add("Value", _drv, "OBRPOSTOTAK")
        End With

        With unueIznos
            .DataBindings.Add("Value", _drv, "OBRIZNOS")
        End With

        ' Enter moves to the next field in each of these; the amount field has its own Enter
        ' handling.
        AddHandler ucboSifra.KeyPress, AddressOf PretvoriEnterUTab_KeyPress
        AddHandler udteOdDatuma.KeyPress, AddressOf PretvoriEnterUTab_KeyPress
        AddHandler udteDoDatuma.KeyPress, AddressOf PretvoriEnterUTab_KeyPress
        AddHandler unueBrojSati.KeyPress, AddressOf PretvoriEnterUTab_KeyPress
        AddHandler unueSatnica.KeyPress, AddressOf PretvoriEnterUTab_KeyPress
        AddHandler unuePostotak.KeyPress, AddressOf PretvoriEnterUTab_KeyPress

        AddHandler unueBrojSati.GotFocus, AddressOf SelektirajPolje_GotFocus
        AddHandler unueSatnica.GotFocus, AddressOf SelektirajPolje_GotFocus
        AddHandler unuePostotak.GotFocus, AddressOf SelektirajPolje_GotFocus
        AddHandler unueIznos.GotFocus, AddressOf SelektirajPolje_GotFocus

        ' Enter keeps the value held on entry in Tag so Validating can tell whether it changed.
        AddHandler unueBrojSati.Enter, AddressOf PrijeAzuriranjaIznosa
        AddHandler unueSatnica.Enter, AddressOf PrijeAzuriranjaIznosa
        AddHandler unuePostotak.Enter, AddressOf PrijeAzuriranjaIznosa

        AddHandler unueBrojSati.Validating, AddressOf AzurirajIznose
        AddHandler unueSatnica.Validating, AddressOf AzurirajIznose
        AddHandler unuePostotak.Validating, AddressOf AzurirajIznose

        ' Starts at hours when the code cannot be edited, otherwise at the code.
        If ucboSifra.Enabled = False Then
            unueBrojSati.Select()
        Else
            ucboSifra.Select()
        End If
    End Sub

    ''' <summary>
    ''' Clears and refills ElementDataSet1 with the elements of type _vrsta, the table that
    ''' ucboSifra_Validating searches.
    ''' </summary>
    Private Sub NapuniElemente()
        Dim daElement As New ELEMENTDataAdapter

        ElementDataSet1.Clear()
        daElement.FillByIDVRSTAELEMENTA(ElementDataSet1, _vrsta)

    End Sub

    ''' <summary>
    ''' Escape cancels the edit and closes, and returns True so the key goes no further. F12 opens
    ''' the worker's element averages for the caller's calculation code and its current OBRACUN1
    ''' worker, then lets the base class handle the key.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If msg.Msg = Win32.WM_KEYDOWN _
                    Or msg.Msg = Win32.WM_SYSKEYDOWN Then
            ' The WM_SYSKEYDOWN message is sent to the window with 
            ' the keyboard focus when the user presses the F10 key 
            ' or any other key while pressing the ALT key.

            Select Case keyData

                Case Keys.Escape
                    If Zatvori() = True Then
                        Me.Close()
                        Return True
                    End If
                Case Keys.F12
                    Dim f As New frmProsjekElemenataDjelatnika(Me._CallerForm.sifraobracuna.Value, Me._CallerForm.BindingContext(Me._CallerForm.ObracunDataSet1, "OBRACUN1").Current("idradnik"))
                    f.ShowDialog()

            End Select


            Return MyBase.ProcessCmdKey(msg, keyData)

        End If
    End Function

    ''' <summary>
    ''' F3 without modifiers saves and closes only when the save succeeds.
    ''' </summary>
    Private Sub cfrmRADNIKForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F3
                If e.Modifiers = Keys.None Then
                    If Me.Spremi = True Then
                        Me.Close()
                    End If
                End If

        End Select
    End Sub

    ''' <summary>
    ''' A failed save keeps the dialog open. Any tool key other than "spremi" or "zatvori" closes it
    ''' directly.
    ''' </summary>
    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles ultraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "spremi"
                If Me.Spremi() = False Then Exit Sub

            Case "zatvori"
                If Me.Zatvori() = False Then Exit Sub

        End Select

        Me.Close()
    End Sub

    ''' <summary>
    ''' Moves focus away and back with DoEvents so that the current field's Validating handlers
    ''' (amount recompute, code lookup) and binding writes run before the checks. On a
    ''' unique-constraint error it points the user to the code field; any other error is shown with
    ''' its message. Returns True only after EndEdit succeeds, with DialogResult set to OK.
    ''' </summary>
    Private Function Spremi() As Boolean
        unueIznos.Focus()
        Application.DoEvents()
        btnFocus.Focus()
        Application.DoEvents()
        unueIznos.Focus()
        Application.DoEvents()

        If ProvjeraPrijeSpremanja() = False Then
            Return False
        End If

        Try
            Me._drv.EndEdit()
            Application.DoEvents()

            Me.DialogResult = DialogResult.OK

            Return True
        Catch ex As System.Exception

            ' Deactivates the first toolbar tool before the message box.
            ultraToolbarsManager1.Toolbars(0).Tools(0).IsActiveTool = False

            If ex.Message.IndexOf("unique") > 0 Then
                MessageBox.Show("Prije spremanja podataka, ispravite unos:" & CStr(vbCrLf & "- upisana šifra " & IIf(_vrsta = TipElementaObracuna.Neto, "neto", "bruto") & " elementa je već zadužena za trenutnog radnika"), "Spremi", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ucboSifra.Select()
            Else
                MessageBox.Show("Došlo je do greške prilikom pokušaja spremanje podataka!" & vbCrLf & "Opis greške: " & ex.Message, "Spremi", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

            Return False
        End Try

    End Function

    ''' <summary>
    ''' Gathers every problem into one message and returns False after showing it. First come the
    ''' required fields, then the month and year of both dates. The overlap check runs only when
    ''' those all pass, so a failed field check hides any overlap message. An overlap adds to
    ''' strPoruka without setting blnGreska, and strPoruka alone decides the result.
    ''' </summary>
    Private Function ProvjeraPrijeSpremanja() As Boolean
        If Me.m_vrstaobracuna = "DD" Then Return True
        Dim ii As Integer
        Dim blnGreska As Boolean
        Dim strPoruka As String

        If ucboSifra.Text.Trim = "" Then
            strPoruka += vbCrLf & "- polje 'šifra " & IIf(_vrsta = TipElementaObracuna.Neto, "neto", "bruto") & " elementa' je obvezno za unos"
            blnGreska = True
        End If

        ' The value must be present and a date.
        If udteOdDatuma.Value Is DBNull.Value Or Not IsDate(udteOdDatuma.Value) Then
            strPoruka += vbCrLf & "- polje 'od datuma' je obvezno za unos"
            blnGreska = True
        End If

        If udteDoDatuma.Value Is DBNull.Value Or Not IsDate(udteDoDatuma.Value) Then
            strPoruka += vbCrLf & "- polje 'do datuma' je obvezno za unos"
            blnGreska = True
        End If

        '###############################################################################################################
        '# KOD DDa, DATUM OD DO MORA BITI UPISAN NA DATUM OBRAČUNSKOG RAZDOBLJA pa kontrolu radimo samo na OBRAČUNU PLAĆE
        If Me.udteOdDatuma.Text.Split(".").Length > 2 AndAlso _
                (Val(Me.udteOdDatuma.Text.Split(".")(1)) <> Val(_CallerForm.mjesecobracuna.Value) Or _
                Val(Me.udteOdDatuma.Text.Split(".")(2)) <> Val(_CallerForm.godinaobracuna.Value)) Then
            ' The text is split on "." as day.month.year. With three parts, the month part "03"
            ' gives Val 3, which is compared with the caller's month, and the year part is
            ' compared with the caller's year. Text with fewer than three parts skips this check.
            strPoruka += vbCrLf & "- polje 'od datuma' mora biti popunjeno datumom iz mjesecu obračuna (" & _CallerForm.mjesecobracuna.Value & "/" & _CallerForm.godinaobracuna.Value & ")"
            blnGreska = True
        End If

        If Me.udteDoDatuma.Text.Split(".").Length > 2 AndAlso _
                (Val(Me.udteDoDatuma.Text.Split(".")(1)) <> Val(_CallerForm.mjesecobracuna.Value) Or _
                Val(Me.udteDoDatuma.Text.Split(".")(2)) <> Val(_CallerForm.godinaobracuna.Value)) Then
            strPoruka += vbCrLf & "- polje 'do datuma' mora biti popunjeno datumom iz mjesecu obračuna (" & _CallerForm.mjesecobracuna.Value & "/" & _CallerForm.godinaobracuna.Value & ")"
            blnGreska = True
        End If
        '################################################################################################################

        If blnGreska = False Then
            ' The overlap check runs only when the element has an insurance base and its periods
            ' may not overlap.
            If Me.BindingContext(Me._drv).Current("IDOSNOVAOSIGURANJA") IsNot DBNull.Value Then
                If DBFunkcije.N2B(Me.BindingContext(Me._drv).Current("RAZDOBLJESESMIJEPREKLAPATI")) = False Then
                    ' check primary
                    For ii = 0 To _dv.Count - 1
                        ' Skips the caller's current row, which is the one being edited, and rows
                        ' whose base is empty or whose periods may overlap.
                        If _CallerForm.BindingContext(_dv).Position <> ii And (_dv(ii)("IDOSNOVAOSIGURANJA") IsNot DBNull.Value And DBFunkcije.N2T(_dv(ii)("IDOSNOVAOSIGURANJA"), "") <> "") And DBFunkcije.N2B(_dv(ii)("RAZDOBLJESESMIJEPREKLAPATI")) = False Then
                            ' check element in primary
                            If _dv(ii)("IDOSNOVAOSIGURANJA") <> Me.BindingContext(Me._drv).Current("IDOSNOVAOSIGURANJA") Then
                                ' Only a row with a different insurance base counts. The first
                                ' overlap found ends the loop.
                                If VGOD.PreklapanjeDatumskihRazdoblja(CDate(_dv(ii)("ELEMENTRAZDOBLJEOD")), CDate(_dv(ii)("ELEMENTRAZDOBLJEDO")), CDate(udteOdDatuma.Value), CDate(udteDoDatuma.Value)) = True Then
                                    strPoruka += vbCrLf & "- za trenutnog radnika je već unešeno datumsko razdoblje koje se preklapa s trenutno unešenim datumskim razdobljem"
                                    Exit For
                                End If
                            End If
                        End If
                    Next ii

                    ' The second view is searched only when the first gave no message.
                    If strPoruka = "" Then
                        ' check secondary
                        For ii = 0 To _dvDrugi.Count - 1
                            If _dvDrugi(ii)("IDOSNOVAOSIGURANJA") IsNot DBNull.Value And DBFunkcije.N2T(_dvDrugi(ii)("IDOSNOVAOSIGURANJA"), "") <> "" And DBFunkcije.N2B(_dvDrugi(ii)("RAZDOBLJESESMIJEPREKLAPATI")) = False Then
                                ' check element in secondary
                                If _dvDrugi(ii)("IDOSNOVAOSIGURANJA") <> Me.BindingContext(Me._drv).Current("IDOSNOVAOSIGURANJA") Then
                                    If VGOD.PreklapanjeDatumskihRazdoblja(CDate(_dvDrugi(ii)("ELEMENTRAZDOBLJEOD")), CDate(_dvDrugi(ii)("ELEMENTRAZDOBLJEDO")), CDate(udteOdDatuma.Value), CDate(udteDoDatuma.Value)) = True Then
                                        strPoruka += vbCrLf & "- za trenutnog radnika je već unešeno datumsko razdoblje koje se preklapa s trenutno unešenim datumskim razdobljem"
                                        Exit For
                                    End If
                                End If
                            End If
                        Next ii
                    End If

                End If


            End If

        End If

        ' The first toolbar tool is deactivated here as in Spremi, so the failed save leaves no
        ' tool active.
        If strPoruka <> "" Then
            ultraToolbarsManager1.Toolbars(0).Tools(0).IsActiveTool = False
            MessageBox.Show("Prije spremanja podataka, ispravite unos:" & strPoruka, "Spremi", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Cancels the pending edit and shows the row's values again in the fields, as Mono validates every
    ''' field as the dialog closes and would write a typed value into the row after the cancel. Ignores
    ''' any error. It always returns True, so closing is never blocked.
    ''' </summary>
    Private Function Zatvori() As Boolean
        Try
            Me.BindingContext(Me._drv).CancelCurrentEdit()
        Catch ex As Exception

        End Try

        Return True
    End Function

    ''' <summary>
    ''' When the code changed since Enter and is numeric, its digits select the element. For
    ''' example, "12" gives the filter "IDELEMENT = 12". A match copies the name, insurance base,
    ''' default percentage and overlap flag into the row. Empty, non-numeric or unknown codes clear
    ''' those four columns, so the overlap check is then skipped.
    ''' </summary>
    Private Sub ucboSifra_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ucboSifra.Validating
        If _sSifra = ucboSifra.Text Then
            Exit Sub
        End If
        Dim arr() As DataRow
        If ucboSifra.Text.Trim <> "" AndAlso DBFunkcije.IsInteger(ucboSifra.Text.Trim) = True Then
            arr = Me.ElementDataSet1.ELEMENT.Select("IDELEMENT = " & DBFunkcije.N20(DBFunkcije.IzvuciSamoBrojke(ucboSifra.Text.Trim, True)))
        End If

        Dim oznaceno As Boolean
        If arr IsNot Nothing AndAlso arr.Length > 0 Then
            Me.BindingContext(Me._drv).Current("NAZIVELEMENT") = arr(0).Item("NAZIVELEMENT")
            Me.BindingContext(Me._drv).Current("IDOSNOVAOSIGURANJA") = arr(0)("IDOSNOVAOSIGURANJA")

            Me.BindingContext(Me._drv).Current("OBRPOSTOTAK") = arr(0).Item("POSTOTAK")
            Me.BindingContext(Me._drv).Current("RAZDOBLJESESMIJEPREKLAPATI") = arr(0)("RAZDOBLJESESMIJEPREKLAPATI")
            oznaceno = True
        End If
        If oznaceno = False Then
            Me.BindingContext(Me._drv).Current("IDOSNOVAOSIGURANJA") = DBNull.Value
            Me.BindingContext(Me._drv).Current("NAZIVELEMENT") = ""
            Me.BindingContext(Me._drv).Current("OBRPOSTOTAK") = 0
            Me.BindingContext(Me._drv).Current("RAZDOBLJESESMIJEPREKLAPATI") = False
        End If
        ' Mono's bindings to the row view miss changes made on the row itself: show the name and
        ' percentage just set.
        lblNaziv.DataBindings("Text").ReadValue()
        unuePostotak.DataBindings("Value").ReadValue()

    End Sub

    ''' <summary>
    ''' Opens the element browser in selection mode, where elements can also be added. The lookup
    ''' table is reloaded afterwards so that an element added there can be found. The chosen key is
    ''' written as code text, which is then looked up when the field is validated.
    ''' </summary>
    Private Sub SelectELEMENT()
        Dim OdabirElementa As New NetAdvantage.ELEMENTWorkWith
        OdabirElementa.WorkWithController = New NetAdvantage.WorkWithController
        OdabirElementa.WorkWithController.SelectRow = True
        OdabirElementa.WorkWithController.AddTasks = True

        OdabirElementa.ShowDialog()
        NapuniElemente()

        If Not OdabirElementa.WorkWithController.KeysRow Is Nothing Then
            Me.ucboSifra.Text = CStr(OdabirElementa.WorkWithController.KeysRow("IDELEMENT"))
        End If
    End Sub

    Private Sub ucboSifra_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles ucboSifra.EditorButtonClick
        SelectELEMENT()
    End Sub

    Private Sub ucboSifra_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucboSifra.Enter
        _sSifra = Me.ucboSifra.Text
    End Sub

    ''' <summary>
    ''' Opens the drop-down each time the code field gets focus.
    ''' </summary>
    Private Sub ucboSifra_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucboSifra.GotFocus
        ucboSifra.ToggleDropdown()
    End Sub

    ''' <summary>
    ''' Late-bound SelectAll, allowed by Option Strict Off; every control this handler is attached
    ''' to must have that method.
    ''' </summary>
    Private Sub SelektirajPolje_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.SelectAll()
    End Sub

    Private Sub PretvoriEnterUTab_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = ChrW(Keys.Enter) Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Late-bound; stores the entry value that AzurirajIznose compares with.
    ''' </summary>
    Private Sub PrijeAzuriranjaIznosa(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.Tag = sender.Value
    End Sub

    ''' <summary>
    ''' Recomputes only when the field's value differs from the one kept on Enter and hours are
    ''' above zero. Amount = hours × rate × percentage / 100; for 160 hours at 25 and 150 %, this
    ''' gives 160 × 25 × 150 / 100 = 6000, which is then passed through RoundUP. With zero hours the
    ''' amount keeps whatever was typed.
    ''' </summary>
    Private Sub AzurirajIznose(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        If sender.tag <> sender.value Then
            If DBFunkcije.N20(unueBrojSati.Value) > 0 Then
                Me.unueIznos.Value = DBFunkcije.N20(Me.unueBrojSati.Value) * DBFunkcije.N20(unueSatnica.Value) * DBFunkcije.N20(unuePostotak.Value) / 100
                Me.unueIznos.Value = DBFunkcije.RoundUP(Me.unueIznos.Value)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Runs on every close, after Spremi as well; by then EndEdit has committed the row, so there
    ''' is no edit left to cancel.
    ''' </summary>
    Private Sub frmObracunElementUnos_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Zatvori()
        ' Mono validates every field before a modal dialog closes (Windows does not): an empty code is no
        ' number for the row's idelement, and the dialog would stay open.
        e.Cancel = False
    End Sub

    Private Sub udteDoDatuma_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles udteDoDatuma.GotFocus
        udteDoDatuma.SelectAll()
    End Sub

    Private Sub udteOdDatuma_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles udteOdDatuma.GotFocus
        udteOdDatuma.SelectAll()
    End Sub

    ''' <summary>
    ''' Enter in the amount field tabs out, so the value is validated. It then makes the toolbar the
    ''' main menu bar and sends F10, which activates the main menu, so saving can go on from the
    ''' keyboard.
    ''' </summary>
    Private Sub unueIznos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles unueIznos.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            SendKeys.Send("{TAB}")
            System.Windows.Forms.Application.DoEvents()
            Me.ultraToolbarsManager1.Toolbars(0).IsMainMenuBar = True
            System.Windows.Forms.Application.DoEvents()
            SendKeys.Send("{F10}")
        End If

    End Sub

End Class
End Namespace
