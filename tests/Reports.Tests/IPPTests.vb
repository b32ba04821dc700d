Imports NetAdvantage

''' <summary>Obrazac IPP: the month's crisis-tax items summed on the form (first F4) and printed (second).</summary>
<Collection("UI")>
Public Class IPPTests

    ''' <summary>
    ''' Inserts two crisis-tax items dated in month 10 and expects the form's first F4 to count and
    ''' sum only the one with a tax amount (1 item, base 3000, tax 60), leaving out the zero-tax
    ''' item. The second F4 must then produce a single rptIPP and no message.
    ''' </summary>
    <Fact>
    Public Sub IPPZbrajaKrizniPorezMjesecaIIdeUIspis()
        ' Obracun.Baza() builds the catalog on first use and points the program at it, so the rows
        ' below land where frmIPP reads.
        Using cn As New SqlConnection(Obracun.Baza())
            cn.Open()
            ' Each array holds employee id, net and tax, in that order. This maps to @radnik =
            ' s(0), @neto = s(1) and @iznos = s(2). The rows carry ObracunID 'IPP', not the
            ' catalog's run Id.
            For Each s As Object() In {New Object() {1, 3000D, 60D}, New Object() {2, 1000D, 0D}}
                Dim cmd As New SqlCommand("INSERT INTO KrizniPorezStavke (DatumIsplate, KrizniPorezStavkaIznos, KrizniPorezStavkaNeto, ObracunID, RadnikID) " &
                                          "VALUES (@datum, @iznos, @neto, 'IPP', @radnik)", cn)
                ' A VB date literal is month/day/year, so this is 15 October 2026, the month set
                ' as "10" on the form below.
                cmd.Parameters.AddWithValue("@datum", #10/15/2026#)
                cmd.Parameters.AddWithValue("@iznos", s(2))
                cmd.Parameters.AddWithValue("@neto", s(1))
                cmd.Parameters.AddWithValue("@radnik", s(0))
                cmd.ExecuteNonQuery()
            Next
        End Using
        Using d As New Dijalozi, f As New frmIPP
            f.Show()
            ' Controls.Find searches nested containers. The cast to Object makes Value a
            ' late-bound call, because the concrete control type is not referenced here.
            CType(f.Controls.Find("mjesecobracuna", True)(0), Object).Value = "10"
            Dijalozi.Klikni(f, "F4 - &Ispis")
            ' Reads a named control's Value late-bound and converts it to Decimal, so the four
            ' fields can be compared as one array.
            Dim polje = Function(n As String) CDec(CType(f.Controls.Find(n, True)(0), Object).Value)
            ' The expected values are 1 item, base 3000 and tax 60. Only the first inserted row
            ' counts, because the second has tax 0.
            Assert.Equal({1D, 3000D, 60D, 1D}, {polje("numPlacaBroj"), polje("numPlacaOsnov"), polje("numPlacaPorez"), polje("numUKBroj")})
            Dijalozi.Klikni(f, "F4 - &Ispis")
            Assert.Empty(d.Poruke)
            Dim r = Assert.IsType(Of rptIPP)(d.Izvjestaji.Single())
            ' The OIB parameter comes from the company row (OIBKORISNIK) that Obracun.Napravi
            ' writes into KORISNIK.
            Assert.Equal("98765432106", r.ParameterValues.First(Function(p) p.Key = "OIB").Value)
            Assert.Equal(1D, CDec(r.ParameterValues.First(Function(p) p.Key = "BROJ_UK").Value))
        End Using
    End Sub

    ''' <summary>
    ''' Month 13 makes F4 show a message. Escape, sent afterwards to whatever holds the keyboard,
    ''' must close the form, and the message must stay the only one.
    ''' </summary>
    <Fact>
    Public Sub EscZatvaraIPPNakonPorukeONeispravnomMjesecu()
        Using d As New Dijalozi, f As New frmIPP
            f.Show()
            CType(f.Controls.Find("mjesecobracuna", True)(0), Object).Value = "13"
            Dijalozi.Klikni(f, "F4 - &Ispis")
            ' Esc ide kamo ga Mono šalje: prozoru koji drži tipkovnicu.
            Dim tipke = Control.FromHandle(CType(GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUI").GetMethod("GetFocus", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic).Invoke(Nothing, Nothing), IntPtr))
            Assert.True(tipke IsNot Nothing AndAlso f.Contains(tipke), "tipkovnicu nakon poruke ne drži polje obrasca")
            ' &H100 is WM_KEYDOWN. PreProcessMessage runs the normal key preprocessing, and the
            ' test expects the form to end up disposed.
            tipke.PreProcessMessage(Message.Create(tipke.Handle, &H100, New IntPtr(Keys.Escape), IntPtr.Zero))
            Assert.True(f.IsDisposed)
            Assert.Single(d.Poruke)
        End Using
    End Sub

    <Fact>
    Public Sub MjesecIspravljenNakonPorukeIdeUIspis()
        ' The call only makes sure the catalog exists and the program's connection is set.
        Obracun.Baza()
        Using d As New Dijalozi, f As New frmIPP
            f.Show()
            Dim mjesec = CType(f.Controls.Find("mjesecobracuna", True)(0), Object)
            mjesec.Value = "13"
            Dijalozi.Klikni(f, "F4 - &Ispis")
            ' The month corrected after the message: the first F4 (the sums) again, then the print of that month.
            mjesec.Value = "10"
            Dijalozi.Klikni(f, "F4 - &Ispis")
            ' After the correction, this F4 only recomputes the sums, so no report may exist yet.
            Assert.Empty(d.Izvjestaji)
            Dijalozi.Klikni(f, "F4 - &Ispis")
            ' The single report must carry the corrected month "10" as its MJESEC parameter.
            Assert.Equal("10", Assert.Single(d.Izvjestaji).ParameterValues.First(Function(p) p.Key = "MJESEC").Value)
        End Using
    End Sub

    ''' <summary>
    ''' Builds a small executable whose Main calls NeispravanMjesecCetiriPuta and runs it under mono
    ''' as a separate process. Collecting undisposed forms happens there, and only the exit code
    ''' reaches this test.
    ''' </summary>
    <Fact>
    Public Sub ZatvoreniIPPSPorukomNeRusiProgramKadGaSkupljacZavrsi()
        ' A process of its own that runs NeispravanMjesecCetiriPuta; Mono reads ZalbeNexProg.exe.config as it loads the program.
        Dim mapa = AppDomain.CurrentDomain.BaseDirectory
        ' Save access lets the dynamic assembly be written to disk, in the test's base directory
        ' next to the assemblies it calls into.
        Dim sklop = AppDomain.CurrentDomain.DefineDynamicAssembly(New Reflection.AssemblyName("IPPProces"), Reflection.Emit.AssemblyBuilderAccess.Save, mapa)
        Dim tip = sklop.DefineDynamicModule("IPPProces", "IPPProces.exe").DefineType("Start")
        Dim main = tip.DefineMethod("Main", Reflection.MethodAttributes.Public Or Reflection.MethodAttributes.Static, Nothing, Type.EmptyTypes)
        Dim il = main.GetILGenerator()
        ' Main's body is just a call to the public shared method followed by ret.
        il.Emit(Reflection.Emit.OpCodes.Call, GetType(IPPTests).GetMethod(NameOf(NeispravanMjesecCetiriPuta)))
        il.Emit(Reflection.Emit.OpCodes.Ret)
        ' CreateType must come before Save. SetEntryPoint makes the saved file start at Main.
        tip.CreateType() : sklop.SetEntryPoint(main) : sklop.Save("IPPProces.exe")
        Using p = Process.Start(New ProcessStartInfo("mono", "IPPProces.exe") With {.WorkingDirectory = mapa, .UseShellExecute = False})
            ' WaitForExit returns False after 120000 ms (two minutes), which fails the test. A
            ' crash or hang in the child process shows up as a non-zero code or a timeout.
            Assert.True(p.WaitForExit(120000))
            Assert.Equal(0, p.ExitCode)
        End Using
    End Sub

    ''' <summary>Opens the form as the menu does (New, ShowDialog, never disposed), F4 on month 13 shows the message, closes it; four times, with other work between (the collector runs), then collects.</summary>
    Public Shared Sub NeispravanMjesecCetiriPuta()
        ' Ticks every 100 ms on the UI thread, including inside modal loops. Each tick sets
        ' DialogResult on every modal form other than frmIPP, which closes the month message.
        Dim poruka As New Timer With {.Interval = 100}
        AddHandler poruka.Tick, Sub() Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso Not TypeOf x Is frmIPP).ToList().ForEach(Sub(x) x.DialogResult = DialogResult.OK)
        poruka.Start()
        For i = 1 To 4
            Dim f As New frmIPP
            ' Runs once the dialog is visible. It sets month 13 and presses F4, while the timer
            ' dismisses the message. It then closes the form so ShowDialog returns.
            AddHandler f.Shown, Sub()
                                    CType(f.Controls.Find("mjesecobracuna", True)(0), Object).Value = "13"
                                    Dijalozi.Klikni(f, "F4 - &Ispis")
                                    f.Close()
                                End Sub
            ' Blocks until the Shown handler closes the form. The form is never disposed, so only
            ' the collector and finalizers clean it up.
            f.ShowDialog()
            ' Allocates 20000 arrays of 51 elements each (New Object(50) has indices 0 to 50). The
            ' churn lets the collector run between rounds.
            For k = 1 To 20000 : Dim o = New Object(50) {} : Next
        Next
        ' WaitForPendingFinalizers makes the forms' finalizers run before Main returns, so any
        ' failure in them shows in the exit code.
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

End Class
