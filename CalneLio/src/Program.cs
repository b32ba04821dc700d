/*
 * Starts the application by running the message loop for MainForm until that form closes.
 */
using System;
using System.Windows.Forms;

namespace CalneLio
{
	sealed class Program
	{
		[STAThread]
		static void Main(string[] args)
		{
			Application.EnableVisualStyles();
			Application.SetCompatibleTextRenderingDefault(false);
			Application.Run(new MainForm());
		}
	}
}
