using System;

namespace Vallevan.Reorganization
{
	/// <summary>A progress message of a job that brings copied column values up to date.</summary>
	public class ReorganizationMessageEventArgs : EventArgs
	{
		private readonly string m_Message;

		public ReorganizationMessageEventArgs(string message)
		{
			m_Message = message;
		}

		public string Message
		{
			get { return m_Message; }
		}
	}

	public delegate void ReorganizationMessageEventHandler(object sender, ReorganizationMessageEventArgs e);
}
