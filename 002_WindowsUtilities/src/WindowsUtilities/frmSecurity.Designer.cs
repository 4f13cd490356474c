using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace WindowsUtilities
{
	[DesignerGenerated]
	public class frmSecurity : Form
	{
		private System.ComponentModel.IContainer components;

		[AccessedThroughProperty("livSecurity")]
		private ListView _livSecurity;

		[AccessedThroughProperty("ILSecurity")]
		private ImageList _ILSecurity;

		[AccessedThroughProperty("ToolTip1")]
		private ToolTip _ToolTip1;

		internal virtual ListView livSecurity
		{
			get => this._livSecurity;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (this._livSecurity != null)
				{
					this._livSecurity.SelectedIndexChanged -= this.livSecurity_SelectedIndexChanged;
					this._livSecurity.DoubleClick -= this.ListView_DoubleClick;
				}
				this._livSecurity = value;
				if (this._livSecurity != null)
				{
					this._livSecurity.SelectedIndexChanged += this.livSecurity_SelectedIndexChanged;
					this._livSecurity.DoubleClick += this.ListView_DoubleClick;
				}
			}
		}

		internal virtual ImageList ILSecurity
		{
			get => this._ILSecurity;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set => this._ILSecurity = value;
		}

		internal virtual ToolTip ToolTip1
		{
			get => this._ToolTip1;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set => this._ToolTip1 = value;
		}

		public frmSecurity()
		{
			this.Load += this.frmFile_Load;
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
			this.livSecurity = new System.Windows.Forms.ListView();
			this.ILSecurity = new System.Windows.Forms.ImageList(this.components);
			this.ToolTip1 = new System.Windows.Forms.ToolTip(this.components);
			this.SuspendLayout();
			this.livSecurity.Dock = System.Windows.Forms.DockStyle.Fill;
			this.livSecurity.LargeImageList = this.ILSecurity;
			this.livSecurity.Location = new System.Drawing.Point(0, 0);
			this.livSecurity.Name = "livSecurity";
			this.livSecurity.ShowItemToolTips = true;
			this.livSecurity.Size = new System.Drawing.Size(571, 450);
			this.livSecurity.TabIndex = 0;
			this.livSecurity.UseCompatibleStateImageBehavior = false;
			this.ILSecurity.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit;
			this.ILSecurity.ImageSize = new System.Drawing.Size(32, 32);
			this.ILSecurity.TransparentColor = System.Drawing.Color.Transparent;
			this.ToolTip1.AutomaticDelay = 200;
			this.ToolTip1.AutoPopDelay = 30000;
			this.ToolTip1.InitialDelay = 200;
			this.ToolTip1.ReshowDelay = 40;
			this.AutoScaleDimensions = new System.Drawing.SizeF(7f, 15f);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(571, 450);
			base.Controls.Add(this.livSecurity);
			this.Font = new System.Drawing.Font("Segoe UI", 12f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, 134);
			base.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
			this.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
			base.Name = "frmSecurity";
			base.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
			this.ResumeLayout(false);
		}

		private void frmFile_Load(object sender, EventArgs e)
		{
			this.livSecurity.BeginUpdate();
			Module_GetItem.GetSystemItemByClassID("{D8559EB9-20C0-410E-BEDA-7ED416AECC2A}", this.livSecurity, this.ILSecurity);
			Module_GetItem.GetSystemItemByClassID("{60632754-c523-4b62-b45c-4172da012619}", this.livSecurity, this.ILSecurity);
			Module_GetItem.GetSystemItemByClassID("{7A9D77BD-5403-11d2-8785-2E0420524153}", this.livSecurity, this.ILSecurity);
			Module_GetItem.GetSystemItemByClassID("{9FE63AFD-59CF-4419-9775-ABCC3849F861}", this.livSecurity, this.ILSecurity);
			Module_GetItem.GetSystemItemByClassID("{D9EF8727-CAC2-4e60-809E-86F80A666C91}", this.livSecurity, this.ILSecurity);
			Module_GetItem.GetSystemItemByClassID("{1206F5F1-0569-412C-8FEC-3204630DFB70}", this.livSecurity, this.ILSecurity);
			Module_GetItem.GetSystemItemByClassID("{96AE8D84-A250-4520-95A5-A47A7E3C548B}", this.livSecurity, this.ILSecurity);
			Module_GetItem.GetSystemItemByClassID("{4026492F-2F69-46B8-B9BF-5654FC07E423}", this.livSecurity, this.ILSecurity);
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "rundll32.exe")), "Safely Remove Hardware", this.livSecurity, this.ILSecurity, @"shell32.dll,Control_RunDLL hotplug.dll", "Removes your hardwares from PC safely.", false, Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "hotplug.dll")), "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "mrt.exe")), "Malicious Software Removal Tool", this.livSecurity, this.ILSecurity, "", "This tool scans for and automatically removes prevalent malicious software.", false, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "firewallsettings.exe")), "Windows Firewall Settings", this.livSecurity, this.ILSecurity, "", "This tool will allow you to set Windows firewall simply.", false, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "wf.msc")), "Windows Firewall with Advanced Security", this.livSecurity, this.ILSecurity, "", "The Windows Firewall with Advanced Security snap-in enables you to configure both firewall settings and security (IPsec) settings in one interface.", false, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "UserAccountControlSettings.exe")), "User Account Control settings", this.livSecurity, this.ILSecurity, "", "User Account Control (UAC) notifies you before changes are made to your computer that require administrator-level permission. The default UAC setting notifies you when programs try to make changes to your computer, but you can control how often you are notified by UAC by adjusting the settings.", false, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "lusrmgr.msc")), "Local Users and Groups", this.livSecurity, this.ILSecurity, "", "Use Local Users and Groups to create and manage users and groups that are stored locally on a computer.", false, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "credwiz.exe")), "Backup and Restore User Names and Passwords", this.livSecurity, this.ILSecurity, "", "Back up or restore your Stored User Names and Passwords.", false, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "rundll32.exe")), "Stored User Names and Passwords", this.livSecurity, this.ILSecurity, "keymgr.dll, KRShowKeyMgr", "Edit stored user names and passwords.", false, Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "keymgr.dll")), "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "rundll32.exe")), "Forgotten Password Wizard", this.livSecurity, this.ILSecurity, "keymgr.dll, PRShowSaveWizardExW", "This wizard helps you create a 'password reset' disk. If you forget the password for this user account and unable to log on, you can use this disk to create a new password.", false, Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "keymgr.dll")), "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "sdclt.exe")), "Backup and Restore", this.livSecurity, this.ILSecurity, "", "Configures backup and shows the status of the last backup.", false, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "syskey.exe")), "Securing Account Database", this.livSecurity, this.ILSecurity, "", "This tool will allow you to configure the Accounts Database to enable additional encryption, further protecting the database from compromise.", false, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "secpol.msc")), "Local Security Settings", this.livSecurity, this.ILSecurity, "", "The Security Settings Extension snap-in extends the Group Policy snap-in and helps you define security policies for computers in your domain.", false, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "rekeywiz.exe")), "Encrypting File System(EFS)", this.livSecurity, this.ILSecurity, "", "Encrypting File System (EFS) is a feature of Windows that allows you to store folders and files on your hard disk in an encrypted format.", false, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "certmgr.msc")), "Certificates", this.livSecurity, this.ILSecurity, "", "The Certificates snap-in allows you to browse the contents of the certificate stores for yourself, a service, or a computer.", false, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "rundll32.exe")), "Content Advisor", this.livSecurity, this.ILSecurity, "msrating.dll,RatingSetupUI", "Content Advisor is a tool for controlling the types of content that your computer can access on the Internet. After you turn on Content Advisor, only rated content that meets or exceeds your criteria can be viewed. You can adjust the settings to suit your preferences.", false, Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "imageres.dll")), "102");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "SystemPropertiesDataExecutionPrevention.exe")), "Data Execution Prevention", this.livSecurity, this.ILSecurity, "", "Data Execution Prevention (DEP) is a security feature that can help prevent damage to your computer from viruses and other security threats.", false, "", "0");
			Module_GetItem.GetItem(Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "rundll32.exe")), "Password Reset Wizard", this.livSecurity, this.ILSecurity, "keymgr.dll,PRShowRestoreWizardExW", "If you forget the password for this user account and are unable to logon, this wizard helps you reset the password.", false, Conversions.ToString(Operators.AddObject(Operators.AddObject(Module_GetItem.SystemDirectory, @"\"), "imageres.dll")), "77");
			this.livSecurity.EndUpdate();
		}

		private void ListView_DoubleClick(object sender, EventArgs e)
		{
			base.Cursor = Cursors.WaitCursor;
			Module_GetItem.ListViewDoubleClick((ListView)sender);
			base.Cursor = Cursors.Default;
		}

		public void livSecurity_SelectedIndexChanged(object sender, EventArgs e)
		{
			if (this.livSecurity.SelectedItems.Count == 0)
			{
				WindowsUtilities.My.MyProject.Forms.frmMain.btiLaunch.Enabled = false;
				WindowsUtilities.My.MyProject.Forms.frmMain.btiCreateToDesktop.Enabled = false;
				WindowsUtilities.My.MyProject.Forms.frmMain.btiPinToTaskbar.Enabled = false;
				WindowsUtilities.My.MyProject.Forms.frmMain.CBIRunAsAdministrator.Enabled = false;
				this.livSecurity.ContextMenuStrip = null;
			}
			else
			{
				WindowsUtilities.My.MyProject.Forms.frmMain.btiLaunch.Enabled = true;
				WindowsUtilities.My.MyProject.Forms.frmMain.btiCreateToDesktop.Enabled = true;
				WindowsUtilities.My.MyProject.Forms.frmMain.btiPinToTaskbar.Enabled = true;
				WindowsUtilities.My.MyProject.Forms.frmMain.CBIRunAsAdministrator.Enabled = true;
				this.livSecurity.ContextMenuStrip = WindowsUtilities.My.MyProject.Forms.frmMain.ContextMenuStrip1;
			}
		}
	}
}
