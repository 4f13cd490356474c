using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace WindowsUtilities
{
	[DesignerGenerated]
	public partial class frmOther : Form
	{
		private System.ComponentModel.IContainer components;
		[AccessedThroughProperty("livOther")]
		private ListView _livOther;
		[AccessedThroughProperty("ILOther")]
		private ImageList _ILOther;
		[AccessedThroughProperty("ToolTip1")]
		private ToolTip _ToolTip1;

		public frmOther()
		{
			this.Load += new EventHandler(this.frmCMD_Load);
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
			this.livOther = new ListView();
			this.ILOther = new ImageList(this.components);
			this.ToolTip1 = new ToolTip(this.components);
			this.SuspendLayout();
			this.livOther.Dock = DockStyle.Fill;
			this.livOther.LargeImageList = this.ILOther;
			this.livOther.Location = new Point(0, 0);
			this.livOther.Name = "livOther";
			this.livOther.ShowItemToolTips = true;
			this.livOther.Size = new Size(571, 450);
			this.livOther.TabIndex = 0;
			this.livOther.UseCompatibleStateImageBehavior = false;
			this.ILOther.ColorDepth = ColorDepth.Depth32Bit;
			this.ILOther.ImageSize = new Size(32, 32);
			this.ILOther.TransparentColor = Color.Transparent;
			this.ToolTip1.AutomaticDelay = 200;
			this.ToolTip1.AutoPopDelay = 30000;
			this.ToolTip1.InitialDelay = 200;
			this.ToolTip1.ReshowDelay = 40;
			this.AutoScaleDimensions = new System.Drawing.SizeF(7f, 15f);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(571, 450);
			this.Controls.Add(this.livOther);
			this.Font = new Font("Segoe UI", 12f, FontStyle.Regular, GraphicsUnit.Pixel, 134);
			this.FormBorderStyle = FormBorderStyle.None;
			this.Margin = new Padding(3, 6, 3, 6);
			this.Name = "frmOther";
			this.StartPosition = FormStartPosition.CenterScreen;
			this.ResumeLayout(false);
		}

		internal virtual ListView livOther
		{
			get
			{
				return this._livOther;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = new EventHandler(this.livOther_SelectedIndexChanged);
				EventHandler eventHandler2 = new EventHandler(this.ListView_DoubleClick);
				if ((this._livOther != null))
				{
					this._livOther.SelectedIndexChanged -= eventHandler;
					this._livOther.DoubleClick -= eventHandler2;
				}
				this._livOther = value;
				if ((this._livOther != null))
				{
					this._livOther.SelectedIndexChanged += eventHandler;
					this._livOther.DoubleClick += eventHandler2;
				}
			}
		}

		internal virtual ImageList ILOther
		{
			get
			{
				return this._ILOther;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._ILOther = value;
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
