/*
 * Shows a borderless, full-window list of file-related Windows tools and starts the one the user
 * double-clicks. When the form loads, it calls Module_GetItem.GetItem once per entry, passing the
 * target program, a display name, the list and its image list. Double-clicks go to
 * Module_GetItem.ListViewDoubleClick. Selection changes turn the launch-related controls on
 * frmMain on or off. The handlers are attached by the livFile property setter, so they exist only
 * once InitializeComponent has assigned the list through that property.
 */
using System;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using W8MPCL;
using DevComponents.DotNetBar;

namespace WindowsUtilities
{
    [DesignerGenerated()]
    public class frmFile : Form
    {

        #region Windows Form Designer generated code

        /// <summary>
        /// Load is subscribed here, but frmFile_Load runs only when the form is first shown. By
        /// then InitializeComponent has created livFile and ILFile, which the load handler fills.
        /// </summary>
        public frmFile() : base()
        {
            Load += new EventHandler(frmFile_Load);
            //This call is required by the Windows Form Designer.
            InitializeComponent();
        }

        //Form overrides dispose to clean up the component list.
        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            // disposing is true only for an explicit Dispose call. The ImageList and ToolTip were
            // created inside the components container, so disposing the container releases them.
            if (disposing)
            {
                if (components != null)
                {
                    components.Dispose();
                }
            }
            base.Dispose(disposing);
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
            this.livFile = new System.Windows.Forms.ListView();
            this.ILFile = new System.Windows.Forms.ImageList(this.components);
            this.ToolTip1 = new System.Windows.Forms.ToolTip(this.components);
            this.SuspendLayout();
            //
            //livFile
            //
            this.livFile.Dock = System.Windows.Forms.DockStyle.Fill;
            this.livFile.LargeImageList = this.ILFile;
            this.livFile.Location = new System.Drawing.Point(0, 0);
            this.livFile.Name = "livFile";
            this.livFile.ShowItemToolTips = true;
            this.livFile.Size = new System.Drawing.Size(571, 450);
            this.livFile.TabIndex = 0;
            this.livFile.UseCompatibleStateImageBehavior = false;
            //
            //ILFile
            //
            this.ILFile.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit;
            this.ILFile.ImageSize = new System.Drawing.Size(32, 32);
            this.ILFile.TransparentColor = System.Drawing.Color.Transparent;
            //
            //ToolTip1
            //
            this.ToolTip1.AutomaticDelay = 200;
            this.ToolTip1.AutoPopDelay = 30000;
            this.ToolTip1.InitialDelay = 200;
            this.ToolTip1.ReshowDelay = 40;
            //
            //frmFile
            //
            this.AutoScaleDimensions = new System.Drawing.SizeF(7.0f, 15.0f);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(571, 450);
            this.Controls.Add(this.livFile);
            this.Font = new System.Drawing.Font("Segoe UI", 12.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, 134);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.Name = "frmFile";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.ResumeLayout(false);
        }
        [AccessedThroughProperty("livFile")]
        private ListView _livFile;

        /// <summary>
        /// Replacing the list moves the DoubleClick and SelectedIndexChanged handlers from the old
        /// control to the new one. Writing to _livFile directly would leave the list with no
        /// handlers.
        /// </summary>
        internal virtual ListView livFile
        {
            get
            {
                return _livFile;
            }

            // Synchronized locks on the form instance for the setter, so two threads cannot swap
            // the list and its handler wiring at the same time.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = this.ListView_DoubleClick;
                EventHandler eventHandler2 = this.livFile_SelectedIndexChanged;
                if (_livFile != null)
                {
                    _livFile.DoubleClick -= eventHandler;
                    _livFile.SelectedIndexChanged -= eventHandler2;
                }
                _livFile = value;
                if (_livFile != null)
                {
                    _livFile.DoubleClick += eventHandler;
                    _livFile.SelectedIndexChanged += eventHandler2;
                }
            }
        }

        [AccessedThroughProperty("ILFile")]
        private ImageList _ILFile;

        /// <summary>
        /// Holds the 32x32, 32-bit icons that livFile shows as its LargeImageList. The setter only
        /// stores the value and wires no events.
        /// </summary>
        internal virtual ImageList ILFile
        {
            get
            {
                return _ILFile;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ILFile = value;
            }
        }
        [AccessedThroughProperty("ToolTip1")]
        private ToolTip _ToolTip1;

        internal virtual ToolTip ToolTip1
        {
            get
            {
                return _ToolTip1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ToolTip1 = value;
            }
        }
        #endregion

        /// <summary>
        /// BeginUpdate and EndUpdate stop the list from redrawing while nine entries are added one
        /// after another.
        /// </summary>
        private void frmFile_Load(object sender, EventArgs e)
        {
            livFile.BeginUpdate();
            // This entry runs explorer.exe with a shell::: argument built from the same class ID.
            // Its name, icon path and icon index are all looked up from that ID.
            Module_GetItem.GetItem(Module_GetItem.WindowsDirectory + @"\explorer.exe ", GetClassInfoFromClassID.GetClassName("{F6B6E965-E9B2-444B-9286-10C9152EDBC5}"), livFile, ILFile, "shell:::{F6B6E965-E9B2-444B-9286-10C9152EDBC5}", "File History saves copies of your files so you can get them back if they're lost or damaged.", false, GetClassInfoFromClassID.GetClassIconPath("{F6B6E965-E9B2-444B-9286-10C9152EDBC5}"), GetClassInfoFromClassID.GetClassIconIndex("{F6B6E965-E9B2-444B-9286-10C9152EDBC5}"));
            Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\migwiz\migwiz.exe", "Windows Easy Transfer", livFile, ILFile, "", "Migrates files and settings from one computer to another.", false, "", "0");
            Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\sigverif.exe", "File Signature Verification", livFile, ILFile, "", "Using File Signature Verification, you can identify unsigned files on your computer and view the information about them.", false, "", "0");
            // Entries that start cmd.exe pass "/k" followed by a command, so the console window
            // stays open after the command runs.
            Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\cmd.exe", "Windows File Protection", livFile, ILFile, @"/k sfc.exe/scannow", "", true, "", "0");
            Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\cmd.exe", "FAT To NTFS(Without data loss)", livFile, ILFile, @"/k convert.exe/?", "", true, "", "0");
            Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\cmd.exe", "Icacls", livFile, ILFile, @"/k Icacls.exe", "", true, "", "0");
            Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\cmd.exe", "File Compare", livFile, ILFile, @"/k fc.exe/?", "", true, "", "0");
            Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\cmd.exe", "Make Cab File", livFile, ILFile, @"/k makecab.exe", "", true, "", "0");
            Module_GetItem.GetItem(Module_GetItem.SystemDirectory + @"\cmd.exe", "RoboCopy", livFile, ILFile, @"/k robocopy.exe/?", "", true, "", "0");
            livFile.EndUpdate();
        }

        /// <summary>
        /// The wait cursor is shown only while the shared double-click routine runs for the list
        /// that raised the event.
        /// </summary>
        private void ListView_DoubleClick(object sender, EventArgs e)
        {
            this.Cursor = Cursors.WaitCursor;
            Module_GetItem.ListViewDoubleClick((ListView)sender);
            this.Cursor = Cursors.Default;
        }

        /// <summary>
        /// With nothing selected, four launch-related controls on frmMain are disabled and the list
        /// loses its context menu. Any selection enables them and reuses frmMain's
        /// ContextMenuStrip1.
        /// </summary>
        public void livFile_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (livFile.SelectedItems.Count == 0)
            {
                WindowsUtilities.My.MyProject.Forms.frmMain.btiLaunch.Enabled = false;
                WindowsUtilities.My.MyProject.Forms.frmMain.btiCreateToDesktop.Enabled = false;
                WindowsUtilities.My.MyProject.Forms.frmMain.btiPinToTaskbar.Enabled = false;
                WindowsUtilities.My.MyProject.Forms.frmMain.CBIRunAsAdministrator.Enabled = false;
                livFile.ContextMenuStrip = null;
            }
            else
            {
                WindowsUtilities.My.MyProject.Forms.frmMain.btiLaunch.Enabled = true;
                WindowsUtilities.My.MyProject.Forms.frmMain.btiCreateToDesktop.Enabled = true;
                WindowsUtilities.My.MyProject.Forms.frmMain.btiPinToTaskbar.Enabled = true;
                WindowsUtilities.My.MyProject.Forms.frmMain.CBIRunAsAdministrator.Enabled = true;
                livFile.ContextMenuStrip = WindowsUtilities.My.MyProject.Forms.frmMain.ContextMenuStrip1;
            }
        }
    }
}
