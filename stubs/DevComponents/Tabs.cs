// Small stand-in for DevComponents DotNetBar, written for this project: SuperTabControl and the
// older TabControl with their panels and tab items. A ToolStrip of buttons is the tab strip; the
// selected tab's panel is shown (docked to fill), the others are hidden. Covers only the members
// the project calls.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace DevComponents.DotNetBar
{
    /// <summary>Tab items of either tab control: they know the panel they show.</summary>
    internal interface ITabItem
    {
        Control Panel { get; }
        Image Image { get; }
    }

    /// <summary>The tab strip and panel switching shared by SuperTabControl and TabControl.</summary>
    internal sealed class TabSwitcher
    {
        private readonly Control _owner;
        private readonly Func<IEnumerable<BaseItem>> _items;
        private int _selected;
        private bool _initializing;

        public TabSwitcher(Control owner, Func<IEnumerable<BaseItem>> items)
        {
            _owner = owner;
            _items = items;
            Strip = new ToolStrip { Dock = DockStyle.Top, GripStyle = ToolStripGripStyle.Hidden, CanOverflow = true };
            owner.Controls.Add(Strip);
        }

        public ToolStrip Strip { get; private set; }
        public Font TabFont { get; set; }
        public Font SelectedTabFont { get; set; }
        public event EventHandler SelectedChanged;

        public List<BaseItem> TabList()
        {
            var list = new List<BaseItem>();
            foreach (BaseItem item in _items()) if (item is ITabItem) list.Add(item);
            return list;
        }

        public int SelectedIndex
        {
            get { return _selected; }
            set
            {
                if (_selected == value) { Apply(); return; }
                _selected = value;
                Apply();
                SelectedChanged?.Invoke(_owner, EventArgs.Empty);
            }
        }

        public void BeginInit() { _initializing = true; }
        public void EndInit() { _initializing = false; Rebuild(); }

        public void Rebuild()
        {
            if (_initializing) return;
            ItemStripBinder.Fill(Strip.Items, _items(), item => SelectedIndex = TabList().IndexOf(item), false);
            Apply();
        }

        /// <summary>Keeps the strip at the edge when panels are added, and hides panels that are not selected.</summary>
        public void PanelAdded(Control c)
        {
            if (c == Strip) return;
            Strip.SendToBack();
            Apply();
        }

        public void Apply()
        {
            if (_initializing) return;
            List<BaseItem> tabs = TabList();
            Control shown = null;
            for (int i = 0; i < tabs.Count; i++)
            {
                Control panel = ((ITabItem)tabs[i]).Panel;
                if (i == _selected) shown = panel;
                else if (panel != null && panel != shown) panel.Visible = false;
            }
            if (shown != null) { shown.Visible = true; shown.BringToFront(); }
            if (TabFont != null) Strip.Font = TabFont;
            foreach (ToolStripItem view in Strip.Items)
            {
                var button = view as ToolStripButton;
                if (button == null || !(view.Tag is ITabItem)) continue;
                bool isSelected = tabs.IndexOf((BaseItem)view.Tag) == _selected;
                button.Checked = isSelected;
                Font f = isSelected ? SelectedTabFont : ((view.Tag as SuperTabItem)?.TabFont ?? TabFont);
                if (f != null) button.Font = f;
            }
        }
    }

    public class SuperTabItem : BaseItem, ITabItem
    {
        private Image _image;

        public Control AttachedControl { get; set; }
        public Image Image { get { return _image; } set { _image = value; OnChanged(); } }
        public Font TabFont { get; set; }
        public bool CanCustomize { get; set; }
        public bool CloseButtonVisible { get; set; }
        public bool Stretch { get; set; }
        public ImageAlignment ImageAlignment { get; set; }
        public eItemAlignment TextAlignment { get; set; }

        Control ITabItem.Panel { get { return AttachedControl; } }
    }

    public class SuperTabControlPanel : Panel
    {
        public SuperTabItem TabItem { get; set; }
    }

    /// <summary>The menu/close buttons box of a SuperTabControl (not shown by this stand-in).</summary>
    public class SuperTabControlBox : BaseItem
    {
        public BaseItem MenuBox { get; } = new BaseItem();
        public BaseItem CloseBox { get; } = new BaseItem();
    }

    public class SuperTabControl : Control, ISupportInitialize
    {
        private readonly TabSwitcher _switcher;
        private eTabStripAlignment _alignment = eTabStripAlignment.Top;

        public SuperTabControl()
        {
            Tabs = new ItemCollection<BaseItem>();
            ControlBox = new SuperTabControlBox { Visible = false };
            _switcher = new TabSwitcher(this, () => Tabs);
            Tabs.Changed += (s, e) => _switcher.Rebuild();
        }

        public ItemCollection<BaseItem> Tabs { get; private set; }
        public SuperTabControlBox ControlBox { get; private set; }
        public bool ReorderTabsEnabled { get; set; }
        public eSuperTabStyle TabStyle { get; set; }
        public int TabHorizontalSpacing { get; set; }
        public Size FixedTabSize { get; set; }

        public Font TabFont { get { return _switcher.TabFont; } set { _switcher.TabFont = value; _switcher.Apply(); } }
        public Font SelectedTabFont { get { return _switcher.SelectedTabFont; } set { _switcher.SelectedTabFont = value; _switcher.Apply(); } }

        public eTabStripAlignment TabAlignment
        {
            get { return _alignment; }
            set
            {
                _alignment = value;
                bool vertical = value == eTabStripAlignment.Left || value == eTabStripAlignment.Right;
                _switcher.Strip.Dock = value == eTabStripAlignment.Left ? DockStyle.Left : value == eTabStripAlignment.Right ? DockStyle.Right
                                     : value == eTabStripAlignment.Bottom ? DockStyle.Bottom : DockStyle.Top;
                _switcher.Strip.LayoutStyle = vertical ? ToolStripLayoutStyle.VerticalStackWithOverflow : ToolStripLayoutStyle.HorizontalStackWithOverflow;
            }
        }

        public int SelectedTabIndex { get { return _switcher.SelectedIndex; } set { _switcher.SelectedIndex = value; } }

        public SuperTabItem SelectedTab
        {
            get
            {
                List<BaseItem> tabs = _switcher.TabList();
                int i = _switcher.SelectedIndex;
                return i >= 0 && i < tabs.Count ? tabs[i] as SuperTabItem : null;
            }
            set { _switcher.SelectedIndex = _switcher.TabList().IndexOf(value); }
        }

        internal ToolStrip Strip { get { return _switcher.Strip; } }

        protected override void OnControlAdded(ControlEventArgs e) { base.OnControlAdded(e); _switcher?.PanelAdded(e.Control); }

        public void BeginInit() { _switcher.BeginInit(); }
        public void EndInit() { _switcher.EndInit(); }
    }

    public class TabItem : BaseItem, ITabItem
    {
        private Image _image;

        public TabItem() { }
        public TabItem(IContainer container) { container?.Add(this); }

        public Control AttachedControl { get; set; }
        public Image Image { get { return _image; } set { _image = value; OnChanged(); } }

        Control ITabItem.Panel { get { return AttachedControl; } }
    }

    public class TabControlPanel : Panel
    {
        public TabItem TabItem { get; set; }
        public ItemStyle Style { get; } = new ItemStyle();

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            Style.Paint(e.Graphics, ClientRectangle, BackColor, null, Font, ForeColor);
        }
    }

    public class TabControl : Control, ISupportInitialize
    {
        private readonly TabSwitcher _switcher;

        public TabControl()
        {
            Tabs = new ItemCollection<TabItem>();
            _switcher = new TabSwitcher(this, () => Tabs);
            Tabs.Changed += (s, e) => _switcher.Rebuild();
        }

        public ItemCollection<TabItem> Tabs { get; private set; }
        public bool CanReorderTabs { get; set; }
        public eTabStripStyle Style { get; set; }
        public eTabLayoutType TabLayoutType { get; set; }
        public Font SelectedTabFont { get { return _switcher.SelectedTabFont; } set { _switcher.SelectedTabFont = value; _switcher.Apply(); } }
        public int SelectedTabIndex { get { return _switcher.SelectedIndex; } set { _switcher.SelectedIndex = value; } }

        internal ToolStrip Strip { get { return _switcher.Strip; } }

        protected override void OnControlAdded(ControlEventArgs e) { base.OnControlAdded(e); _switcher?.PanelAdded(e.Control); }

        public void BeginInit() { _switcher.BeginInit(); }
        public void EndInit() { _switcher.EndInit(); }
    }
}
