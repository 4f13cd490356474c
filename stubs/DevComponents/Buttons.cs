// Small stand-in for DevComponents DotNetBar, written for this project: ButtonX, Bar and
// ItemPanel, built on ordinary Windows Forms controls. Covers only the members the project calls;
// the visual style properties are stored, not drawn.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace DevComponents.DotNetBar
{
    /// <summary>A push button (IButtonControl through Button). With sub items it opens them as a menu.</summary>
    public class ButtonX : Button
    {
        private eButtonTextAlignment _textAlignment = eButtonTextAlignment.Center;
        private Color _textColor = Color.Empty;

        public ButtonX()
        {
            SetStyle(ControlStyles.SupportsTransparentBackColor, true);
            SubItems = new ItemCollection<BaseItem>();
            TextImageRelation = TextImageRelation.ImageBeforeText;
            AutoExpandOnClick = false;
        }

        public ItemCollection<BaseItem> SubItems { get; private set; }
        public eButtonColor ColorTable { get; set; }
        public eDotNetBarStyle Style { get; set; }
        public int ImageTextSpacing { get; set; }
        public Size ImageFixedSize { get; set; }
        public bool AutoExpandOnClick { get; set; }
        public bool FocusCuesEnabled { get; set; } = true;
        public ePopupSide PopupSide { get; set; }

        public eButtonTextAlignment TextAlignment
        {
            get { return _textAlignment; }
            set
            {
                _textAlignment = value;
                TextAlign = value == eButtonTextAlignment.Left ? ContentAlignment.MiddleLeft
                          : value == eButtonTextAlignment.Right ? ContentAlignment.MiddleRight : ContentAlignment.MiddleCenter;
            }
        }

        public Color TextColor
        {
            get { return _textColor; }
            set { _textColor = value; if (!value.IsEmpty) ForeColor = value; }
        }

        /// <summary>The menu last shown for the sub items (null until the button is clicked).</summary>
        internal ContextMenuStrip PopupMenu { get; private set; }

        protected override void OnClick(EventArgs e)
        {
            if (SubItems.Count > 0)
            {
                ShowSubItems();
                if (!AutoExpandOnClick) base.OnClick(e);
                return;
            }
            base.OnClick(e);
        }

        private void ShowSubItems()
        {
            if (PopupMenu == null) PopupMenu = new ContextMenuStrip();
            ItemStripBinder.Fill(PopupMenu.Items, SubItems, null, true);
            Point at = PopupSide == ePopupSide.Right ? new Point(Width, 0)
                     : PopupSide == ePopupSide.Top ? new Point(0, -PopupMenu.PreferredSize.Height)
                     : new Point(0, Height);
            PopupMenu.Show(this, at);
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && PopupMenu != null) PopupMenu.Dispose();
            base.Dispose(disposing);
        }
    }

    /// <summary>A tool bar: shows its items as a ToolStrip.</summary>
    public class Bar : Control, ISupportInitialize
    {
        private readonly ToolStrip _strip;
        private readonly ItemStripBinder _binder;
        private bool _initializing;

        public Bar()
        {
            Items = new ItemCollection<BaseItem>();
            _strip = new ToolStrip { Dock = DockStyle.Fill, GripStyle = ToolStripGripStyle.Hidden, CanOverflow = true };
            Controls.Add(_strip);
            _binder = new ItemStripBinder(_strip, Items, null);
            Items.Changed += (s, e) => { if (!_initializing) _binder.Rebuild(); };
        }

        public ItemCollection<BaseItem> Items { get; private set; }
        public bool Stretch { get; set; }
        public eDotNetBarStyle Style { get; set; }

        /// <summary>The strip that shows the items (for tests and tweaks).</summary>
        internal ToolStrip Strip { get { return _strip; } }

        protected override void OnFontChanged(EventArgs e) { base.OnFontChanged(e); _strip.Font = Font; }

        public void BeginInit() { _initializing = true; }
        public void EndInit() { _initializing = false; _binder.Rebuild(); }
    }

    /// <summary>A panel of clickable items. Raises ItemClick with the clicked item as sender.</summary>
    public class ItemPanel : Control
    {
        private readonly ToolStrip _strip;
        private readonly ItemStripBinder _binder;
        private eOrientation _orientation = eOrientation.Horizontal;
        private int _itemSpacing;

        public event EventHandler ItemClick;

        public ItemPanel()
        {
            Items = new ItemCollection<BaseItem>();
            BackgroundStyle = new ElementStyle();
            _strip = new ToolStrip
            {
                Dock = DockStyle.Fill, GripStyle = ToolStripGripStyle.Hidden, CanOverflow = false,
                LayoutStyle = ToolStripLayoutStyle.Flow, RenderMode = ToolStripRenderMode.System
            };
            Controls.Add(_strip);
            _binder = new ItemStripBinder(_strip, Items, item => ItemClick?.Invoke(item, EventArgs.Empty));
            Items.Changed += (s, e) => { _binder.Rebuild(); ApplyLayout(); };
        }

        public ItemCollection<BaseItem> Items { get; private set; }
        public ElementStyle BackgroundStyle { get; private set; }
        public bool ContainerControlProcessDialogKey { get; set; }
        public eDotNetBarStyle Style { get; set; }

        public int ItemSpacing { get { return _itemSpacing; } set { _itemSpacing = value; ApplyLayout(); } }

        public eOrientation LayoutOrientation
        {
            get { return _orientation; }
            set { _orientation = value; ApplyLayout(); }
        }

        internal ToolStrip Strip { get { return _strip; } }

        private void ApplyLayout()
        {
            _strip.LayoutStyle = _orientation == eOrientation.Vertical
                ? ToolStripLayoutStyle.VerticalStackWithOverflow : ToolStripLayoutStyle.Flow;
            foreach (ToolStripItem view in _strip.Items)
            {
                view.Margin = new Padding(2, _itemSpacing / 2, 2, _itemSpacing - _itemSpacing / 2);
                if (_orientation == eOrientation.Vertical && !(view is ToolStripSeparator)) view.ImageAlign = ContentAlignment.MiddleLeft;
                if (_orientation == eOrientation.Vertical) view.TextAlign = ContentAlignment.MiddleLeft;
            }
        }

        protected override void OnFontChanged(EventArgs e) { base.OnFontChanged(e); _strip.Font = Font; }
        protected override void OnBackColorChanged(EventArgs e) { base.OnBackColorChanged(e); _strip.BackColor = BackColor; }
        protected override void OnCursorChanged(EventArgs e) { base.OnCursorChanged(e); _strip.Cursor = Cursor; }
    }
}
