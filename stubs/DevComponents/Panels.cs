// Small stand-in for DevComponents DotNetBar, written for this project: PanelEx, ExpandablePanel,
// their style objects, ElementStyle, StyleManager and the Controls.Slider.
// Covers only the members the project calls; most style values are stored, a few are drawn simply.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace DevComponents.DotNetBar
{
    /// <summary>A colour given either directly or as a part of the colour scheme.</summary>
    [TypeConverter(typeof(ExpandableObjectConverter))]
    public class ColorEx
    {
        public Color Color { get; set; } = Color.Empty;
        public eColorSchemePart ColorSchemePart { get; set; }

        /// <summary>The colour to paint with: the direct colour, else a system colour for the scheme part.</summary>
        internal Color Resolve(Color fallback)
        {
            if (!Color.IsEmpty) return Color;
            switch (ColorSchemePart)
            {
                case eColorSchemePart.PanelBackground: return SystemColors.Control;
                case eColorSchemePart.PanelBackground2: return SystemColors.Control;
                case eColorSchemePart.PanelBorder: return SystemColors.ControlDark;
                case eColorSchemePart.BarDockedBorder: return SystemColors.ControlDark;
                case eColorSchemePart.PanelText: return SystemColors.ControlText;
                case eColorSchemePart.ItemText: return SystemColors.ControlText;
                default: return fallback;
            }
        }
    }

    /// <summary>Look of a panel or a panel title. Every colour property is a non-null object.</summary>
    [TypeConverter(typeof(ExpandableObjectConverter))]
    public class ItemStyle
    {
        public StringAlignment Alignment { get; set; } = StringAlignment.Near;
        public ColorEx BackColor1 { get; } = new ColorEx();
        public ColorEx BackColor2 { get; } = new ColorEx();
        public ColorEx BorderColor { get; } = new ColorEx();
        public ColorEx ForeColor { get; } = new ColorEx();
        public eBorderType Border { get; set; }
        public eBorderSide BorderSide { get; set; } = eBorderSide.All;
        public Font Font { get; set; }
        public int GradientAngle { get; set; }
        public int MarginLeft { get; set; }

        /// <summary>Paints background, border and (optionally) text of <paramref name="bounds"/>.</summary>
        internal void Paint(Graphics g, Rectangle bounds, Color backFallback, string text, Font font, Color foreFallback)
        {
            using (var back = new SolidBrush(BackColor1.Resolve(backFallback))) g.FillRectangle(back, bounds);
            if (Border != eBorderType.None)
            {
                using (var pen = new Pen(BorderColor.Resolve(SystemColors.ControlDark)))
                {
                    Rectangle r = new Rectangle(bounds.X, bounds.Y, bounds.Width - 1, bounds.Height - 1);
                    if ((BorderSide & eBorderSide.Left) != 0) g.DrawLine(pen, r.Left, r.Top, r.Left, r.Bottom);
                    if ((BorderSide & eBorderSide.Right) != 0) g.DrawLine(pen, r.Right, r.Top, r.Right, r.Bottom);
                    if ((BorderSide & eBorderSide.Top) != 0) g.DrawLine(pen, r.Left, r.Top, r.Right, r.Top);
                    if ((BorderSide & eBorderSide.Bottom) != 0) g.DrawLine(pen, r.Left, r.Bottom, r.Right, r.Bottom);
                }
            }
            if (string.IsNullOrEmpty(text)) return;
            Rectangle textBounds = new Rectangle(bounds.X + 3 + MarginLeft, bounds.Y, Math.Max(0, bounds.Width - 6 - MarginLeft), bounds.Height);
            using (var brush = new SolidBrush(ForeColor.Resolve(foreFallback)))
            using (var format = new StringFormat { Alignment = Alignment, LineAlignment = StringAlignment.Center, Trimming = StringTrimming.EllipsisCharacter })
                g.DrawString(text, Font ?? font, brush, textBounds, format);
        }
    }

    /// <summary>Style object used as BackgroundStyle and for AdvTree node styles.</summary>
    [ToolboxItem(false)]
    public class ElementStyle : Component
    {
        public string Class { get; set; } = "";
        public eCornerType CornerType { get; set; }
        public string Name { get; set; }
        public Color TextColor { get; set; } = Color.Empty;
    }

    /// <summary>Applies a colour scheme to the application. This stand-in only remembers it.</summary>
    public class StyleManager : Component
    {
        public StyleManager() { }
        public StyleManager(IContainer container) { container?.Add(this); }

        public eStyle ManagerStyle { get; set; } = eStyle.Office2007Blue;
    }

    /// <summary>A panel that paints Style (background, border and its Text).</summary>
    public class PanelEx : Panel
    {
        public PanelEx()
        {
            SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer | ControlStyles.SupportsTransparentBackColor, true);
        }

        public ItemStyle Style { get; } = new ItemStyle();
        public Color CanvasColor { get; set; } = SystemColors.Control;
        public eDotNetBarStyle ColorSchemeStyle { get; set; }

        [Browsable(true), EditorBrowsable(EditorBrowsableState.Always)]
        public override string Text { get { return base.Text; } set { base.Text = value; Invalidate(); } }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            Style.Paint(e.Graphics, ClientRectangle, BackColor, Text, Font, ForeColor);
        }
    }

    public class ExpandedChangeEventArgs : EventArgs
    {
    }

    public delegate void ExpandedChangeEventHandler(object sender, ExpandedChangeEventArgs e);

    /// <summary>A panel with a title bar; collapsing leaves only the title bar.</summary>
    public class ExpandablePanel : Panel
    {
        private const int TitleHeight = 26;
        private readonly Label _title;
        private bool _expanded = true;
        private Rectangle _expandedBounds;

        public event ExpandedChangeEventHandler ExpandedChanged;

        public ExpandablePanel()
        {
            _title = new Label { Dock = DockStyle.Top, Height = TitleHeight, AutoSize = false, TextAlign = ContentAlignment.MiddleCenter };
            _title.Paint += PaintTitle;
            _title.Click += (s, e) => { if (ExpandOnTitleClick) Expanded = !Expanded; };
            Controls.Add(_title);
        }

        public ItemStyle Style { get; } = new ItemStyle();
        public ItemStyle TitleStyle { get; } = new ItemStyle();
        public Color CanvasColor { get; set; } = SystemColors.Control;
        public eDotNetBarStyle ColorSchemeStyle { get; set; }
        public eCollapseDirection CollapseDirection { get; set; } = eCollapseDirection.BottomToTop;
        public bool ExpandOnTitleClick { get; set; }

        public string TitleText { get { return _title.Text; } set { _title.Text = value; _title.Invalidate(); } }

        /// <summary>Bounds the panel takes when expanded.</summary>
        public Rectangle ExpandedBounds { get { return _expandedBounds; } set { _expandedBounds = value; } }

        public bool Expanded
        {
            get { return _expanded; }
            set
            {
                if (_expanded == value) return;
                _expanded = value;
                if (value)
                {
                    if (_expandedBounds.Height > 0) Height = _expandedBounds.Height;
                }
                else
                {
                    _expandedBounds = Bounds;
                    Height = TitleHeight;
                }
                ExpandedChanged?.Invoke(this, new ExpandedChangeEventArgs());
            }
        }

        protected override void OnControlAdded(ControlEventArgs e)
        {
            base.OnControlAdded(e);
            if (e.Control != _title) _title.SendToBack(); // docked first, so it keeps the top edge
        }

        private void PaintTitle(object sender, PaintEventArgs e)
        {
            TitleStyle.Paint(e.Graphics, _title.ClientRectangle, SystemColors.Control, TitleText + (_expanded ? "  \u25B2" : "  \u25BC"), _title.Font, SystemColors.ControlText);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            Style.Paint(e.Graphics, ClientRectangle, BackColor, null, Font, ForeColor);
        }
    }
}

namespace DevComponents.DotNetBar.Controls
{
    /// <summary>A slider built on TrackBar. Value is clamped into [Minimum, Maximum] instead of throwing.</summary>
    public class Slider : TrackBar
    {
        public Slider()
        {
            SetStyle(ControlStyles.SupportsTransparentBackColor, true);
            TickStyle = TickStyle.None;
            AutoSize = false;
            Maximum = 100;
        }

        public new int Value
        {
            get { return base.Value; }
            set { base.Value = Math.Max(Minimum, Math.Min(Maximum, value)); }
        }

        public ElementStyle BackgroundStyle { get; } = new ElementStyle();
        public bool LabelVisible { get; set; } = true;
        public eDotNetBarStyle Style { get; set; }
    }
}
