/*
 * Lets the user load a text file of semicolon-separated records, fill in SQL Server connection
 * details by hand or from an XML config file, and then write each record's third field into the
 * oib column of the matching radnik rows. ButtonInputClick stores the file text in inputData,
 * which ButtonProcessClick reads later, so a file must be loaded before processing.
 * ButtonFindDBClick only fills the four connection text boxes that ButtonProcessClick joins into
 * its connection string.
 */
using System;
using System.IO;
using System.Windows.Forms;
using System.Data.SqlClient;
using System.Xml;

namespace CalneLio
{
	public partial class MainForm : Form
	{
		/// <summary>
		/// Holds the text of the last loaded file. If nothing is loaded, processing sees one empty
		/// line, skips it and reports 0/1.
		/// </summary>
		string inputData = "";
		
		public MainForm()
		{
			//
			// The InitializeComponent() call is required for Windows Forms designer support.
			//
			InitializeComponent();
		}
		
		void ButtonInputClick(object sender, EventArgs e)
		{
			Stream input = null;
			
			// Select input file
			OpenFileDialog openFileDialog1 = new OpenFileDialog();
			openFileDialog1.InitialDirectory = "c:\\";
			openFileDialog1.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*";
			// FilterIndex is one-based, so the dialog opens on the All files filter.
			openFileDialog1.FilterIndex = 2;
			openFileDialog1.RestoreDirectory = true;
			
			// Check if OK to open file
			if(openFileDialog1.ShowDialog() == DialogResult.OK)
			{
				try
				{
					if((input = openFileDialog1.OpenFile())!= null)
					{
						string text = "";
						// Reads one byte per pass and maps each byte value to the char with the
						// same code, so no text encoding is applied.
						for(int i = 0; i < input.Length; i++) text += Convert.ToChar(input.ReadByte());
						richTextBoxInput.Text = text;
						inputData = text;
					}
				}
				catch (Exception ex)
				{
					MessageBox.Show("Error: Could not read file from disk. Original error: " + ex.Message);
				}
			}
		}
		
		void ButtonProcessClick(object sender, EventArgs e)
		{
			// Connection string
			string connString = "Data Source=" + textBoxDBHost.Text + ";";
			connString += "User ID=" + textBoxDBUser.Text + ";";
			connString += "Password=" + textBoxDBPass.Text + ";";
			connString += "Initial Catalog=" + textBoxDBName.Text;
			SqlConnection conn = new SqlConnection(connString);
			
			try
			{
				// Carriage returns are dropped first, so CRLF and LF files split into the same
				// lines.
				string text = inputData.Replace("\r","");
				string[] lines = text.Split('\n');
				// Counts every line, including blank or malformed ones that get skipped later. A
				// file ending in a newline therefore adds one to the total shown at the end.
				int oibCount = lines.Length;
				int oibEvidenced = 0;
				
				for(int i = 0; i < lines.Length; i++)
				{
					// Only lines with exactly three fields are used. For "x;12345;678", 12345 is
					// matched against jmbg and 678 becomes the new oib, while "x;12345" is
					// skipped.
					if(lines[i].Split(';').Length == 3)
					{
						string[] strInformation = lines[i].Split(';');
						strInformation[0] = strInformation[0].Trim();
						strInformation[1] = strInformation[1].Trim();
						strInformation[2] = strInformation[2].Trim();
						
						richTextBoxOutput.Text += "Finding: JMBG: " + strInformation[1] + ", IOB: " + strInformation[2];
						
						// SQL command to run
					    string sqlQuery = "SELECT ime, prezime FROM radnik WHERE jmbg = @jmbg";
					    SqlCommand cmd = new SqlCommand(sqlQuery, conn);
					    cmd.Parameters.AddWithValue("@jmbg", strInformation[1]);
					    
					    // Open Connection:
					    conn.Open();
					    
					    // Read:
					    SqlDataReader reader = cmd.ExecuteReader();
					    bool result = false;
					    
					    // Only the first matching row is read for the message, but the later
					    // UPDATE changes every row with that jmbg.
					    if (reader.HasRows)
					    {
					        reader.Read();
					        
					        richTextBoxOutput.Text += " ... Found " + reader["Prezime"] + ", " + reader["Ime"] + "!\r\n";
					        result = true;
					    }
					    else
					    {
					        richTextBoxOutput.Text += " ... Not found!\r\n";
					    }
					    
					    // Close Connection:
					    conn.Close();
					    
					    // The connection is opened and closed around each command, so one
					    // connection object serves every line.
					    if(result)
					    {
					    	sqlQuery = "UPDATE radnik SET oib = @oib WHERE jmbg = @jmbg";
						    cmd = new SqlCommand(sqlQuery, conn);
						    cmd.Parameters.AddWithValue("@oib", strInformation[2]);
						    cmd.Parameters.AddWithValue("@jmbg", strInformation[1]);
						    
						    // Open Connection:
						    conn.Open();
						    
						    // Execute:
						    reader = cmd.ExecuteReader();
						    
						    // Close Connection:
						    conn.Close();
						    
							richTextBoxOutput.Text += "UPDATED!\r\n";
							oibEvidenced++;
					    }
					    
					    richTextBoxOutput.Text += "\r\n";
					}
				}
				
				MessageBox.Show("Uneseno "+oibEvidenced+"/"+oibCount+" OIB-a zaposlenika!");
			}
			catch(Exception ex)
			{
				// Any exception ends the loop, so rows already updated stay written and the
				// remaining lines are not tried.
				MessageBox.Show("ERROR: " + ex.ToString());
			}
			finally
			{
				// Close Connection in event of an error
				conn.Close();
			}
		}
		
		void ButtonFindDBClick(object sender, EventArgs e)
		{
			string dbString = "";
			
			// Select input file
			OpenFileDialog openFileDialog1 = new OpenFileDialog();
			openFileDialog1.InitialDirectory = "c:\\VUGERWIN\\OD\\";
			openFileDialog1.Filter = "VGOD config|ZalbeNexProg.exe.config";
			openFileDialog1.FilterIndex = 2;
			openFileDialog1.RestoreDirectory = true;
			
			// Check if OK to open file
			if(openFileDialog1.ShowDialog() == DialogResult.OK)
			{
				try
				{
					XmlTextReader xmlReader = new XmlTextReader(openFileDialog1.FileName);
					// DTDs are skipped and no external resources are resolved while the config is
					// read.
					xmlReader.DtdProcessing = DtdProcessing.Ignore;
					xmlReader.XmlResolver = null;
					while (xmlReader.Read())
					{
						if (xmlReader.NodeType == XmlNodeType.Element) {
							// Matches an element such as <add key="ConnectionString"
							// value="..."/>. If there are several, each later one overwrites the
							// boxes again.
							if (xmlReader.Name == "add" && xmlReader.GetAttribute("key") == "ConnectionString") {
								dbString = xmlReader.GetAttribute("value");
								string[] dbPreString = dbString.Split(new char[] {';'});
								for(int i = 0; i < dbPreString.Length; i++)
								{
									// Split by =
									string[] dbPreVal = dbPreString[i].Trim().Split('=');
									
									// Keys are compared exactly after trimming, so "data
									// source=SRV" sets the host but "Data Source=SRV" does not.
									// Keys that are not listed leave their boxes unchanged.
									if(dbPreVal[0] == "data source") textBoxDBHost.Text = dbPreVal[1];
									if(dbPreVal[0] == "initial catalog") textBoxDBName.Text = dbPreVal[1];
									if(dbPreVal[0] == "user id") textBoxDBUser.Text = dbPreVal[1];
									if(dbPreVal[0] == "pwd") textBoxDBPass.Text = dbPreVal[1];
								}
							}
						}
					}
				}
				catch (Exception ex)
				{
					MessageBox.Show("Error: Could not read file from disk. Original error: " + ex.Message);
				}
			}
		}
		
		void LinkLabelInstructionsLinkClicked(object sender, System.Windows.Forms.LinkLabelLinkClickedEventArgs e)
		{
			// The name is relative, so it is resolved against the current working directory.
			System.Diagnostics.Process.Start("upute.mht");
		}
	}
}
