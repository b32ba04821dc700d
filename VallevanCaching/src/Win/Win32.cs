using Microsoft.VisualBasic.CompilerServices;

namespace Vallevan.Win.Helper
{
	/// <summary>
	/// Window message numbers that forms compare in ProcessCmdKey. A standard module, so that a file
	/// importing the namespace may also name the constants alone.
	/// </summary>
	[StandardModule]
	public static class Win32
	{
		public const int WM_KEYDOWN = 0x100;
		public const int WM_SYSKEYDOWN = 0x104;
	}
}
