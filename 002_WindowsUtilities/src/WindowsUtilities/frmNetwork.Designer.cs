using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace WindowsUtilities
{
	[DesignerGenerated]
	public partial class frmNetwork : Form
	{
		private System.ComponentModel.IContainer components;
		[AccessedThroughProperty("livNetwork")]
		private ListView _livNetwork;
		[AccessedThroughProperty("ILNetwork")]
		private ImageList _ILNetwork;
		[AccessedThroughProperty("ToolTip1")]
		private ToolTip _ToolTip1;

		public frmNetwork()
		{
			this.Load += new EventHandler(this.frmSystem_Load);
			this.InitializeComponent();
		}

		[DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			if ((disposing && this.components != null))
			{
				this.components.Dispose();
			}
			base.Dispose(disposing);
		}

		[DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.livNetwork = new ListView();
			this.ILNetwork = new ImageList(this.components);
			this.ToolTip1 = new ToolTip(this.components);
			this.SuspendLayout();
			this.livNetwork.Dock = DockStyle.Fill;
			this.livNetwork.LargeImageList = this.ILNetwork;
			this.livNetwork.Location = new Point(0, 0);
			this.livNetwork.Name = "livNetwork";
			this.livNetwork.ShowItemToolTips = true;
			this.livNetwork.Size = new Size(571, 450);
			this.livNetwork.TabIndex = 0;
			this.livNetwork.UseCompatibleStateImageBehavior = false;
			this.ILNetwork.ColorDepth = ColorDepth.Depth32Bit;
			this.ILNetwork.ImageSize = new Size(32, 32);
			this.ILNetwork.TransparentColor = Color.Transparent;
			this.ToolTip1.AutomaticDelay = 200;
			this.ToolTip1.AutoPopDelay = 30000;
			this.ToolTip1.InitialDelay = 200;
			this.ToolTip1.ReshowDelay = 40;
			this.AutoScaleDimensions = new System.Drawing.SizeF(7f, 15f);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(571, 450);
			this.Controls.Add(this.livNetwork);
			this.Font = new Font("Segoe UI", 12f, FontStyle.Regular, GraphicsUnit.Pixel, 134);
			this.FormBorderStyle = FormBorderStyle.None;
			this.Margin = new Padding(3, 6, 3, 6);
			this.Name = "frmNetwork";
			this.StartPosition = FormStartPosition.CenterScreen;
			this.ResumeLayout(false);
		}

		internal virtual ListView livNetwork
		{
			get
			{
				return this._livNetwork;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = new EventHandler(this.livNetwork_SelectedIndexChanged);
				EventHandler eventHandler2 = new EventHandler(this.ListView_DoubleClick);
				if ((this._livNetwork != null))
				{
					this._livNetwork.SelectedIndexChanged -= eventHandler;
					this._livNetwork.DoubleClick -= eventHandler2;
				}
				this._livNetwork = value;
				if ((this._livNetwork != null))
				{
					this._livNetwork.SelectedIndexChanged += eventHandler;
					this._livNetwork.DoubleClick += eventHandler2;
				}
			}
		}

		internal virtual ImageList ILNetwork
		{
			get
			{
				return this._ILNetwork;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._ILNetwork = value;
			}
		}

		internal virtual ToolTip ToolTip1
		{
			get
			{
				return this._ToolTip1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._ToolTip1 = value;
			}
		}
	}
}
