/*
 * Drives the main window end to end against a seeded database: two employees are inserted, a file
 * of JMBG and OIB pairs is written, and the window's load and write buttons are clicked. The
 * window's dialogs are modal, so a UI timer ticking inside their message loops fills in the file
 * dialog and closes message boxes, keeping their text. Results are read back only after the window
 * is disposed.
 */
using System;
using System.Collections.Generic;
using System.Data.SqlClient;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Xunit;

public class MainFormTests
{
    [Fact]
    public void WritesTheFilesOibsToTheEmployeesFoundByJmbg()
    {
        var connection = TestSupport.TestDatabase.Create("VGOD_OIB");
        using (var cn = new SqlConnection(connection))
        {
            cn.Open();
            // Seeds the bank, municipality and tax group rows that each Employee insert refers to.
            foreach (var statement in new[] {
                "INSERT INTO BANKE (IDBANKE, NAZIVBANKE1, VBDIBANKE, ZRNBANKE) VALUES (5, 'Banka', '2340009', '1100000001')",
                "INSERT INTO OPCINA (IDOPCINE, NAZIVOPCINE, PRIREZ, VBDIOPCINA, ZRNOPCINA) VALUES ('0140', 'Čakovec', 10, '1001005', '1863000160')",
                "INSERT INTO SKUPPOREZAIDOPRINOSA (IDSKUPPOREZAIDOPRINOSA, NAZIVSKUPPOREZAIDOPRINOSA) VALUES (1, 'Radnici')" })
                new SqlCommand(statement, cn).ExecuteNonQuery();
            Employee(cn, 1, "Horvat", "Ivan");
            Employee(cn, 2, "Kovač", "Ana");
        }
        var file = Path.Combine(Path.GetTempPath(), "CalneLioTests-oib.txt");
        // Lines are number;JMBG;OIB; the line starting with 7 has a JMBG that no employee has, so
        // only two OIBs can be written.
        File.WriteAllText(file, "1;0105980330001;12345678903\r\n7;0101990330999;11111111119\r\n2;0105980330002;98765432106\r\n");
        // Mono's file dialog starts in the desktop folder when the program's (Windows) folder is missing
        // and takes no name while the folder it shows does not exist, as on a fresh machine.
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop));

        var messages = new List<string>();
        using (var form = new CalneLio.MainForm())
        using (var timer = new Timer { Interval = 100 })
        {
            // A Windows Forms timer ticks on the UI thread, and a modal dialog keeps pumping
            // messages, so this handler runs while a button click waits in ShowDialog.
            timer.Tick += (s, e) =>
            {
                // ToList takes a snapshot, so closing a dialog cannot disturb the enumeration of
                // Application.OpenForms.
                foreach (var f in Application.OpenForms.Cast<Form>().Where(x => x.Modal && x.Visible).ToList())
                {
                    var owner = f.GetType().GetField("owner", BindingFlags.NonPublic | BindingFlags.Instance);
                    // A form holding a FileDialog in its private owner field is the file dialog;
                    // any other modal form is treated as a message box.
                    if (owner != null && owner.GetValue(f) is FileDialog dialog)
                    {
                        // Mono's file dialog takes the name typed into its box and its open button.
                        Func<string, Control> field = n => (Control)typeof(FileDialog).GetField(n, BindingFlags.NonPublic | BindingFlags.Instance).GetValue(dialog);
                        field("fileNameComboBox").Text = file;
                        ((Button)field("openSaveButton")).PerformClick();
                    }
                    else
                    {
                        // Mono's message box draws its text itself and keeps it in a field.
                        messages.Add((string)f.GetType().GetField("msgbox_text", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(f));
                        // Setting DialogResult closes the modal form and returns control to the
                        // code that showed it.
                        f.DialogResult = DialogResult.OK;
                    }
                }
            };
            timer.Start();
            form.Show();
            Click(form, "Učitaj datoteku sa OIB-ima");
            Controls(form).Single(c => c.Name == "textBoxDBHost").Text = TestSupport.TestDatabase.DataSource;
            Controls(form).Single(c => c.Name == "textBoxDBName").Text = "VGOD_OIB";
            Click(form, "Zapiši OIB-e u bazu");
        }

        // Only the summary message may appear; any other message box, such as an error, fails this
        // comparison.
        Assert.Equal(new[] { "Uneseno 2/4 OIB-a zaposlenika!" }, messages);
        using (var cn = new SqlConnection(connection))
        {
            cn.Open();
            var oibs = new List<string>();
            using (var reader = new SqlCommand("SELECT OIB FROM RADNIK ORDER BY IDRADNIK", cn).ExecuteReader())
                while (reader.Read()) oibs.Add((string)reader[0]);
            // Ordered by id, so employee 1 must hold the first line's OIB and employee 2 the third
            // line's.
            Assert.Equal(new[] { "12345678903", "98765432106" }, oibs);
        }
    }

    static void Employee(SqlConnection cn, int id, string surname, string name)
    {
        var insert = new SqlCommand("INSERT INTO RADNIK (IDRADNIK, AKTIVAN, DANISTAZA, DATUMRODJENJA, DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, GODINESTAZA, IDBANKE, IME, IPIDENTIFIKATOR, JMBG, KOEFICIJENT, KUCNIBROJ, MJESECISTAZA, MJESTO, OIB, " +
            "OPCINARADAIDOPCINE, OPCINASTANOVANJAIDOPCINE, OPISPLACANJANETO, POSTOTAKOSLOBODJENJAODPOREZA, PREZIME, RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, SIFRAOPISAPLACANJANETO, SPOL, TEKUCI, TJEDNIFONDSATI, TJEDNIFONDSATISTAZ, ULICA, " +
            "UZIMAUOBZIROSNOVICEDOPRINOSA, ZBIRNINETO) VALUES (@id, 1, 0, '1980-05-01', '2020-01-01', 0, 5, @name, '0', @jmbg, 1, '1', 0, 'Čakovec', '', " +
            "'0140', '0140', 'Plaća', 0, @surname, 1, '00', 'M', @account, 40, 40, 'Glavna', 1, 0)", cn);
        insert.Parameters.AddWithValue("@id", id);
        insert.Parameters.AddWithValue("@name", name);
        // Id 1 gives JMBG 0105980330001, which matches the file's first line.
        insert.Parameters.AddWithValue("@jmbg", "010598033000" + id);
        insert.Parameters.AddWithValue("@surname", surname);
        insert.Parameters.AddWithValue("@account", "123456789" + id);
        insert.ExecuteNonQuery();
    }

    static IEnumerable<Control> Controls(Control c)
    {
        // Depth first, each control before its children, so nested controls are found too.
        return c.Controls.Cast<Control>().SelectMany(x => new[] { x }.Concat(Controls(x)));
    }

    static void Click(Form form, string text)
    {
        // Single fails the test if no button, or more than one, has this caption.
        Controls(form).OfType<Button>().Single(b => b.Text == text).PerformClick();
    }
}
