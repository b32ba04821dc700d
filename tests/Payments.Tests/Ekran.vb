Imports System.Reflection
Imports NetAdvantage

''' <summary>
''' Drives the order screen as a user does: it opens as an MDI child of nothing (shown plain), the
''' run is chosen through the "Odaberi" button of the run field and the run picker, and the
''' actions are the buttons of the right-hand bar. Modal windows that open meanwhile are answered
''' by a timer through <see cref="Odgovor"/>; what they said is kept in <see cref="Poruke"/>.
''' </summary>
Friend Class Ekran
    Implements IDisposable

    Public ReadOnly Forma As New frmVirmaniNEWCONCEPTNEWCONCEPT
    Public ReadOnly Poruke As New List(Of String)
    ''' <summary>Answers a modal window; returns False to leave it to the default (Cancel/No, closed).</summary>
    Public Odgovor As Func(Of Form, Boolean) = Function(f) False
    Private ReadOnly m_Timer As New Timer With {.Interval = 100}
    Private ReadOnly m_Vidjeni As New HashSet(Of Form)

    Public Sub New()
        AddHandler m_Timer.Tick, AddressOf Tick
        ' As the program's Sub Main: an error of a window's message loop is reported, not fatal.
        AddHandler Application.ThreadException, AddressOf Greska
        m_Timer.Start()
        Forma.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Mono fires a timer again only after its Tick returns, so a window opened by an answer (a
    ''' modal one in turn) would block it: each answer is posted to run after the Tick.
    ''' </summary>
    Private Sub Tick(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f Is Forma OrElse Not f.Visible OrElse Not m_Vidjeni.Add(f) Then Continue For
            f.BeginInvoke(New MethodInvoker(Sub() Odgovori(f)))
        Next
    End Sub

    Private Sub Odgovori(f As Form)
        If TypeOf f Is frmPregledObracuna Then
            Dim grid = f.Controls.OfType(Of DataGridView)().Single()
            grid.CurrentCell = grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("IDOBRACUN").Value) = Obracun.Sifra).Cells(0)
            f.Controls.OfType(Of Button)().First(Function(b) b.Text = "&Odaberi").PerformClick()
            Return
        End If
        If Tekst(f).Contains("već prethodno stvoreni") Then
            ' The run's orders exist from an earlier test: made again from the run, as offered.
            f.DialogResult = DialogResult.Yes
            Return
        End If
        Try
            If Odgovor(f) Then Return
        Catch ex As Exception
            Poruke.Add("Odgovor: " & ex.ToString())
        End Try
        Poruke.Add(f.GetType().Name & ": " & f.Text & ": " & Tekst(f))
        If f.Modal Then f.DialogResult = DialogResult.Cancel Else f.Close()
    End Sub

    ''' <summary>The texts a window shows: its controls' and, for the message box that draws its own text, its string fields.</summary>
    Public Shared Function Tekst(f As Form) As String
        Dim s = String.Join(" ", f.Controls.Cast(Of Control)().Select(Function(c) c.Text))
        For Each fi In f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic)
            If fi.FieldType Is GetType(String) Then s &= " " & CStr(fi.GetValue(f))
        Next
        Return s.Trim()
    End Function

    ''' <summary>Clicks the button of a window with this name (or, for the forms that name none, this text).</summary>
    Public Shared Sub Klikni(f As Form, ime As String)
        CType(Potomci(f).First(Function(c) TypeOf c Is Button AndAlso (c.Name = ime OrElse c.Text = ime)), Button).PerformClick()
    End Sub

    ''' <summary>Answers Mono's folder browser (a dialog form of the FolderBrowserDialog) with the folder.</summary>
    Public Shared Function OdaberiMapu(f As Form, mapa As String) As Boolean
        Dim vlasnik = f.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic)
        If vlasnik Is Nothing OrElse Not TypeOf vlasnik.GetValue(f) Is FolderBrowserDialog Then Return False
        CType(vlasnik.GetValue(f), FolderBrowserDialog).SelectedPath = mapa
        f.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
        Return True
    End Function

    Public Sub OdaberiObracun()
        Kontrola("sifraobracuna").Controls.OfType(Of Button)().Single().PerformClick()
        Application.DoEvents()
    End Sub

    Public Sub Klik(tekst As String)
        Potomci(Kontrola("UltraExplorerBar2")).OfType(Of Button)().First(Function(x) x.Text = tekst).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Double-clicks an order's row in its first cell as X delivers it: each press goes to the control on top there (the
    ''' grid, or the cell editor that the first press opened), and a second press on the same control is a double-click.
    ''' </summary>
    Public Sub Dvoklik(red As Integer)
        Dim grid = Potomci(Forma).OfType(Of Infragistics.Win.UltraWinGrid.UltraGrid)().Single()
        Dim celija = grid.GetCellDisplayRectangle(0, red, True)
        Dim tocka = grid.PointToScreen(New Drawing.Point(celija.X + 5, celija.Y + 5))
        Cursor.Position = tocka ' the WinForms grid on Mono takes the double-clicked cell from the pointer
        Dim prvi As Control = Nothing
        For Each poruka In {&H201, &H203} ' WM_LBUTTONDOWN, WM_LBUTTONDBLCLK
            Dim c As Control = grid
            Do While c.GetChildAtPoint(c.PointToClient(tocka), GetChildAtPointSkip.Invisible) IsNot Nothing
                c = c.GetChildAtPoint(c.PointToClient(tocka), GetChildAtPointSkip.Invisible)
            Loop
            Mis(c, tocka, If(c Is prvi, poruka, &H201), 1)
            Mis(c, tocka, &H202, 0) ' WM_LBUTTONUP
            prvi = c
        Next
        Application.DoEvents()
    End Sub

    Private Shared Sub Mis(c As Control, tocka As Drawing.Point, poruka As Integer, tipke As Integer)
        Dim p = c.PointToClient(tocka)
        Dim m = Message.Create(c.Handle, poruka, New IntPtr(tipke), New IntPtr(p.Y << 16 Or p.X))
        GetType(Control).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, New Object() {m})
    End Sub

    Public ReadOnly Property Virmani As DataTable
        Get
            Return CType(Potomci(Forma).OfType(Of Infragistics.Win.UltraWinGrid.UltraGrid)().Single().DataSource, DataSet).Tables("VIRMANI")
        End Get
    End Property

    Public Function Kontrola(ime As String) As Control
        Return Potomci(Forma).First(Function(c) c.Name = ime)
    End Function

    Public Shared Function Potomci(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Potomci(x)))
    End Function

    Private Sub Greska(sender As Object, e As Threading.ThreadExceptionEventArgs)
        Poruke.Add("Greška: " & e.Exception.ToString())
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        RemoveHandler Application.ThreadException, AddressOf Greska
        m_Timer.Stop()
        Forma.Dispose()
    End Sub
End Class
