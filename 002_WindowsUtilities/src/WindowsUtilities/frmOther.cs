/*
 * Fills a list with launchers for power and session actions and for desktop accessories, then
 * routes selection and double-click events to the main form and Module_GetItem. Loading adds six
 * shell objects by class ID first. After them come executable entries whose arguments choose the
 * action: one shutdown.exe path, for example, is reused with different switches, and rundll32.exe
 * is reused with different DLL entry points. The selection handler turns on the main form's four
 * item actions and attaches its shared context menu only while an entry is selected. Double-click
 * launching runs under a wait cursor and gets the list view as sender.
 */
using DevComponents.DotNetBar;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Windows.Forms;
using W8MPCL;
using WindowsUtilities.My;

namespace WindowsUtilities
{
	public partial class frmOther
	{
		/// <summary>
		/// Attached to Load in the constructor, before InitializeComponent, so it runs when the
		/// form is first shown, and livOther and ILOther are already set.
		/// </summary>
		private void frmCMD_Load(object sender, EventArgs e)
		{
			this.livOther.BeginUpdate();
			this.livOther.EndUpdate();
			this.Cursor = Cursors.Default;
			// The first six entries are shell objects named only by their class ID string. The
			// executable entries that follow are added in the order of these calls.
			Module_GetItem.GetSystemItemByClassID("{D555645E-D4F8-4c29-A827-D93C859C4F2A}", this.livOther, this.ILOther);
			Module_GetItem.GetSystemItemByClassID("{B2C761C6-29BC-4f19-9251-E6195265BAF1}", this.livOther, this.ILOther);
			Module_GetItem.GetSystemItemByClassID("{ED228FDF-9EA8-4870-83b1-96b02CFE0D52}", this.livOther, this.ILOther);
			Module_GetItem.GetSystemItemByClassID("{2559a1f3-21d7-11d4-bdaf-00c04f60b9f0}", this.livOther, this.ILOther);
			Module_GetItem.GetSystemItemByClassID("{645FF040-5081-101B-9F08-00AA002F954E}", this.livOther, this.ILOther);
			Module_GetItem.GetSystemItemByClassID("{C555438B-3C23-4769-A71F-B6D3D9B6053A}", this.livOther, this.ILOther);
			// Three items share shutdown.exe and differ only in their switches: -s shuts down, -r
			// restarts and -l logs off. On the first two, -t 00 asks for a zero-second delay. The
			// icons come from Shell32.dll, using the index string passed last.
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\Shutdown.exe", "Shutdown", this.livOther, this.ILOther, "-s -t 00", "Shutdown computer.", false, Module_GetItem.SystemDirectory + @"\Shell32.dll", "27");
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\Shutdown.exe", "Restart", this.livOther, this.ILOther, "-r -t 00", "Restart computer.", false, Module_GetItem.SystemDirectory + @"\Shell32.dll", "176");
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\Shutdown.exe", "Log Off", this.livOther, this.ILOther, "-l -t 00", "Log off computer.", false, Module_GetItem.SystemDirectory + @"\Shell32.dll", "44");
			// Hibernate and Sleep both call the same PowrProf.dll entry point through rundll32.
			// Only the text after the entry point name differs between the two.
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\rundll32.exe", "Hibernate", this.livOther, this.ILOther, "PowrProf.dll,SetSuspendState", "Hibernate computer.", false, Module_GetItem.SystemDirectory + @"\Shell32.dll", "217");
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\rundll32.exe", "Sleep", this.livOther, this.ILOther, "powrprof.dll,SetSuspendState 0,1,0", "Sleep computer.", false, Module_GetItem.SystemDirectory + @"\Shell32.dll", "167");
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\rundll32.exe", "Lock Workstation", this.livOther, this.ILOther, "User32.dll,LockWorkStation", "Lock computer.", false, Module_GetItem.SystemDirectory + @"\Shell32.dll", "47");
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\tsdiscon.exe", "Switch User", this.livOther, this.ILOther, "", "Switch to other users.", false, Module_GetItem.SystemDirectory + @"\imageres.dll", "74");
			// The icon index here is the negative string "-109". Like the other index strings, it
			// is passed to the module unchanged.
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\taskkill.exe", "Shutdown Window", this.livOther, this.ILOther, "/im explorer.exe", "Show the shutdown window.", false, Module_GetItem.SystemDirectory + @"\imageres.dll", "-109");
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\SLUI.exe", "Windows Activation", this.livOther, this.ILOther, "", "View and active your Windows.", false, "", "0");
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\StikyNot.exe", "Sticky Notes", this.livOther, this.ILOther, "", "You can quickly create a written note and add writing to a voice note.", false, "", "0");
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\SnippingTool.exe", "Snipping Tool", this.livOther, this.ILOther, "", "Capture a portion of your screen so you can save, annotate, or share the image.", false, "", "0");
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\DisplaySwitch.exe", "Display Switch", this.livOther, this.ILOther, "", "Swith on different display devices.", false, "", "0");
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\mspaint.exe", "Paint", this.livOther, this.ILOther, "", "Creates and edits drawings, and displays and edits scanned photos.", false, "", "0");
			// Unlike the other rundll32 entries, this one gives the DLL with a full
			// system-directory path instead of a bare file name.
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\rundll32.exe", "Windows Picture Viewer", this.livOther, this.ILOther, Module_GetItem.SystemDirectory + "\\shimgvw.dll,ImageView_Fullscreen", "You can use Windows Photo Viewer to view your digital photos in a variety of ways. You can also print, order prints, attach pictures to an e?mail message, burn, or open photos in another program on your computer.", false, Module_GetItem.SystemDirectory + @"\imageres.dll", "67");
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\calc.exe", "Calculator", this.livOther, this.ILOther, "", "Performs basic arithmetic tasks with an on-screen calculator.", false, "", "0");
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\magnify.exe", "Magnifier", this.livOther, this.ILOther, "", "Enlarges selected text and other on-screen items for easier viewing.", false, "", "0");
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\SoundRecorder.exe", "Sound Recorder", this.livOther, this.ILOther, "", "Record sound and save it on your computer.", false, "", "0");
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\osk.exe", "On-Screen Keyboard", this.livOther, this.ILOther, "", "Displays a keyboard that is controlled by a mouse or switch input device.", false, "", "0");
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\narrator.exe", "Narrator", this.livOther, this.ILOther, "", "Reads on-screen text, dialog boxes, menus, and buttons aloud if speakers or a sound output device is installed.", false, "", "0");
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\fxscover.exe", "Fax Cover Page Editor", this.livOther, this.ILOther, "", "When you create a new fax using Windows Fax and Scan, you can choose to send a cover page with the fax. A cover page is the first page that is printed or displayed when the fax is received.", false, "", "0");
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\eudcedit.exe", "Private Character Editor", this.livOther, this.ILOther, "", "Creates your own characters, which you can then insert into documents by using Character Map.", false, "", "0");
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\charmap.exe", "Character Map", this.livOther, this.ILOther, "", "Selects special characters and copies them to your document.", false, "", "0");
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\iexpress.exe", "Create self-extracting package", this.livOther, this.ILOther, "", "Helps you create a self-extracting/self-installing package.", false, "", "0");
			// Opens a page of a shell namespace object through explorer.exe, using the shell:::
			// form. The icon path and index come from GetClassInfoFromClassID for the same class
			// ID, so the item's icon matches that object rather than explorer.exe.
			Module_GetItem.GetItem(Module_GetItem.WindowsDirectory + @"\explorer.exe", "Problem Reports", this.livOther, this.ILOther, "shell:::{BB64F8A7-BEE7-4E1A-AB8D-7D8273F7FDB6}\\pageProblems", "View problem reports that can be reported to Microsoft. When solutions are available, they will appear in Action Center.", false, GetClassInfoFromClassID.GetClassIconPath("{BB64F8A7-BEE7-4E1A-AB8D-7D8273F7FDB6}"), GetClassInfoFromClassID.GetClassIconIndex("{BB64F8A7-BEE7-4E1A-AB8D-7D8273F7FDB6}"));
			// The argument string is passed exactly as written, leading space included.
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\SndVol.exe", "Volume Mixer", this.livOther, this.ILOther, " -r 49490633", @"Opens the same Volume Mixer pop-up as when you click on the Volume system icon on the taskbar and click on the Mixer link at the bottom.", false, "", "0");
			this.livOther.EndUpdate();
		}

		/// <summary>
		/// The cast of sender holds because the designer attaches this handler only to livOther's
		/// DoubleClick.
		/// </summary>
		private void ListView_DoubleClick(object sender, EventArgs e)
		{
			// Shows a wait cursor on this form during the synchronous launch call. The default
			// cursor comes back afterwards.
			this.Cursor = Cursors.WaitCursor;
			Module_GetItem.ListViewDoubleClick((ListView)sender);
			this.Cursor = Cursors.Default;
		}

		/// <summary>
		/// Turns the main form's launch, desktop-shortcut, pin and run-as-administrator items on or
		/// off to match this list's selection. frmNetwork's handler does the same, so these
		/// controls reflect whichever list changed its selection last.
		/// </summary>
		public void livOther_SelectedIndexChanged(object sender, EventArgs e)
		{
			// The selection count is zero after a click on empty space, and also for a moment when
			// the selection moves between items. In that case the enable branch follows on the
			// next event.
			if (this.livOther.SelectedItems.Count == 0)
			{
				MyProject.Forms.frmMain.btiLaunch.Enabled = false;
				MyProject.Forms.frmMain.btiCreateToDesktop.Enabled = false;
				MyProject.Forms.frmMain.btiPinToTaskbar.Enabled = false;
				((BaseItem)MyProject.Forms.frmMain.CBIRunAsAdministrator).Enabled = false;
				// With no menu attached, a right-click on the list cannot open item actions when
				// nothing is selected.
				this.livOther.ContextMenuStrip = null;
				return;
			}
			MyProject.Forms.frmMain.btiLaunch.Enabled = true;
			MyProject.Forms.frmMain.btiCreateToDesktop.Enabled = true;
			MyProject.Forms.frmMain.btiPinToTaskbar.Enabled = true;
			((BaseItem)MyProject.Forms.frmMain.CBIRunAsAdministrator).Enabled = true;
			// Attaches the main form's one ContextMenuStrip1 on each selection. The same menu
			// object is also handed to frmNetwork's list, so it belongs to the main form and not
			// to this one.
			this.livOther.ContextMenuStrip = MyProject.Forms.frmMain.ContextMenuStrip1;
		}
	}
}
