using System;
using System.Windows.Forms;


namespace GetRotaryID
{
	/// <summary>
	/// Summary description for Program.
	/// </summary>
	internal static class Program
	{
		/// <summary>
		/// The application runs on a multithreaded apartment thread rather than the usual STA.
		/// </summary>
		[MTAThread]
		private static void Main()
		{
			System.Windows.Forms.Application.Run(new Form1());
		}
	}
}
