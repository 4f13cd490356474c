using System;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic.ApplicationServices;

[assembly: InternalsVisibleTo("Tests")]

namespace WindowsUtilities.My
{
	/// <summary>
	/// The members of Visual Basic's My namespace that the decompiled files call: the program's
	/// start, its assembly info and frmMain's default instance.
	/// </summary>
	internal static class MyProject
	{
		internal static readonly MyApplication Application = new MyApplication();

		internal static readonly MyForms Forms = new MyForms();

		[STAThread]
		internal static void Main() => System.Windows.Forms.Application.Run(Forms.frmMain);

		internal sealed class MyApplication
		{
			internal readonly AssemblyInfo Info = new AssemblyInfo(typeof(MyProject).Assembly);
		}

		internal sealed class MyForms
		{
			private frmMain m_frmMain;

			/// <summary>The default instance: made on first use, and made anew once disposed.</summary>
			internal frmMain frmMain
			{
				get
				{
					if (m_frmMain == null || m_frmMain.IsDisposed)
						m_frmMain = new frmMain();
					return m_frmMain;
				}
			}
		}
	}
}
