/*
 * Creates a .lnk shortcut on the current user's desktop through the W8MPCL Shortcut helper, can
 * mark it to run as administrator, and reports success as a boolean instead of throwing.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Diagnostics;
using System.Threading;
using System.Windows.Forms;
using W8MPCL;
using Shortcut = W8MPCL.Shortcut;

namespace WindowsUtilities
{
	[StandardModule]
	internal sealed class Module_CreateShortcut
	{
		public static bool CreateShortcut(string ShortcutName, string TargetPath, string Arguments, string IconPath, string IconIndex, bool RunAsAdmin = false)
		{
			bool result;
			try
			{
				string text = Environment.GetFolderPath(Environment.SpecialFolder.Desktop).ToString() + "\\" + ShortcutName + ".lnk";
				// An empty IconIndex means icon 0. A non-numeric IconIndex makes ToInteger throw,
				// so the method returns false.
				if (Operators.CompareString(IconIndex, "", false) != 0)
				{
					Shortcut.CreateShortcut(text, TargetPath, Arguments, IconPath, Conversions.ToInteger(IconIndex), "", "", Keys.None, ProcessWindowStyle.Normal);
				}
				else
				{
					Shortcut.CreateShortcut(text, TargetPath, Arguments, IconPath, 0, "", "", Keys.None, ProcessWindowStyle.Normal);
				}
				if (RunAsAdmin)
				{
					Thread.Sleep(1000);
					// The run-as-admin flag is set on the file that was just written, so this must
					// come after creation.
					Shortcut.set_ShortcutRunAsAdmin(text, true);
				}
				result = true;
			}
			catch (Exception ex)
			{
				// Any failure, including the run-as-admin step, returns false.
				ProjectData.SetProjectError(ex);
				ProjectData.ClearProjectError();
				return false;
			}
			return result;
		}
	}
}
