/*
 * Fills a borderless list view that fills this form with launchers for network tools, then hands
 * selection and double-click events to the main form and the shared Module_GetItem routines. On
 * load, shell objects named by class ID are added first, followed by executable entries, all drawn
 * into the list view and image list that InitializeComponent built. Selecting an entry turns on
 * the main form's launch, desktop-shortcut, pin and run-as-administrator items and lends this list
 * the main form's context menu. Clearing the selection turns them off again. Double-clicking
 * passes the list to the module's launcher. Both handlers reach the main form through its default
 * instance, so its toolbar state follows whichever list raised the last selection change.
 */
using DevComponents.DotNetBar;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Windows.Forms;
using W8MPCL;
using WindowsUtilities.My;

namespace WindowsUtilities
{
	public partial class frmNetwork
	{
		/// <summary>
		/// Runs from the Load event, which the constructor attaches before InitializeComponent, so
		/// livNetwork and ILNetwork already exist when items are added. Each call gets both the
		/// list view and the image list that the designer set as its LargeImageList.
		/// </summary>
		private void frmSystem_Load(object sender, EventArgs e)
		{
			// Stops repainting while all 35 entries are added. The matching EndUpdate at the end
			// of this method redraws the list once.
			this.livNetwork.BeginUpdate();
			// These ten entries are shell objects looked up by a class ID string rather than by a
			// file path. The executable entries follow them.
			Module_GetItem.GetSystemItemByClassID("{7007ACC7-3202-11D1-AAD2-00805FC1270E}", this.livNetwork, this.ILNetwork);
			Module_GetItem.GetSystemItemByClassID("{8E908FC9-BECC-40f6-915B-F4CA0E70D03D}", this.livNetwork, this.ILNetwork);
			Module_GetItem.GetSystemItemByClassID("{F02C1A0D-BE21-4350-88B0-7367FC96EF3C}", this.livNetwork, this.ILNetwork);
			Module_GetItem.GetSystemItemByClassID("{38A98528-6CBF-4CA9-8DC0-B1E1D10F7B1B}", this.livNetwork, this.ILNetwork);
			Module_GetItem.GetSystemItemByClassID("{1fa9085f-25a2-489b-85d4-86326eedcd87}", this.livNetwork, this.ILNetwork);
			Module_GetItem.GetSystemItemByClassID("{D4480A50-BA28-11d1-8E75-00C04FA31A86}", this.livNetwork, this.ILNetwork);
			Module_GetItem.GetSystemItemByClassID("{67CA7650-96E6-4FDD-BB43-A8E774F73A57}", this.livNetwork, this.ILNetwork);
			Module_GetItem.GetSystemItemByClassID("{36eef7db-88ad-4e81-ad49-0e313f0c35f8}", this.livNetwork, this.ILNetwork);
			Module_GetItem.GetSystemItemByClassID("{A3DD4F92-658A-410F-84FD-6FBBBEF2FFFE}", this.livNetwork, this.ILNetwork);
			Module_GetItem.GetSystemItemByClassID("{9C73F5E5-7AE7-4E32-A8E8-8D23B85255BF}", this.livNetwork, this.ILNetwork);
			// Here rundll32.exe is given a DLL entry point plus a wizard class ID. The icon is
			// taken from a separate system DLL, with its index passed as the string "162". Entries
			// that pass an empty icon path and "0" give the module only the executable path to
			// work from.
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\rundll32.exe", "Set up a Network", this.livNetwork, this.ILNetwork, @"xwizards.dll, RunWizard {D1A42999-0ADF-11DA-B070-0011856571DE}", "Configs the wireless router or access point.", false, Module_GetItem.SystemDirectory + @"\imageres.dll", "162");
			// The two browser entries share one executable path and differ only in their
			// arguments. The second one passes -extoff, which starts the browser with add-ons
			// turned off.
			Module_GetItem.GetItem(Module_GetItem.ProgramFile + @"\Internet Explorer\IEXPLORE.EXE", "Internet Explorer", this.livNetwork, this.ILNetwork, "", "Internet Explorer.", false, "", "0");
			Module_GetItem.GetItem(Module_GetItem.ProgramFile + @"\Internet Explorer\iexplore.exe", "Internet Explorer (No Add-ons)", this.livNetwork, this.ILNetwork, "-extoff", "Start Internet Explorer without ActiveX controls or browser extensions.", false, "", "0");
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\rundll32.exe", "Organize IE Favorites", this.livNetwork, this.ILNetwork, "shdocvw.dll,DoOrganizeFavDlg", "Orgainizs your Internet Explorer Favorites.", false, Module_GetItem.SystemDirectory + @"\ieframe.dll", "2");
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\msra.exe", "Windows Remote Assistance", this.livNetwork, this.ILNetwork, "", "Invite a friend or technical support person to connect to your computer and help you, or offer to help someone else.", false, "", "0");
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\SystemPropertiesRemote.exe", "Remote Assistance Properties", this.livNetwork, this.ILNetwork, "", "The properties of Remote Assistance and Remote Desktop.", false, "", "0");
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\shrpubw.exe", "Create Shared Folder", this.livNetwork, this.ILNetwork, "", "Helps you share a computer folder so that it can be accessed by people on other computers in your network.", false, "", "0");
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\mstsc.exe", "Remote Desktop Connection", this.livNetwork, this.ILNetwork, "", "Use your computer to connect to a computer that is located elsewhere and run programs or access files.", false, "", "0");
			Module_GetItem.GetItem(Module_GetItem.ProgramFile + @"\Windows Collaboration\WinCollab.exe", "Windows Meeting Space", this.livNetwork, this.ILNetwork, "", "Share files, a program, or your desktop--any time, anywhere.", false, "", "0");
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\fsmgmt.msc", "Shared Folders", this.livNetwork, this.ILNetwork, "", "Displays shared folders, current sessions, and open files.", false, "", "0");
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\p2phost.exe", "People Near Me", this.livNetwork, this.ILNetwork, "", "View the peoples near this PC.", false, "", "0");
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\NetProj.exe", "Connect to a Network Projector", this.livNetwork, this.ILNetwork, "", "A network projector is a video projector that's connected to a wireless or wired local area network (LAN). You can connect to and operate the projector remotely over a network connection.", false, "", "0");
			// The DLL path is wrapped in escaped quotes because the program files root usually
			// contains spaces, and rundll32 reads its first argument up to the comma as the DLL
			// path.
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\rundll32.exe", "Hotmail Postbox", this.livNetwork, this.ILNetwork, "\"" + Module_GetItem.ProgramFile + "\\Internet Explorer\\hmmapi.dll\",OpenInboxHandler", "Login Hotmail postbox easily.", false, Module_GetItem.SystemDirectory + @"\shell32.dll", "130");
			// Command-line tools are started through cmd.exe with /k, which keeps the console open
			// after the tool exits so its output stays on screen. On this form, true for the
			// seventh argument and an empty description appear only on these cmd.exe entries.
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\cmd.exe", "ping", this.livNetwork, this.ILNetwork, "/k ping.exe", "", true, "", "0");
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\cmd.exe", "Route", this.livNetwork, this.ILNetwork, "/k route.exe", "", true, "", "0");
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\cmd.exe", "nslookup", this.livNetwork, this.ILNetwork, "/k nslookup.exe", "", true, "", "0");
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\cmd.exe", "finger", this.livNetwork, this.ILNetwork, "/k finger.exe", "", true, "", "0");
			// Adding /? makes the tool print its usage instead of doing any work, so the user sees
			// a help screen in the console that stays open.
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\cmd.exe", "Netstat", this.livNetwork, this.ILNetwork, "/k netstat.exe/?", "", true, "", "0");
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\cmd.exe", "At", this.livNetwork, this.ILNetwork, "/k at.exe/?", "", true, "", "0");
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\cmd.exe", "Net", this.livNetwork, this.ILNetwork, "/k net.exe", "", true, "", "0");
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\cmd.exe", "ipconfig", this.livNetwork, this.ILNetwork, "/k ipconfig.exe", "", true, "", "0");
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\cmd.exe", "netsh", this.livNetwork, this.ILNetwork, "/k netsh.exe", "", true, "", "0");
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\cmd.exe", "nbtstat", this.livNetwork, this.ILNetwork, "/k nbtstat.exe", "", true, "", "0");
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\cmd.exe", "tracert", this.livNetwork, this.ILNetwork, "/k tracert.exe", "", true, "", "0");
			Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\cmd.exe", "GetMAC", this.livNetwork, this.ILNetwork, "/k getmac.exe", "", true, "", "0");
			// Must pair with the BeginUpdate above. Without it, the list stays frozen and never
			// repaints.
			this.livNetwork.EndUpdate();
		}

		/// <summary>
		/// The cast of sender holds because the designer attaches this handler to livNetwork's
		/// DoubleClick and to nothing else.
		/// </summary>
		private void ListView_DoubleClick(object sender, EventArgs e)
		{
			// The wait cursor covers the synchronous call that starts the chosen entry. The
			// default cursor comes back once that call returns.
			this.Cursor = Cursors.WaitCursor;
			Module_GetItem.ListViewDoubleClick((ListView)sender);
			this.Cursor = Cursors.Default;
		}

		/// <summary>
		/// Keeps the main form's item actions in step with this list, so they can be used only
		/// while an entry is selected.
		/// </summary>
		public void livNetwork_SelectedIndexChanged(object sender, EventArgs e)
		{
			// SelectedIndexChanged also fires on a deselect, including the deselect step of moving
			// from one item to another. So this branch can run for a moment before the enable
			// branch below runs.
			if (this.livNetwork.SelectedItems.Count == 0)
			{
				MyProject.Forms.frmMain.btiLaunch.Enabled = false;
				MyProject.Forms.frmMain.btiCreateToDesktop.Enabled = false;
				MyProject.Forms.frmMain.btiPinToTaskbar.Enabled = false;
				((BaseItem)MyProject.Forms.frmMain.CBIRunAsAdministrator).Enabled = false;
				// Removing the menu stops a right-click from offering item actions when no entry
				// is selected. The return skips the enable branch below.
				this.livNetwork.ContextMenuStrip = null;
				return;
			}
			MyProject.Forms.frmMain.btiLaunch.Enabled = true;
			MyProject.Forms.frmMain.btiCreateToDesktop.Enabled = true;
			MyProject.Forms.frmMain.btiPinToTaskbar.Enabled = true;
			((BaseItem)MyProject.Forms.frmMain.CBIRunAsAdministrator).Enabled = true;
			// This list and frmOther's list both attach the main form's one ContextMenuStrip1. So
			// the menu is set on each selection instead of once at design time.
			this.livNetwork.ContextMenuStrip = MyProject.Forms.frmMain.ContextMenuStrip1;
		}
	}
}
