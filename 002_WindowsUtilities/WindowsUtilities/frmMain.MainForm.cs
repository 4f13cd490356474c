using DevComponents.DotNetBar;
using System.Windows.Forms;

namespace WindowsUtilities
{
	/// <summary>
	/// frmMain is the main form that the VB pages (frmDevices, frmDisk) reach through ShellHelper's
	/// My.Forms.MainForm: its items there are the ones the C# pages set. frmMain has four
	/// selection-dependent items; the fifth and sixth item and the two menu buttons name the
	/// shortcut and pin items again, which ContextMenuStrip1 repeats.
	/// </summary>
	public partial class frmMain : IMainForm
	{
		BaseItem IMainForm.ItemButton1 => btiLaunch;
		BaseItem IMainForm.ItemButton2 => btiCreateToDesktop;
		BaseItem IMainForm.ItemButton3 => btiPinToTaskbar;
		BaseItem IMainForm.ItemButton4 => CBIRunAsAdministrator;
		BaseItem IMainForm.ItemButton5 => btiCreateToDesktop;
		BaseItem IMainForm.ItemButton6 => btiPinToTaskbar;
		ButtonItem IMainForm.ContextMenuButton1 => btiCreateToDesktop;
		ButtonItem IMainForm.ContextMenuButton2 => btiPinToTaskbar;
		ContextMenuStrip IMainForm.ItemContextMenu => ContextMenuStrip1;
	}
}
