/*
 * Runs the main window as a container for utility pages and as the source of actions on the
 * selected program. On load it checks the Windows version, any running instance and registration,
 * and ends the app if a check fails; otherwise it opens the System page. A page button creates
 * that page's child form on first use and reuses it afterwards, then refreshes the child's
 * selection handler. The toolbar and context-menu actions read the selected item from a list view
 * on the active child and create a shortcut, pin it, or launch it.
 */
using System;
using System.Diagnostics;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

using W8MPCL;

namespace WindowsUtilities
{
	public partial class frmMain
	{
		/// <summary>
		/// Holds the System page's child form. Like the six fields below it, it is created on first
		/// selection and reused through Activate, and nothing here sets it back to null.
		/// </summary>
		private frmSystem objFrmSystem = null;

		private frmDevices objFrmDevice = null;

		private frmOther objFrmOther = null;

		private frmDisk objFrmDisk = null;

		private frmSecurity objFrmSecurity = null;

		private frmNetwork objFrmNetwork = null;

		private frmFile objFrmFile = null;

		/// <summary>
		/// Load is subscribed before InitializeComponent. The handler runs when the form is first
		/// shown, not during construction.
		/// </summary>
		public frmMain()
		{
			Load += frmMain_Load;
			InitializeComponent();
		}

		private void frmMain_Load(object sender, System.EventArgs e)
		{
			Text = WindowsUtilities.My.MyProject.Application.Info.Title + " v" + Conversions.ToString(WindowsUtilities.My.MyProject.Application.Info.Version.Major) + "." + Conversions.ToString(WindowsUtilities.My.MyProject.Application.Info.Version.Minor);
			// The checks short-circuit from left to right. A failed version check skips the
			// instance and registration checks, and the registration check receives this form.
			if (!DetectWindowsVersion.WindowsVersionOK() || InstanceRunning.InstanceRunning() || !RegisterPWDOK.RegisteredAndPasswordOK(this))
			{
				Microsoft.VisualBasic.CompilerServices.ProjectData.EndApp();
				return;
			}
			DotNetBarColorSchemeType.SetDotNetBarColorSchemeStyle(StyleManager1);
			// Simulates a click on the System button so that page opens first.
			// ItemPanel1_ItemClick reads only the sender, so the null event args are harmless.
			ItemPanel1_ItemClick(btiSystem, null);
		}

		private void ItemPanel1_ItemClick(object sender, System.EventArgs e)
		{
			if (sender is DevComponents.DotNetBar.ButtonItem)
			{
				DevComponents.DotNetBar.ButtonItem objBI = (DevComponents.DotNetBar.ButtonItem)sender;
				// Each item is cast to ButtonItem, so any other item type added to ItemPanel1
				// would throw here. Only the clicked button ends up checked.
				foreach (DevComponents.DotNetBar.ButtonItem BI in ItemPanel1.Items)
				{
					if (BI == (DevComponents.DotNetBar.ButtonItem)sender)
					{
						BI.Checked = true;
					}
					else
					{
						BI.Checked = false;
					}
				}
				// The wait cursor covers creating or activating the child and is reset once the
				// branch ends.
				Cursor = Cursors.WaitCursor;
				if (objBI == btiSystem)
				{
					if (objFrmSystem == null)
					{
						objFrmSystem = new frmSystem();
						objFrmSystem.MdiParent = this;
						objFrmSystem.Show();
					}
					else
					{
						objFrmSystem.Activate();
					}
					// The handler is called with null sender and args, whether the child was just
					// created or only activated.
					objFrmSystem.livSystem_SelectedIndexChanged(null, null);
				}
				else if (objBI == btiDevice)
				{
					if (objFrmDevice == null)
					{
						objFrmDevice = new frmDevices();
						objFrmDevice.MdiParent = this;
						objFrmDevice.Show();
					}
					else
					{
						objFrmDevice.Activate();
					}
					// The child's SelectedIndexChanged handler is run again so the toolbar state
					// matches that child's current selection when the child is reopened or
					// reactivated, as on every page.
					objFrmDevice.livDevice_SelectedIndexChanged(null, null);
				}
				else if (objBI == btiSecurity)
				{
					if (objFrmSecurity == null)
					{
						objFrmSecurity = new frmSecurity();
						objFrmSecurity.MdiParent = this;
						objFrmSecurity.Show();
					}
					else
					{
						objFrmSecurity.Activate();
					}
					objFrmSecurity.livSecurity_SelectedIndexChanged(null, null);
				}
				else if (objBI == btiDisk)
				{
					if (objFrmDisk == null)
					{
						objFrmDisk = new frmDisk();
						objFrmDisk.MdiParent = this;
						objFrmDisk.Show();
					}
					else
					{
						objFrmDisk.Activate();
					}
					objFrmDisk.livDisk_SelectedIndexChanged(null, null);
				}
				else if (objBI == btiFile)
				{
					if (objFrmFile == null)
					{
						objFrmFile = new frmFile();
						objFrmFile.MdiParent = this;
						objFrmFile.Show();
					}
					else
					{
						objFrmFile.Activate();
					}
					objFrmFile.livFile_SelectedIndexChanged(null, null);
				}
				else if (objBI == btiNetwork)
				{
					if (objFrmNetwork == null)
					{
						objFrmNetwork = new frmNetwork();
						objFrmNetwork.MdiParent = this;
						objFrmNetwork.Show();
					}
					else
					{
						objFrmNetwork.Activate();
					}
					objFrmNetwork.livNetwork_SelectedIndexChanged(null, null);
				}
				else if (objBI == btiOther)
				{
					if (objFrmOther == null)
					{
						objFrmOther = new frmOther();
						objFrmOther.MdiParent = this;
						objFrmOther.Show();
					}
					else
					{
						objFrmOther.Activate();
					}
					objFrmOther.livOther_SelectedIndexChanged(null, null);
				}
				else if (objBI == btiControlPanel)
				{
					try
					{
						// Starts control.exe from the system directory. A failure is shown as a
						// message, so the cursor reset below still runs.
						Process.Start(Environment.SystemDirectory + "\\control.exe");
					}
					catch (Exception ex)
					{
						ProjectData.SetProjectError(ex);
						Exception ex2 = ex;
						MessageBox.Show(ex2.Message);
						ProjectData.ClearProjectError();
					}
				}
				Cursor = Cursors.Default;
			}
		}

		public void btiCreateToDesktop_Click(object sender, System.EventArgs e)
		{
			ListViewItem objLVI = null;
			// Scans every control of the active child; if several are ListViews, the last one in
			// Controls order supplies the item.
			foreach (Control ctrl in ActiveMdiChild.Controls)
			{
				if (ctrl is ListView)
				{
					objLVI = ((ListView)ctrl).SelectedItems[0];
				}
			}
			// CreateToDesktop returns a boxed bool, so it is compared as an object with true.
			if (Operators.ConditionalCompareObjectEqual(CreateToDesktop(objLVI), true, false))
			{
				MessageBox.Show("The shortcut created successfully on desktop!", WindowsUtilities.My.MyProject.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
				return;
			}
			MessageBox.Show("Fail to create the shortcut on desktop!", WindowsUtilities.My.MyProject.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Hand);
		}

		private void btiPinToTaskbar_Click(object sender, System.EventArgs e)
		{
			ListViewItem objLVI = null;
			foreach (Control ctrl in ActiveMdiChild.Controls)
			{
				if (ctrl is ListView)
				{
					objLVI = ((ListView)ctrl).SelectedItems[0];
				}
			}
			if (Operators.ConditionalCompareObjectEqual(CreateToDesktop(objLVI), true, false))
			{
				// Rebuilds the shortcut path from the desktop folder and the item's text, which is
				// also the first argument given to CreateShortcut. An item titled "Notepad" gives
				// Desktop\Notepad.lnk.
				string ShortcutPath = Environment.GetFolderPath(Environment.SpecialFolder.Desktop).ToString() + "\\" + objLVI.Text + ".lnk";
				if (PinToTask.PinUnPinLNKToTaskbar(ShortcutPath))
				{
					MessageBox.Show("The program pinned to Taskbar successfully!", WindowsUtilities.My.MyProject.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
				}
				else
				{
					MessageBox.Show("Fail to pin the program to Taskbar!", WindowsUtilities.My.MyProject.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Hand);
				}
				// The desktop shortcut exists only to be pinned and is deleted whether pinning
				// succeeded or not. If creation failed, no message is shown and nothing is
				// deleted.
				System.IO.File.Delete(ShortcutPath);
			}
		}

		/// <summary>
		/// The fourth shortcut argument is SubItems[4] when that text is non-empty and falls back
		/// to SubItems[1] otherwise. Any exception is swallowed and leaves the result false, so
		/// callers see only true or false.
		/// </summary>
		private object CreateToDesktop(ListViewItem ObjLVI)
		{
			bool CreateToDesktop = false;
			Cursor = Cursors.WaitCursor;
			try
			{
				if (Operators.CompareString(ObjLVI.SubItems[4].Text, "", false) != 0)
				{
					CreateToDesktop = Module_CreateShortcut.CreateShortcut(ObjLVI.Text, ObjLVI.SubItems[1].Text, ObjLVI.SubItems[2].Text, ObjLVI.SubItems[4].Text, ObjLVI.SubItems[5].Text, CBIRunAsAdministrator.Checked);
				}
				else
				{
					CreateToDesktop = Module_CreateShortcut.CreateShortcut(ObjLVI.Text, ObjLVI.SubItems[1].Text, ObjLVI.SubItems[2].Text, ObjLVI.SubItems[1].Text, ObjLVI.SubItems[5].Text, CBIRunAsAdministrator.Checked);
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Exception ex2 = ex;
				ProjectData.ClearProjectError();
			}
			Cursor = Cursors.Default;
			return CreateToDesktop;
		}

		public void btiLaunch_Click(object sender, System.EventArgs e)
		{
			foreach (Control ctrl in ActiveMdiChild.Controls)
			{
				if (ctrl is ListView)
				{
					// Runs the double-click action on each ListView of the active child.
					Module_GetItem.ListViewDoubleClick((ListView)ctrl);
				}
			}
		}

		private void btiExit_Click(object sender, System.EventArgs e)
		{
			Close();
		}
	}
}
