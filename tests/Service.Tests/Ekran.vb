''' <summary>
''' Answers the modal windows a Servis screen opens, from a timer: picks the newest run in the run
''' picker, types Datoteka into the file dialog, Pojam into the prompt, and closes any other window
''' (a message) with Odgovor, keeping its caption; windows of type Ostavi, which a test drives itself, it leaves.
''' </summary>
Friend Class Ekran
    Implements IDisposable

    Public ReadOnly Poruke As New List(Of String)
    Public Odgovor As DialogResult = DialogResult.Yes
    Public Datoteka As String
    Public Pojam As String
    Public Ostavi As Type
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
        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.Visible AndAlso x.GetType() IsNot Ostavi).ToList()
            If TypeOf f Is NetAdvantage.frmPregledObracuna Then
                Klikni(f, "&Odaberi")
            ElseIf TypeOf f Is NetAdvantage.frmUnosPojma Then
                CType(f, NetAdvantage.frmUnosPojma).UneseniPojam = Pojam
                f.Close()
            ElseIf Datoteka IsNot Nothing AndAlso Svi(f).OfType(Of ComboBox)().Any() Then
                ' the file dialog: the name typed into its file name box, then Open
                Svi(f).OfType(Of ComboBox)().Last(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = Datoteka
                Svi(f).OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "Open").PerformClick()
            Else
                ' a message: its caption and (Mono's message box keeps it in a field) its text
                Dim tekst = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Poruke.Add(f.Text & ": " & If(tekst Is Nothing, "", CStr(tekst.GetValue(f))))
                f.DialogResult = Odgovor
            End If
        Next
    End Sub

    Public Shared Function Svi(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Svi(x)))
    End Function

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
