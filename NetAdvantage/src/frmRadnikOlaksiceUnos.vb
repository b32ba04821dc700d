' A dialog that edits one row of a caller's data view, passed in as _drv, by binding four controls
' to that row's columns. Typing or picking a code looks it up in a locally loaded lookup dataset
' and copies the matching name and amount into the row. Saving first checks that the code is not
' empty, then commits the row and asks _CallerForm to persist it. Cancelling, and also every
' close, discards the row edit and rejects pending changes on the caller's dvOlaksice table. _drv
' and _CallerForm must be set before the form loads, because Load and every save or close
' dereference them.
Imports Infragistics.Win.UltraWinToolbars

Public Class frmRadnikOlaksiceUnos

    Inherits System.Windows.Forms.Form

#Region " Member variables "
    Public _vrsta As String
    Public _dv As DataView
    ''' <summary>
    ''' The row view being edited; all bindings and lookups write through it.
    ''' </summary>
    Public _drv As DataRowView
    ''' <summary>
    ''' Supplies the persisting call used by Spremi and the table whose changes Zatvori rejects.
    ''' </summary>
    Public _CallerForm As NetAdvantage.cfrmRADNIKWorkWith
#End Region

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#End Region

    ''' <summary>
    ''' The lookup data is filled before the bindings are added, so a code that arrives through
    ''' binding can be resolved by ucboSifra_TextChanged.
    ''' </summary>
    Private Sub frmRadnikOlaksiceUnos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        NapuniOlaksice()

        ucboSifra.DataBindings.Add("Text", _drv, "ZADOLAKSICEIDOLAKSICE")
        lblNaziv.DataBindings.Add("Text", _drv, "ZADOLAKSICENAZIVOLAKSICE")
        lblIznos.DataBindings.Add("Text", _drv, "ZADOLAKSICEIZNOSOLAKSICE")
        txtPoziv.DataBindings.Add("Text", _drv, "POZIVNABROJZADISKETU")

        Me.ucboSifra.Select()
    End Sub

    ''' <summary>
    ''' Clearing before Fill keeps repeated reloads, such as the one after the selection dialog,
    ''' from piling rows onto earlier ones.
    ''' </summary>
    Private Sub NapuniOlaksice()
        Dim da As New ZalbeNex.OLAKSICEDataAdapter
        Me.OlaksiceDataSet1.Clear()

        da.Fill(Me.OlaksiceDataSet1)
    End Sub

    ''' <summary>
    ''' Only key-down messages are examined. F3 saves and Escape cancels, and each closes only on
    ''' success; otherwise the key falls through to normal processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If msg.Msg = Win32.WM_KEYDOWN Or msg.Msg = Win32.WM_SYSKEYDOWN Then
            Select Case keyData
                Case Keys.F3
                    If Spremi() Then
                        Me.Close()
                        Return True
                    End If
                Case Keys.Escape
                    If Zatvori() Then
                        Me.Close()
                        Return True
                    End If
            End Select
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function

    ''' <summary>
    ''' Known tool keys close only when their action returns True; any other tool key closes the
    ''' form directly.
    ''' </summary>
    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles ultraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "spremi"
                If Not Spremi() Then Exit Sub
            Case "zatvori"
                If Not Zatvori() Then Exit Sub
        End Select
        Me.Close()
    End Sub

    Private Function Spremi() As Boolean

        ' Moving focus away and back pushes the code control's pending text into its binding
        ' before validation reads it.
        btnFocus.Focus()
        ucboSifra.Focus()

        If Not ProvjeraPrijeSpremanja() Then
            Return False
        End If

        Try

            _drv.EndEdit()

            ' Pending UI messages are processed so the committed row is settled before the caller
            ' saves.
            Application.DoEvents()

            ' A False result from the caller is reported as the code already being assigned to the
            ' current worker.
            If Not _CallerForm.SpremiDonjeGridove(False) Then
                Me.ultraToolbarsManager1.Toolbars(0).Tools(0).IsActiveTool = False
                Dim poruka As String = ""
                poruka &= vbCrLf & "- upisana šifra elementa je već zadužena za trenutnog radnika"
                MessageBox.Show("Prije spremanja podataka, ispravite unos:" & poruka, "Spremi", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ucboSifra.Select()
                Return False
            End If
            Return True

        Catch ex As Exception

            Me.ultraToolbarsManager1.Toolbars(0).Tools(0).IsActiveTool = False
            ' An exception message containing "unique" past its first character is reported as a
            ' duplicate code; any other error is shown with its text.
            If ex.Message.IndexOf("unique") > 0 Then
                Dim poruka As String = ""
                poruka &= vbCrLf & "- upisana šifra olakšice je već zadužena za trenutnog radnika"

                MessageBox.Show("Prije spremanja podataka, ispravite unos:" & poruka, "Spremi", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ucboSifra.Select()
            Else
                MessageBox.Show("Došlo je do greške prilikom pokušaja spremanje podataka!" & vbCrLf & "Opis greške: " & ex.Message, "Spremi", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
            Return False
        End Try

    End Function

    ''' <summary>
    ''' The only check is a non-blank code. Failures are gathered into one message, shown, and
    ''' returned as False.
    ''' </summary>
    Private Function ProvjeraPrijeSpremanja() As Boolean
        Dim poruka As String

        If Me.ucboSifra.Text.Trim = "" Then
            poruka &= vbCrLf & "- polje 'šifra olakšice' je obvezno za unos"
            ProvjeraPrijeSpremanja = True
        End If

        If poruka <> "" Then Me.ultraToolbarsManager1.Toolbars(0).Tools(0).IsActiveTool = False

        If poruka <> "" Then
            MessageBox.Show("Prije spremanja podataka, ispravite unos:" & poruka, "Spremi", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Errors during discard are ignored, and the result is True so that closing always proceeds.
    ''' </summary>
    Private Function Zatvori() As Boolean
        Try
            _drv.CancelEdit()
            _CallerForm.dvOlaksice.Table.RejectChanges()
        Catch ex As Exception

        End Try

        Return True
    End Function

    ''' <summary>
    ''' Only integer text is used, which keeps other text out of the filter expression. For example,
    ''' "12" runs Select("IDOLAKSICE = 12"), and the first match's NAZIVOLAKSICE and IZNOSOLAKSICE
    ''' go into the current row. Blank, non-integer or unmatched text sets the name to "" and the
    ''' amount to 0.
    ''' </summary>
    Private Sub ucboSifra_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucboSifra.TextChanged

        Dim drArrayOlaksice() As DataRow
        If ucboSifra.Text.Trim <> "" Then
            If VGHelper.DBFunkcije.IsInteger(ucboSifra.Text.Trim) Then drArrayOlaksice = Me.OlaksiceDataSet1.tableOLAKSICE.Select("IDOLAKSICE = " & ucboSifra.Text.Trim)
        End If

        Dim uspjesnoUzetElement As Boolean

        If Not drArrayOlaksice Is Nothing AndAlso drArrayOlaksice.Length > 0 Then
            Me.BindingContext(_drv).Current("ZADOLAKSICENAZIVOLAKSICE") = drArrayOlaksice(0)("NAZIVOLAKSICE")
            Me.BindingContext(_drv).Current("ZADOLAKSICEIZNOSOLAKSICE") = drArrayOlaksice(0)("IZNOSOLAKSICE")
            uspjesnoUzetElement = True
        End If

        ' Ako nije uspješno uzet element, sve na prazno
        If Not uspjesnoUzetElement Then
            Me.BindingContext(_drv).Current("ZADOLAKSICENAZIVOLAKSICE") = ""
            Me.BindingContext(_drv).Current("ZADOLAKSICEIZNOSOLAKSICE") = 0
        End If
        ' Mono's bindings to the row view miss changes made on the row itself: show them (the
        ' code being typed keeps its text).
        For Each b As Binding In Me.BindingContext(_drv).Bindings
            If b.Control IsNot sender Then b.ReadValue()
        Next

    End Sub

    ''' <summary>
    ''' Opens the list in row-selection mode with adding allowed. The lookup is reloaded afterwards
    ''' so entries added there resolve, and the chosen row's IDOLAKSICE becomes the code.
    ''' </summary>
    Private Sub SelectOLAKSICE()
        Dim fid As New NetAdvantage.OLAKSICEWorkWith
        fid.WorkWithController = New NetAdvantage.WorkWithController
        fid.WorkWithController.SelectRow = True
        fid.WorkWithController.AddTasks = True

        fid.ShowDialog()

        NapuniOlaksice()

        If Not fid.WorkWithController.KeysRow Is Nothing Then
            ucboSifra.Value = fid.WorkWithController.KeysRow("IDOLAKSICE")
        End If
        fid.Dispose()
    End Sub

    Private Sub ucboSifra_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles ucboSifra.EditorButtonClick
        SelectOLAKSICE()
    End Sub

    Private Sub ucboSifra_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucboSifra.GotFocus
        ' An empty code field opens its dropdown as soon as it gains focus.
        If Me.ucboSifra.Text.Trim = "" Then ucboSifra.ToggleDropdown()
    End Sub

    Private Sub SelektirajPolje_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.SelectAll()
    End Sub

    Private Sub PretvoriEnterUTab_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Ako je pritisnut enter
        If e.KeyChar = ControlChars.Cr Then
            ' prebaci na sljedeće polje
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Zatvori runs on every close, including the close that follows a successful save.
    ''' </summary>
    Private Sub frmRadnikOlaksiceUnos_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Zatvori()
        ' Mono validates every field before a modal dialog closes (Windows does not): an empty code is no
        ' number for the row's code column, and the dialog would stay open.
        e.Cancel = False
    End Sub

    Private Sub btnFocus_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFocus.GotFocus

    End Sub

    ''' <summary>
    ''' Enter in the code field moves focus two stops forward in tab order.
    ''' </summary>
    Private Sub ucboSifra_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ucboSifra.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            SendKeys.Send("{TAB}")
            SendKeys.Send("{TAB}")
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Enter here tabs out of the field, then makes the first toolbar the main menu bar and sends
    ''' F10 so the keyboard reaches the toolbar. DoEvents lets each step take effect before the
    ''' next.
    ''' </summary>
    Private Sub txtPoziv_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPoziv.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            SendKeys.Send("{TAB}")
            System.Windows.Forms.Application.DoEvents()
            ultraToolbarsManager1.Toolbars(0).IsMainMenuBar = True
            System.Windows.Forms.Application.DoEvents()
            SendKeys.Send("{F10}")
        End If
    End Sub
End Class
