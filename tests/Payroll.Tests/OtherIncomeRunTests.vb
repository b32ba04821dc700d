Imports System.Reflection

''' <summary>
''' The other-income run screen (frmObracunDD) on the catalog of <see cref="PayrollScreen.CreateCatalog"/>.
''' The menu item "Obračun drugog dohotka" only says "Opcija u izradi!", so the screen is opened here as
''' an MDI child of frmMain. The run picker that opens with it is cancelled; message boxes are answered No
''' and kept in <see cref="Dialogs"/>.
''' </summary>
<Collection("UI")>
Public Class OtherIncomeRunTests

    Private NotInheritable Class Screen
        Implements IDisposable

        Public ReadOnly Main As NetAdvantage.frmMain
        Public ReadOnly Form As NetAdvantage.frmObracunDD
        Public ReadOnly Dialogs As New List(Of String)
        Private ReadOnly answer As New Timer With {.Interval = 100}
        Private ReadOnly answered As New HashSet(Of Form)

        Public Sub New(connection As String)
            VGHelper.Config.Save_Config_Parameter("ConnectionString", connection)
            System.Configuration.ConfigurationManager.RefreshSection("appSettings")
            AddHandler answer.Tick, AddressOf Answer_Tick
            answer.Start()
            Main = New NetAdvantage.frmMain
            Main.Show()
            ZalbeNex.Configuration.ConnectionString = connection
            GetType(NetAdvantage.frmMain).Assembly.GetType("NetAdvantage.modGlobal").GetField("g_sCnnString").SetValue(Nothing, connection)
            Form = New NetAdvantage.frmObracunDD With {.MdiParent = Main}
            Form.Show()
            Application.DoEvents()
            Dialogs.Clear()
        End Sub

        Private Sub Answer_Tick(sender As Object, e As EventArgs)
            For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.Visible AndAlso answered.Add(x)).ToList()
                f.BeginInvoke(New MethodInvoker(Sub() Reply(f)))
            Next
        End Sub

        Private Sub Reply(f As Form)
            If TypeOf f Is NetAdvantage.frmPregledObracuna Then
                f.DialogResult = DialogResult.Cancel
            Else
                Dim text = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                Dialogs.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                f.DialogResult = DialogResult.No
                f.Close()
            End If
        End Sub

        Public Sub Run(name As String, ParamArray args As Object())
            PayrollScreen.Invoke(Form, name, args)
            Application.DoEvents()
        End Sub

        Public Function Field(Of T)(name As String) As T
            Return PayrollScreen.Member(Of T)(Form, name)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            answer.Stop()
            answer.Dispose()
            Main.Dispose()
        End Sub
    End Class

    Private Shared Sub Execute(connection As String, ParamArray statements As String())
        Using cn As New SqlConnection(connection)
            cn.Open()
            For Each statement In statements
                Call New SqlCommand(statement, cn).ExecuteNonQuery()
            Next
        End Using
    End Sub

    ''' <summary>Codes are "DD" + the year's last two digits + "-MM-" + a number (as podesiparametreobracuna makes
    ''' them; 11 characters, as OBRACUN.IDOBRACUN): with DD25-03-001 stored, the next run of 03/2025 is
    ''' DD25-03-002, not 001 again (whose header could not be saved).</summary>
    <Fact>
    Public Sub NextRunOfThePayoutMonthTakesTheNextCode()
        Dim connection = PayrollScreen.CreateCatalog("OtherIncomeCode")
        Execute(connection, "INSERT INTO OBRACUN (IDOBRACUN, DATUMOBRACUNASTAZA, GODINAISPLATE, GODINAOBRACUNA, MJESECISPLATE, MJESECNIFONDSATIOBRACUN, MJESECOBRACUNA, OBRACUNSKAOSNOVICA, OBRFIKSNIH, OBRKREDITNIH, OBRPOSTOTNIH, OSNOVNIOO, TJEDNIFONDSATIOBRACUN, VRSTAOBRACUNA, ZAKLJ) VALUES ('DD25-03-001', '2025-03-31', '2025', '2025', '03', 0, '03', 0, 0, 0, 0, 0, 0, 'DD', 0)")
        Using s As New Screen(connection)
            s.Field(Of Control)("mjesecisplate").Text = "03"
            s.Field(Of Control)("godinaisplate").Text = "2025"
            s.Run("podesiparametreobracuna")
            Assert.Equal("DD25-03-002", s.Field(Of Control)("sifraobracuna").Text)
            Assert.Empty(s.Dialogs)
        End Using
    End Sub

End Class
