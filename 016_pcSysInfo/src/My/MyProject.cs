using System;
using System.Windows.Forms;

namespace pcSysInfo.My
{
	/// <summary>
	/// The default form instances that a VB program gets from My.Forms, for this C# part: one instance
	/// of each form, made again once it has been disposed; and the program's start.
	/// </summary>
	internal static class MyProject
	{
		internal static class Forms
		{
			private static frmMain _frmMain;
			private static frmP3Ver _frmP3Ver;
			private static frmP3VerNew1 _frmP3VerNew1;
			private static frmP3VerNew2 _frmP3VerNew2;

			internal static frmMain frmMain => Instance(ref _frmMain);
			internal static frmP3Ver frmP3Ver => Instance(ref _frmP3Ver);
			internal static frmP3VerNew1 frmP3VerNew1 => Instance(ref _frmP3VerNew1);
			internal static frmP3VerNew2 frmP3VerNew2 => Instance(ref _frmP3VerNew2);

			private static T Instance<T>(ref T form) where T : Form, new()
			{
				if (form == null || form.IsDisposed)
				{
					form = new T();
				}
				return form;
			}
		}

		[STAThread]
		private static void Main()
		{
			Application.EnableVisualStyles();
			Application.Run(Forms.frmMain);
		}
	}
}
