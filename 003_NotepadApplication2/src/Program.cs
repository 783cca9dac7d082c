/*
 * Starts the notepad program with Form1 as its main window.
 */
using System;
using System.Windows.Forms;

namespace NotepadApplication2
{
	static class Program
	{
		[STAThread]
		static void Main()
		{
			Application.Run(new Form1());
		}
	}
}
