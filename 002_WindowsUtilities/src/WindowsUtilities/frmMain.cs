/*
 * Declares the main window's designer layout. It has a top toolbar (Bar2) with the shortcut, pin,
 * launch and exit actions, and a vertical ItemPanel1 on the left with the page buttons. A context
 * menu repeats the three selection actions. Create, Run as Administrator, Pin and Launch start
 * disabled. Each control is reached through a property whose setter also attaches its event
 * handler, so the assignments in InitializeComponent wire up the events. The context-menu items
 * share their handlers with the matching toolbar buttons.
 */
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace WindowsUtilities
{
	[Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class frmMain : System.Windows.Forms.Form
	{
		//Form overrides dispose to clean up the component list.
		[DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			// The finally block makes base.Dispose run even if disposing the component container
			// throws. The container is released only when disposing is true.
			try {
				if (disposing && components != null) {
					components.Dispose();
				}
			} finally {
				base.Dispose(disposing);
			}
		}

		//Required by the Windows Form Designer
		private System.ComponentModel.IContainer components;

		//NOTE: The following procedure is required by the Windows Form Designer
		//It can be modified using the Windows Form Designer.  
		//Do not modify it using the code editor.
		[DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmMain));
			this.BIIEProperty = new DevComponents.DotNetBar.ButtonItem();
			this.BIPlusin = new DevComponents.DotNetBar.ButtonItem();
			this.BIPluginBlocker = new DevComponents.DotNetBar.ButtonItem();
			this.BIFavoritesChecker = new DevComponents.DotNetBar.ButtonItem();
			this.BIHosts = new DevComponents.DotNetBar.ButtonItem();
			this.StyleManager1 = new DevComponents.DotNetBar.StyleManager(this.components);
			this.Bar2 = new DevComponents.DotNetBar.Bar();
			this.btiCreateToDesktop = new DevComponents.DotNetBar.ButtonItem();
			this.CBIRunAsAdministrator = new DevComponents.DotNetBar.CheckBoxItem();
			this.btiPinToTaskbar = new DevComponents.DotNetBar.ButtonItem();
			this.btiLaunch = new DevComponents.DotNetBar.ButtonItem();
			this.btiExit = new DevComponents.DotNetBar.ButtonItem();
			this.ItemPanel1 = new DevComponents.DotNetBar.ItemPanel();
			this.btiSystem = new DevComponents.DotNetBar.ButtonItem();
			this.btiDevice = new DevComponents.DotNetBar.ButtonItem();
			this.btiSecurity = new DevComponents.DotNetBar.ButtonItem();
			this.btiDisk = new DevComponents.DotNetBar.ButtonItem();
			this.btiFile = new DevComponents.DotNetBar.ButtonItem();
			this.btiNetwork = new DevComponents.DotNetBar.ButtonItem();
			this.btiOther = new DevComponents.DotNetBar.ButtonItem();
			this.btiControlPanel = new DevComponents.DotNetBar.ButtonItem();
			this.ContextMenuStrip1 = new System.Windows.Forms.ContextMenuStrip(this.components);
			this.tsmiCreateDesktopShortcut = new System.Windows.Forms.ToolStripMenuItem();
			this.ToolStripSeparator1 = new System.Windows.Forms.ToolStripSeparator();
			this.tsmiPinToTaskbar = new System.Windows.Forms.ToolStripMenuItem();
			this.ToolStripSeparator2 = new System.Windows.Forms.ToolStripSeparator();
			this.tsmiLaunch = new System.Windows.Forms.ToolStripMenuItem();
			((System.ComponentModel.ISupportInitialize)this.Bar2).BeginInit();
			this.ContextMenuStrip1.SuspendLayout();
			this.SuspendLayout();
			//BIIEProperty
			this.BIIEProperty.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText;
			this.BIIEProperty.Image = (System.Drawing.Image)resources.GetObject("BIIEProperty.Image");
			this.BIIEProperty.Name = "BIIEProperty";
			this.BIIEProperty.Text = "Properties";
			//BIPlusin
			this.BIPlusin.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText;
			this.BIPlusin.Image = (System.Drawing.Image)resources.GetObject("BIPlusin.Image");
			this.BIPlusin.Name = "BIPlusin";
			this.BIPlusin.Text = "Plugin Manager";
			//BIPluginBlocker
			this.BIPluginBlocker.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText;
			this.BIPluginBlocker.Image = (System.Drawing.Image)resources.GetObject("BIPluginBlocker.Image");
			this.BIPluginBlocker.Name = "BIPluginBlocker";
			this.BIPluginBlocker.Text = "Plugin Blocker";
			//BIFavoritesChecker
			this.BIFavoritesChecker.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText;
			this.BIFavoritesChecker.Image = (System.Drawing.Image)resources.GetObject("BIFavoritesChecker.Image");
			this.BIFavoritesChecker.Name = "BIFavoritesChecker";
			this.BIFavoritesChecker.Text = "Favorites Checker";
			//BIHosts
			this.BIHosts.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText;
			this.BIHosts.Image = (System.Drawing.Image)resources.GetObject("BIHosts.Image");
			this.BIHosts.Name = "BIHosts";
			this.BIHosts.Text = "Hosts File";
			//StyleManager1
			this.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2007Blue;
			//Bar2
			this.Bar2.Dock = System.Windows.Forms.DockStyle.Top;
			this.Bar2.Font = new System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel);
			this.Bar2.Items.AddRange(new DevComponents.DotNetBar.BaseItem[] {
				this.btiCreateToDesktop,
				this.CBIRunAsAdministrator,
				this.btiPinToTaskbar,
				this.btiLaunch,
				this.btiExit
			});
			this.Bar2.Location = new System.Drawing.Point(0, 0);
			this.Bar2.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
			this.Bar2.Name = "Bar2";
			this.Bar2.Size = new System.Drawing.Size(729, 43);
			this.Bar2.Stretch = true;
			this.Bar2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled;
			this.Bar2.TabIndex = 62;
			this.Bar2.TabStop = false;
			//btiCreateToDesktop
			this.btiCreateToDesktop.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText;
			this.btiCreateToDesktop.Enabled = false;
			this.btiCreateToDesktop.Image = (System.Drawing.Image)resources.GetObject("btiCreateToDesktop.Image");
			this.btiCreateToDesktop.Name = "btiCreateToDesktop";
			this.btiCreateToDesktop.Text = "Create to Desktop";
			this.btiCreateToDesktop.Tooltip = "Creates the shortcut of selected program on Desktop.";
			//CBIRunAsAdministrator
			this.CBIRunAsAdministrator.Enabled = false;
			this.CBIRunAsAdministrator.Name = "CBIRunAsAdministrator";
			this.CBIRunAsAdministrator.Text = "Run as Administrator";
			this.CBIRunAsAdministrator.Tooltip = "Creates the shortcut as administrator privilege.";
			//btiPinToTaskbar
			this.btiPinToTaskbar.BeginGroup = true;
			this.btiPinToTaskbar.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText;
			this.btiPinToTaskbar.Enabled = false;
			this.btiPinToTaskbar.Image = (System.Drawing.Image)resources.GetObject("btiPinToTaskbar.Image");
			this.btiPinToTaskbar.Name = "btiPinToTaskbar";
			this.btiPinToTaskbar.Text = "Pin to Taskbar";
			this.btiPinToTaskbar.Tooltip = "Pins the selected program to Taskbar.";
			//btiLaunch
			this.btiLaunch.BeginGroup = true;
			this.btiLaunch.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText;
			this.btiLaunch.Enabled = false;
			this.btiLaunch.Image = (System.Drawing.Image)resources.GetObject("btiLaunch.Image");
			this.btiLaunch.Name = "btiLaunch";
			this.btiLaunch.Text = "Launch Program";
			this.btiLaunch.Tooltip = "Launchs the selected program.";
			//btiExit
			this.btiExit.BeginGroup = true;
			this.btiExit.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText;
			this.btiExit.FixedSize = new System.Drawing.Size(70, 40);
			this.btiExit.Image = (System.Drawing.Image)resources.GetObject("btiExit.Image");
			this.btiExit.Name = "btiExit";
			this.btiExit.Text = "Exit";
			this.btiExit.Tooltip = "Ends this program.";
			//ItemPanel1
			this.ItemPanel1.BackColor = System.Drawing.SystemColors.Window;
			this.ItemPanel1.BackgroundStyle.Class = "ItemPanel";
			this.ItemPanel1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
			this.ItemPanel1.ContainerControlProcessDialogKey = true;
			this.ItemPanel1.Dock = System.Windows.Forms.DockStyle.Left;
			this.ItemPanel1.Font = new System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, ((byte)(134)));
			
			this.ItemPanel1.Items.AddRange(new DevComponents.DotNetBar.BaseItem[] {
				this.btiSystem,
				this.btiDevice,
				this.btiSecurity,
				this.btiDisk,
				this.btiFile,
				this.btiNetwork,
				this.btiOther,
				this.btiControlPanel
			});
			this.ItemPanel1.ItemSpacing = 7;
			this.ItemPanel1.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical;
			this.ItemPanel1.Location = new System.Drawing.Point(0, 43);
			this.ItemPanel1.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
			this.ItemPanel1.Name = "ItemPanel1";
			this.ItemPanel1.Size = new System.Drawing.Size(154, 454);
			this.ItemPanel1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled;
			this.ItemPanel1.TabIndex = 64;
			//btiSystem
			this.btiSystem.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText;
			this.btiSystem.Image = (System.Drawing.Image)resources.GetObject("btiSystem.Image");
			this.btiSystem.Name = "btiSystem";
			this.btiSystem.Text = "System Utilities";
			//btiDevice
			this.btiDevice.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText;
			this.btiDevice.Image = (System.Drawing.Image)resources.GetObject("btiDevice.Image");
			this.btiDevice.Name = "btiDevice";
			this.btiDevice.Text = "Device Utilities";
			//btiSecurity
			this.btiSecurity.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText;
			this.btiSecurity.Image = (System.Drawing.Image)resources.GetObject("btiSecurity.Image");
			this.btiSecurity.Name = "btiSecurity";
			this.btiSecurity.Text = "Security Utilities";
			//btiDisk
			this.btiDisk.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText;
			this.btiDisk.Image = (System.Drawing.Image)resources.GetObject("btiDisk.Image");
			this.btiDisk.Name = "btiDisk";
			this.btiDisk.Text = "Disk Utilities";
			//btiFile
			this.btiFile.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText;
			this.btiFile.Image = (System.Drawing.Image)resources.GetObject("btiFile.Image");
			this.btiFile.Name = "btiFile";
			this.btiFile.Text = "File Utilities";
			//btiNetwork
			this.btiNetwork.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText;
			this.btiNetwork.Image = (System.Drawing.Image)resources.GetObject("btiNetwork.Image");
			this.btiNetwork.Name = "btiNetwork";
			this.btiNetwork.Text = "Network Utilities";
			//btiOther
			this.btiOther.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText;
			this.btiOther.Image = (System.Drawing.Image)resources.GetObject("btiOther.Image");
			this.btiOther.Name = "btiOther";
			this.btiOther.Text = "Other Utilities";
			//btiControlPanel
			this.btiControlPanel.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText;
			this.btiControlPanel.Image = (System.Drawing.Image)resources.GetObject("btiControlPanel.Image");
			this.btiControlPanel.Name = "btiControlPanel";
			this.btiControlPanel.Text = "Control Panel";
			//ContextMenuStrip1
			this.ContextMenuStrip1.Font = new System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel);
			
			this.ContextMenuStrip1.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
				this.tsmiCreateDesktopShortcut,
				this.ToolStripSeparator1,
				this.tsmiPinToTaskbar,
				this.ToolStripSeparator2,
				this.tsmiLaunch
			});
			this.ContextMenuStrip1.Name = "ContextMenuStrip1";
			this.ContextMenuStrip1.Size = new System.Drawing.Size(169, 82);
			//tsmiCreateDesktopShortcut
			this.tsmiCreateDesktopShortcut.Name = "tsmiCreateDesktopShortcut";
			this.tsmiCreateDesktopShortcut.Size = new System.Drawing.Size(168, 22);
			this.tsmiCreateDesktopShortcut.Text = "Create to Desktop";
			//ToolStripSeparator1
			this.ToolStripSeparator1.Name = "ToolStripSeparator1";
			this.ToolStripSeparator1.Size = new System.Drawing.Size(165, 6);
			//tsmiPinToTaskbar
			this.tsmiPinToTaskbar.Name = "tsmiPinToTaskbar";
			this.tsmiPinToTaskbar.Size = new System.Drawing.Size(168, 22);
			this.tsmiPinToTaskbar.Text = "Pin to Taskbar";
			//ToolStripSeparator2
			this.ToolStripSeparator2.Name = "ToolStripSeparator2";
			this.ToolStripSeparator2.Size = new System.Drawing.Size(165, 6);
			//tsmiLaunch
			this.tsmiLaunch.Name = "tsmiLaunch";
			this.tsmiLaunch.Size = new System.Drawing.Size(168, 22);
			this.tsmiLaunch.Text = "Launch Program";
			//frmMain
			this.AutoScaleDimensions = new System.Drawing.SizeF(7F, 15F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(729, 497);
			this.Controls.Add(this.ItemPanel1);
			this.Controls.Add(this.Bar2);
			this.Font = new System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, ((byte)(134)));
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
			this.Icon = (System.Drawing.Icon)resources.GetObject("$this.Icon");
			this.IsMdiContainer = true;
			this.Margin = new System.Windows.Forms.Padding(2, 4, 2, 4);
			this.MaximizeBox = false;
			this.Name = "frmMain";
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
			((System.ComponentModel.ISupportInitialize)this.Bar2).EndInit();
			this.ContextMenuStrip1.ResumeLayout(false);
			this.ResumeLayout(false);

		}
		/// <summary>
		/// Plain accessor over a backing field. The Synchronized attribute makes the setter lock on
		/// the form instance.
		/// </summary>
		internal virtual DevComponents.DotNetBar.ButtonItem BIIEProperty {
			get { return _BIIEProperty; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _BIIEProperty = value; }
		}

		internal virtual DevComponents.DotNetBar.ButtonItem BIPlusin {
			get { return _BIPlusin; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _BIPlusin = value; }
		}

		internal virtual DevComponents.DotNetBar.ButtonItem BIPluginBlocker {
			get { return _BIPluginBlocker; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _BIPluginBlocker = value; }
		}

		internal virtual DevComponents.DotNetBar.ButtonItem BIFavoritesChecker {
			get { return _BIFavoritesChecker; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _BIFavoritesChecker = value; }
		}

		internal virtual DevComponents.DotNetBar.ButtonItem BIHosts {
			get { return _BIHosts; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _BIHosts = value; }
		}

		/// <summary>
		/// Receives the color scheme applied in frmMain_Load before the first page opens.
		/// </summary>
		internal virtual DevComponents.DotNetBar.StyleManager StyleManager1 {
			get { return _StyleManager1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _StyleManager1 = value; }
		}

		internal virtual DevComponents.DotNetBar.Bar Bar2 {
			get { return _Bar2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Bar2 = value; }
		}

		/// <summary>
		/// Detaches the click handler from the old button before storing the new one, then attaches
		/// it. Reassigning therefore never leaves the handler on a stale button or subscribed
		/// twice, and assigning null only detaches it.
		/// </summary>
		internal virtual DevComponents.DotNetBar.ButtonItem btiCreateToDesktop {
			get { return _btiCreateToDesktop; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value2 = btiCreateToDesktop_Click;
				if (_btiCreateToDesktop != null)
					_btiCreateToDesktop.Click -= value2;
				_btiCreateToDesktop = value;
				if (_btiCreateToDesktop != null)
					_btiCreateToDesktop.Click += value2;
			}
		}

		/// <summary>
		/// Same detach-then-attach pattern, wiring the pin action, which creates a temporary
		/// desktop shortcut and pins it.
		/// </summary>
		internal virtual DevComponents.DotNetBar.ButtonItem btiPinToTaskbar {
			get { return _btiPinToTaskbar; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value2 = btiPinToTaskbar_Click;
				if (_btiPinToTaskbar != null)
					_btiPinToTaskbar.Click -= value2;
				_btiPinToTaskbar = value;
				if (_btiPinToTaskbar != null)
					_btiPinToTaskbar.Click += value2;
			}
		}

		/// <summary>
		/// Wires btiLaunch_Click, the same handler the context menu's launch item uses.
		/// </summary>
		internal virtual DevComponents.DotNetBar.ButtonItem btiLaunch {
			get { return _btiLaunch; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value2 = btiLaunch_Click;
				if (_btiLaunch != null)
					_btiLaunch.Click -= value2;
				_btiLaunch = value;
				if (_btiLaunch != null)
					_btiLaunch.Click += value2;
			}
		}

		/// <summary>
		/// Wires btiExit_Click, which closes this form.
		/// </summary>
		internal virtual DevComponents.DotNetBar.ButtonItem btiExit {
			get { return _btiExit; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value2 = btiExit_Click;
				if (_btiExit != null)
					_btiExit.Click -= value2;
				_btiExit = value;
				if (_btiExit != null)
					_btiExit.Click += value2;
			}
		}

		/// <summary>
		/// ItemClick on this panel is the only route to ItemPanel1_ItemClick, which switches pages
		/// for the buttons listed below.
		/// </summary>
		internal virtual DevComponents.DotNetBar.ItemPanel ItemPanel1 {
			get { return _ItemPanel1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value2 = ItemPanel1_ItemClick;
				if (_ItemPanel1 != null)
					_ItemPanel1.ItemClick -= value2;
				_ItemPanel1 = value;
				if (_ItemPanel1 != null)
					_ItemPanel1.ItemClick += value2;
			}
		}

		/// <summary>
		/// The page buttons have no click handler of their own; their clicks arrive through
		/// ItemPanel1's ItemClick and are told apart by reference.
		/// </summary>
		internal virtual DevComponents.DotNetBar.ButtonItem btiSystem {
			get { return _btiSystem; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _btiSystem = value; }
		}

		internal virtual DevComponents.DotNetBar.ButtonItem btiDevice {
			get { return _btiDevice; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _btiDevice = value; }
		}

		internal virtual DevComponents.DotNetBar.ButtonItem btiSecurity {
			get { return _btiSecurity; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _btiSecurity = value; }
		}

		internal virtual DevComponents.DotNetBar.ButtonItem btiDisk {
			get { return _btiDisk; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _btiDisk = value; }
		}

		internal virtual DevComponents.DotNetBar.ButtonItem btiFile {
			get { return _btiFile; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _btiFile = value; }
		}

		internal virtual DevComponents.DotNetBar.ButtonItem btiNetwork {
			get { return _btiNetwork; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _btiNetwork = value; }
		}

		internal virtual DevComponents.DotNetBar.ButtonItem btiOther {
			get { return _btiOther; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _btiOther = value; }
		}

		/// <summary>
		/// Handled by the same ItemClick path, but it starts control.exe instead of opening a child
		/// form.
		/// </summary>
		internal virtual DevComponents.DotNetBar.ButtonItem btiControlPanel {
			get { return _btiControlPanel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _btiControlPanel = value; }
		}

		/// <summary>
		/// Its Checked value is passed to CreateShortcut each time a shortcut is created for the
		/// desktop or for pinning.
		/// </summary>
		internal virtual DevComponents.DotNetBar.CheckBoxItem CBIRunAsAdministrator {
			get { return _CBIRunAsAdministrator; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _CBIRunAsAdministrator = value; }
		}

		internal virtual System.Windows.Forms.ContextMenuStrip ContextMenuStrip1 {
			get { return _ContextMenuStrip1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _ContextMenuStrip1 = value; }
		}

		/// <summary>
		/// Shares btiCreateToDesktop_Click with the toolbar button, so both create the shortcut in
		/// the same way.
		/// </summary>
		internal virtual System.Windows.Forms.ToolStripMenuItem tsmiCreateDesktopShortcut {
			get { return _tsmiCreateDesktopShortcut; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value2 = btiCreateToDesktop_Click;
				if (_tsmiCreateDesktopShortcut != null)
					_tsmiCreateDesktopShortcut.Click -= value2;
				_tsmiCreateDesktopShortcut = value;
				if (_tsmiCreateDesktopShortcut != null)
					_tsmiCreateDesktopShortcut.Click += value2;
			}
		}

		internal virtual System.Windows.Forms.ToolStripSeparator ToolStripSeparator1 {
			get { return _ToolStripSeparator1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _ToolStripSeparator1 = value; }
		}

		/// <summary>
		/// Shares the pin handler with btiPinToTaskbar.
		/// </summary>
		internal virtual System.Windows.Forms.ToolStripMenuItem tsmiPinToTaskbar {
			get { return _tsmiPinToTaskbar; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value2 = btiPinToTaskbar_Click;
				if (_tsmiPinToTaskbar != null)
					_tsmiPinToTaskbar.Click -= value2;
				_tsmiPinToTaskbar = value;
				if (_tsmiPinToTaskbar != null)
					_tsmiPinToTaskbar.Click += value2;
			}
		}

		internal virtual System.Windows.Forms.ToolStripSeparator ToolStripSeparator2 {
			get { return _ToolStripSeparator2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _ToolStripSeparator2 = value; }
		}

		/// <summary>
		/// Shares the launch handler with btiLaunch.
		/// </summary>
		internal virtual System.Windows.Forms.ToolStripMenuItem tsmiLaunch {
			get { return _tsmiLaunch; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value2 = btiLaunch_Click;
				if (_tsmiLaunch != null)
					_tsmiLaunch.Click -= value2;
				_tsmiLaunch = value;
				if (_tsmiLaunch != null)
					_tsmiLaunch.Click += value2;
			}
		}

		/// <summary>
		/// Backing fields for the properties above. Assigning one directly skips the handler wiring
		/// done in the property setters.
		/// </summary>
		private DevComponents.DotNetBar.ButtonItem _BIIEProperty;

		private DevComponents.DotNetBar.ButtonItem _BIPlusin;

		private DevComponents.DotNetBar.ButtonItem _BIPluginBlocker;

		private DevComponents.DotNetBar.ButtonItem _BIFavoritesChecker;

		private DevComponents.DotNetBar.ButtonItem _BIHosts;

		private DevComponents.DotNetBar.StyleManager _StyleManager1;

		private DevComponents.DotNetBar.Bar _Bar2;

		private DevComponents.DotNetBar.ButtonItem _btiCreateToDesktop;

		private DevComponents.DotNetBar.ButtonItem _btiPinToTaskbar;

		private DevComponents.DotNetBar.ButtonItem _btiLaunch;

		private DevComponents.DotNetBar.ButtonItem _btiExit;

		private DevComponents.DotNetBar.ItemPanel _ItemPanel1;

		private DevComponents.DotNetBar.ButtonItem _btiSystem;

		private DevComponents.DotNetBar.ButtonItem _btiDevice;

		private DevComponents.DotNetBar.ButtonItem _btiSecurity;

		private DevComponents.DotNetBar.ButtonItem _btiDisk;

		private DevComponents.DotNetBar.ButtonItem _btiFile;

		private DevComponents.DotNetBar.ButtonItem _btiNetwork;

		private DevComponents.DotNetBar.ButtonItem _btiOther;

		private DevComponents.DotNetBar.ButtonItem _btiControlPanel;

		private DevComponents.DotNetBar.CheckBoxItem _CBIRunAsAdministrator;

		private System.Windows.Forms.ContextMenuStrip _ContextMenuStrip1;

		private System.Windows.Forms.ToolStripMenuItem _tsmiCreateDesktopShortcut;

		private System.Windows.Forms.ToolStripSeparator _ToolStripSeparator1;

		private System.Windows.Forms.ToolStripMenuItem _tsmiPinToTaskbar;

		private System.Windows.Forms.ToolStripSeparator _ToolStripSeparator2;

		private System.Windows.Forms.ToolStripMenuItem _tsmiLaunch;
	}
}
