using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace WindowsUtilities
{
	[DesignerGenerated]
	public class frmSystem : Form
	{
		private System.ComponentModel.IContainer components;

		[AccessedThroughProperty("livSystem")]
		private ListView _livSystem;

		[AccessedThroughProperty("ILSysCom")]
		private ImageList _ILSysCom;

		[AccessedThroughProperty("ToolTip1")]
		private ToolTip _ToolTip1;

		internal virtual ListView livSystem
		{
			get => this._livSystem;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (this._livSystem != null)
				{
					this._livSystem.DoubleClick -= this.ListView_DoubleClick;
					this._livSystem.SelectedIndexChanged -= this.livSystem_SelectedIndexChanged;
				}
				this._livSystem = value;
				if (this._livSystem != null)
				{
					this._livSystem.DoubleClick += this.ListView_DoubleClick;
					this._livSystem.SelectedIndexChanged += this.livSystem_SelectedIndexChanged;
				}
			}
		}

		internal virtual ImageList ILSysCom
		{
			get => this._ILSysCom;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set => this._ILSysCom = value;
		}

		internal virtual ToolTip ToolTip1
		{
			get => this._ToolTip1;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set => this._ToolTip1 = value;
		}

		public frmSystem()
		{
			this.Load += this.frmSystem_Load;
			this.InitializeComponent();
		}

		[DebuggerNonUserCode]
		protected override void Dispose(bool disposing)
		{
			if (disposing && this.components != null)
			{
				this.components.Dispose();
			}
			base.Dispose(disposing);
		}

		[DebuggerStepThrough]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.livSystem = new System.Windows.Forms.ListView();
			this.ILSysCom = new System.Windows.Forms.ImageList(this.components);
			this.ToolTip1 = new System.Windows.Forms.ToolTip(this.components);
			this.SuspendLayout();
			this.livSystem.Dock = System.Windows.Forms.DockStyle.Fill;
			this.livSystem.LargeImageList = this.ILSysCom;
			this.livSystem.Location = new System.Drawing.Point(0, 0);
			this.livSystem.Name = "livSystem";
			this.livSystem.ShowItemToolTips = true;
			this.livSystem.Size = new System.Drawing.Size(571, 450);
			this.livSystem.TabIndex = 0;
			this.livSystem.UseCompatibleStateImageBehavior = false;
			this.ILSysCom.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit;
			this.ILSysCom.ImageSize = new System.Drawing.Size(32, 32);
			this.ILSysCom.TransparentColor = System.Drawing.Color.Transparent;
			this.ToolTip1.AutomaticDelay = 200;
			this.ToolTip1.AutoPopDelay = 30000;
			this.ToolTip1.InitialDelay = 200;
			this.ToolTip1.ReshowDelay = 40;
			this.AutoScaleDimensions = new System.Drawing.SizeF(7f, 15f);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(571, 450);
			base.Controls.Add(this.livSystem);
			this.Font = new System.Drawing.Font("Segoe UI", 12f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, 134);
			base.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
			this.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
			base.Name = "frmSystem";
			base.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
			this.ResumeLayout(false);
		}

		private void frmSystem_Load(object sender, EventArgs e)
		{
			this.livSystem.BeginUpdate();
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Module_GetItem.WindowsDirectory, @"\explorer.exe")), "Applications", this.livSystem, this.ILSysCom, "shell:::{4234d49b-0245-4df3-b780-3893943456e1}", "Shows all applications", false, Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "twinui.dll")), "0");
			Module_GetItem.GetSystemItemByClassID("{26EE0668-A00A-44D7-9371-BEB064C98683}", this.livSystem, this.ILSysCom);
			Module_GetItem.GetSystemItemByClassID("{ED7BA470-8E54-465E-825C-99712043E01C}", this.livSystem, this.ILSysCom);
			Module_GetItem.GetSystemItemByClassID("{20d04fe0-3aea-1069-a2d8-08002b30309d}", this.livSystem, this.ILSysCom);
			Module_GetItem.GetSystemItemByClassID("{D20EA4E1-3957-11d2-A40B-0C5020524153}", this.livSystem, this.ILSysCom);
			Module_GetItem.GetSystemItemByClassID("{BB64F8A7-BEE7-4E1A-AB8D-7D8273F7FDB6}", this.livSystem, this.ILSysCom);
			Module_GetItem.GetSystemItemByClassID("{BB06C0E4-D293-4f75-8A90-CB05B6477EEE}", this.livSystem, this.ILSysCom);
			Module_GetItem.GetSystemItemByClassID("{2559a1f0-21d7-11d4-bdaf-00c04f60b9f0}", this.livSystem, this.ILSysCom);
			Module_GetItem.GetSystemItemByClassID("{3080F90E-D7AD-11D9-BD98-0000947B0257}", this.livSystem, this.ILSysCom);
			Module_GetItem.GetSystemItemByClassID("{67718415-c450-4f3c-bf8a-b487642dc39b}", this.livSystem, this.ILSysCom);
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "taskkill.exe")), "Kill All Running Programs", this.livSystem, this.ILSysCom, "/F /FI \"USERNAME eq " + Environment.UserName.Replace("\"", "") + "\" /FI \"IMAGENAME ne explorer.exe\" /FI \"IMAGENAME ne dwm.exe\"", "Kill all the running programs.", false, Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "imageres.dll")), "84");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "perfmon.exe")), "Reliability and Performance Monitor", this.livSystem, this.ILSysCom, "", "Examines how programs you run affect your computer's performance, both in real time and by collecting log data for later analysis.", false, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "resmon.exe")), "Resource Monitor", this.livSystem, this.ILSysCom, "", "Windows Resource Monitor is a system tool that allows you to view information about the use of hardware (CPU, memory, disk, and network) and software (file handles and modules) resources in real time. ", false, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "taskschd.msc")), "Task Scheduler", this.livSystem, this.ILSysCom, " /s", "Schedule computer tasks to run automatically.", false, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "taskmgr.exe")), "Task Manager", this.livSystem, this.ILSysCom, "", "Shows you the programs, processes, and services that are currently running on your computer.", false, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.WindowsDirectory, @"\"), "regedit.exe")), "Registry Editor", this.livSystem, this.ILSysCom, "", "Registry Editor is an advanced tool for viewing and changing settings in your system registry.", false, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "dxdiag.exe")), "DirectX Diagnostic Tool", this.livSystem, this.ILSysCom, "", "The Microsoft DirectX Diagnostic Tool enables you to test sound and graphics output and Microsoft DirectPlay service providers.", false, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "msconfig.exe")), "System Configuration Utility", this.livSystem, this.ILSysCom, "", "System Configuration Utility automates the routine troubleshooting steps that Microsoft Product Support Services technicians use when diagnosing Windows configuration issues.", false, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "wercon.exe")), "Problem Reports and Solutions", this.livSystem, this.ILSysCom, "", "Check online for solutions to software problems, choose reporting settings, and see problem reports for your computer.", false, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "compmgmt.msc")), "Computer Management", this.livSystem, this.ILSysCom, "", "Computer management and related system tools.", false, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "services.msc")), "Services", this.livSystem, this.ILSysCom, "", "Starts, stops, and configures Windows services.", false, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "eventvwr.msc")), "Event Viewer", this.livSystem, this.ILSysCom, "", "With Event Viewer, users can monitor events recorded in the Application, Security, and System logs.", false, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "gpedit.msc")), "Group Policy", this.livSystem, this.ILSysCom, "", "This snap-in allows you to edit Group Policy Objects which can be linked to a Site, Domain, or Organizational Unit in the Active Directory or stored on a computer.", false, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "msinfo32.exe")), "System Information", this.livSystem, this.ILSysCom, "", "Shows details about your computer's hardware configuration, computer components, and software, including drivers.", false, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "msdt.exe")), "Support Diagnostic Tool", this.livSystem, this.ILSysCom, "", "Checks your computer.", false, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "comexp.msc")), "Component Services", this.livSystem, this.ILSysCom, "", "Component Services focuses on the administration of COM+ applications. Developers use COM+ to develop distributed applications. Administrators use Component Services to manage those applications.", false, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "ComputerDefaults.exe")), "Set Program Access and Computer Defaults", this.livSystem, this.ILSysCom, "", "Set Program Access and Computer Defaults makes it easy for you to change the default program used for certain activities, such as web browsing, sending e?mail, playing audio and video files, and using instant messaging.", false, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "SystemPropertiesPerformance.exe")), "Visual Effects", this.livSystem, this.ILSysCom, "", "Select the settings you want to use for the appearance and performance of Windows on this computer.", false, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "DpiScaling.exe")), "DPI Scaling", this.livSystem, this.ILSysCom, "", "Makes the text on your screen larger or smaller", false, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "rundll32.exe")), "Screen Resolution", this.livSystem, this.ILSysCom, "shell32.dll,Control_RunDLL desk.cpl", "Set screen resolution.", false, Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "Display.dll")), "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "dccw.exe")), "Display Color Calibration", this.livSystem, this.ILSysCom, "", "You can improve the color on your display by using Display Color Calibration to make sure that colors appear accurately.", false, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "rsop.msc")), "Resultant Set of Policy", this.livSystem, this.ILSysCom, "", "This snap-in allows you to view the Resultant Set of Policy for a user on a machine. The snap-in can be used to view policy that has been applied as well as predict what policy would be applied to a user on a machine.", false, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "wmimgmt.msc")), "Windows Management Infrastructure(WMI)", this.livSystem, this.ILSysCom, "", "Allows configuration and control of the Windows Management Instrumentation (WMI) service.", false, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "odbcad32.exe")), "ODBC Data Source Administrator", this.livSystem, this.ILSysCom, "", "Adds, deletes, or sets up data sources with user data source names.", false, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "wscript.exe")), "Windows Script Host Settings", this.livSystem, this.ILSysCom, "", "Set global properties for all scripts that are run with the Windows-based script host.", false, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "wscript.exe")), "Windows Script Host Settings", this.livSystem, this.ILSysCom, "", "Set global properties for all scripts that are run with the Windows-based script host.", false, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\WindowsPowerShell\v1.0\"), "powershell.exe")), "Windows Power Shell", this.livSystem, this.ILSysCom, "", "Windows PowerShell is Microsoft's task automation framework, consisting of a command-line shell and associated scripting language built on top of, and integrated with the .NET Framework. PowerShell provides full access to COM and WMI, enabling administrators to perform administrative tasks on both local and remote Windows systems.", false, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "cmd.exe")), "Command Prompt", this.livSystem, this.ILSysCom, "", "", true, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "cmd.exe")), "SystemInfo", this.livSystem, this.ILSysCom, "/k systeminfo.exe", "", true, "", "0");
			this.livSystem.EndUpdate();
		}

		private void ListView_DoubleClick(object sender, EventArgs e)
		{
			base.Cursor = Cursors.WaitCursor;
			Module_GetItem.ListViewDoubleClick((ListView)sender);
			base.Cursor = Cursors.Default;
		}

		public void livSystem_SelectedIndexChanged(object sender, EventArgs e)
		{
			if (this.livSystem.SelectedItems.Count == 0)
			{
				WindowsUtilities.My.MyProject.Forms.frmMain.btiLaunch.Enabled = false;
				WindowsUtilities.My.MyProject.Forms.frmMain.btiCreateToDesktop.Enabled = false;
				WindowsUtilities.My.MyProject.Forms.frmMain.btiPinToTaskbar.Enabled = false;
				WindowsUtilities.My.MyProject.Forms.frmMain.CBIRunAsAdministrator.Enabled = false;
				this.livSystem.ContextMenuStrip = null;
			}
			else
			{
				WindowsUtilities.My.MyProject.Forms.frmMain.btiLaunch.Enabled = true;
				WindowsUtilities.My.MyProject.Forms.frmMain.btiCreateToDesktop.Enabled = true;
				WindowsUtilities.My.MyProject.Forms.frmMain.btiPinToTaskbar.Enabled = true;
				WindowsUtilities.My.MyProject.Forms.frmMain.CBIRunAsAdministrator.Enabled = true;
				this.livSystem.ContextMenuStrip = WindowsUtilities.My.MyProject.Forms.frmMain.ContextMenuStrip1;
			}
		}
	}
}
