Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Windows.Forms

''' <summary>
''' Answers the modal windows a report screen opens, from a timer: picks the first (newest) run in
''' the run picker, keeps the report each preview shows and closes it, and keeps the text of any
''' other window (a message) and closes it with the answer given.
''' </summary>
Friend Class Dijalozi
    Implements IDisposable

    Public ReadOnly Izvjestaji As New List(Of ReportDocument)
    Public ReadOnly Poruke As New List(Of String)
    Public Odgovor As DialogResult = DialogResult.OK
    ''' <summary>What a folder or file dialog answers with.</summary>
    Public Putanja As String
    Private ReadOnly m_oTimer As New Timer With {.Interval = 100}

    Public Sub New()
        ' Mono's file dialog starts in the desktop folder when the program's (Windows) folder is missing
        ' and takes no name while the folder it shows does not exist, as on a fresh machine.
        IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop))
        AddHandler m_oTimer.Tick, AddressOf Tick
        AddHandler Application.ThreadException, AddressOf Greska
        m_oTimer.Start()
    End Sub

    Private Sub Tick(sender As Object, e As EventArgs)
        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.Visible).ToList()
            If TypeOf f Is NetAdvantage.frmPregledObracuna Then
                Svi(f).OfType(Of Button)().First(Function(b) b.Text = "&Odaberi").PerformClick()
            ElseIf f.GetType().GetField("owner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) IsNot Nothing Then
                Dim dijalog = f.GetType().GetField("owner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
                If TypeOf dijalog Is FolderBrowserDialog Then
                    CType(dijalog, FolderBrowserDialog).SelectedPath = Putanja
                    f.DialogResult = DialogResult.OK
                End If
                If TypeOf dijalog Is FileDialog Then
                    ' Mono's file dialog takes the name typed into its box and its open button.
                    Dim polje = Function(n As String) CType(GetType(FileDialog).GetField(n, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dijalog), Control)
                    polje("fileNameComboBox").Text = Putanja
                    CType(polje("openSaveButton"), Button).PerformClick()
                End If
            ElseIf TypeOf f Is NetAdvantage.frmPregledIzvjestaja Then
                Izvjestaji.Add(CType(Svi(f).OfType(Of CrystalReportViewer)().Single().ReportSource, ReportDocument))
                f.Close()
            Else
                ' Mono's message box draws its text itself and keeps it in a field.
                Dim tekst = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Poruke.Add(f.Text & ": " & If(tekst IsNot Nothing, CStr(tekst.GetValue(f)), String.Join(" ", Svi(f).Select(Function(c) c.Text))))
                f.DialogResult = Odgovor
            End If
        Next
    End Sub

    Public Shared Function Svi(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Svi(x)))
    End Function

    ''' <summary>Clicks the button (or explorer-bar item) with this caption.</summary>
    Public Shared Sub Klikni(f As Control, tekst As String)
        Svi(f).OfType(Of Button)().First(Function(b) b.Text = tekst).PerformClick()
    End Sub

    Private Sub Greska(sender As Object, e As Threading.ThreadExceptionEventArgs)
        Poruke.Add(e.Exception.ToString())
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        RemoveHandler Application.ThreadException, AddressOf Greska
        m_oTimer.Dispose()
    End Sub
End Class
