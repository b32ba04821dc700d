''' <summary>
''' A form that fills a dataset of averages for a date range and an hour count, and saves the grid
''' bound to it as an Excel file. Ispis is the single routine that runs the query, reached from F4,
''' Button1 and a toolbar-tool handler. The m_bAkcijaUTijeku flag blocks a second run while the
''' first is still pumping messages. Load points the adapter at cnn, but each Ispis call rebinds it
''' to a fresh connection. Closing clears a flag on the MDI parent form.
''' </summary>
Public Class frmProsjek

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private max As Decimal
    Private cnn As New SqlClient.SqlConnection
    ''' <summary>
    ''' Set only while Ispis runs. Ispis calls DoEvents, which lets F4 or a click arrive mid-run, so
    ''' this flag stops a nested second run.
    ''' </summary>
    Private m_bAkcijaUTijeku As Boolean

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        ' Only key-down messages are handled. F4 and Escape are consumed by returning True, and
        ' every other key goes to the base class.
        If (msg.Msg = Win32.WM_KEYDOWN) Or (msg.Msg = Win32.WM_SYSKEYDOWN) Then
            Select Case keyData
                Case Keys.F4
                    Ispis()
                    Return True
                Case Keys.Escape
                    Close()
                    Return True
                Case Else
                    Return MyBase.ProcessCmdKey(msg, keyData)
            End Select
        End If
    End Function

    Private Sub ultraToolbarsManager2_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        Select Case e.Tool.Key
            Case "Ispisi"
                Ispis()
            Case "Zatvori"
                Close()
        End Select
    End Sub

    Private Sub frmIspisRadnik_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddHandler DATUMOBRACUNASTAZA.KeyPress, AddressOf PretvoriEnterUTab
        AddHandler datumdo.KeyPress, AddressOf PretvoriEnterUTab
        cnn.ConnectionString = g_sCnnString
        Dim config As ZalbeNex.Configuration = New ZalbeNex.Configuration
        da.SelectCommand.Connection = cnn
        ' Day 0 means the last day of the previous month, so month+1 with day 0 gives the last day
        ' of the current month. For example, in February of a leap year this yields the 29th. In
        ' December, month 13 rolls into January of the next year, so the result is 31 December.
        datumdo.Value = DateSerial(Year(Today), Month(Today) + 1, 0)
        ' Defaults the start date to the 29th of the month three months back. DateSerial rolls an
        ' overflowing day forward, so a non-leap February gives 1 March.
        DATUMOBRACUNASTAZA.Value = DateSerial(Year(Today.AddMonths(-3)), Month(Today.AddMonths(-3)), 29)
    End Sub

    Public Sub Ispis()
        If m_bAkcijaUTijeku Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Dim ofrmStatus As frmStatus = New frmStatus
        Try
            m_bAkcijaUTijeku = True
            ofrmStatus.lblStatus.Text = "Priprema izvještaja u tijeku..."
            ofrmStatus.Show()
            ' Lets the status form paint before the Fill call blocks the UI thread.
            System.Windows.Forms.Application.DoEvents()
            Dim lcnn As New System.Data.SqlClient.SqlConnection
            Dim config As ZalbeNex.Configuration = New ZalbeNex.Configuration
            lcnn.ConnectionString = ZalbeNex.Configuration.ConnectionString
            ' Replaces the cnn binding made in Load. Fill opens and closes a closed connection by
            ' itself, so no explicit Open is needed.
            da.SelectCommand.Connection = lcnn

            da.SelectCommand.Parameters("@DATUM1").Value = DATUMOBRACUNASTAZA.Value
            da.SelectCommand.Parameters("@DATUM2").Value = datumdo.Value
            da.SelectCommand.Parameters("@BROJSATI").Value = UltraNumericEditor1.Value
            ' Without this, rows from earlier runs would pile up in the table.
            DsProsjek1.prosjek.Clear()
            ' A query error is only shown in a message box. The table then stays empty and the
            ' label below is left unchanged.
            Try
                da.Fill(DsProsjek1, "PROSJEK")
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            If DsProsjek1.prosjek.Rows.Count > 0 Then
                ' The month count is taken from the first row alone.
                Label2.Text = "Broj mjeseci za koji je izračunat prosjek: " & CStr(DsProsjek1.prosjek.Rows(0)("brojmjeseci"))
            End If
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("Neočekivana greška: " & ex.Message, "Greška", MessageBoxButtons.OK)
        Finally
            ' Runs even after an error, so the status form, the re-entry flag and the cursor are
            ' always restored.
            If Not (ofrmStatus Is Nothing) Then
                ofrmStatus.Close()
            End If
            m_bAkcijaUTijeku = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub chkNeaktivni_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = Chr(Keys.Return) Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
            System.Windows.Forms.Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Turns Enter into Tab so focus moves to the next control.
    ''' </summary>
    Private Sub PretvoriEnterUTab(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = Chr(Keys.Return) Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub Kontrola_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        ' This is a late-bound call on Object, so it works for any control that exposes SelectAll.
        sender.SelectAll()
    End Sub

    Private Sub GroupBox3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub frmProsjek_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' A non-modal instance is cast to an MDI child of frmMain, and the parent's open-flag for
        ' this form is cleared so the form can be opened again.
        If Not Me.Modal Then
            CType(Me.MdiParent, NetAdvantage.frmMain).m_bfrmProsjek = False
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Ispis()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim saveFileDialog1 As New SaveFileDialog
        saveFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        saveFileDialog1.Filter = "Excel datoteke (*.xls)|*.xls|All files (*.*)|*.*"

        ' The suggested file name carries the month count. For example, brojmjeseci 3 gives
        ' "Prosjek_elemenata_Mjeseci_3.xls".
        If DsProsjek1.prosjek.Rows.Count > 0 Then
            Label2.Text = "Broj mjeseci za koji je izračunat prosjek: " & DsProsjek1.prosjek.Rows(0)("brojmjeseci")
            saveFileDialog1.FileName = "Prosjek_elemenata_" & "Mjeseci_" & DsProsjek1.prosjek.Rows(0)("brojmjeseci") & ".xls"
        Else
            saveFileDialog1.FileName = "Prosjek_elemenata_" + "Mjeseci.xls"
        End If

        saveFileDialog1.RestoreDirectory = True

        If saveFileDialog1.ShowDialog() = DialogResult.OK Then
            ' The export writes out the grid's contents, not the dataset directly.
            UltraGridExcelExporter1.Export(UltraGrid1, saveFileDialog1.FileName)
        End If
    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub
End Class
