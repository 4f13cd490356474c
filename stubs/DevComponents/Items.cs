// Small stand-in for DevComponents DotNetBar, written for this project: the "items" (BaseItem,
// ButtonItem, CheckBoxItem, LabelItem), their collection, and the internal helper that shows
// items as ToolStrip entries. Covers only the members the project calls.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace DevComponents.DotNetBar
{
    /// <summary>A list that tells its owner when its content changes, with AddRange.</summary>
    public class ItemCollection<T> : Collection<T>
    {
        internal event EventHandler Changed;

        public void AddRange(T[] items)
        {
            if (items == null) return;
            foreach (T item in items) Items.Add(item);
            OnChanged();
        }

        protected override void InsertItem(int index, T item) { base.InsertItem(index, item); OnChanged(); }
        protected override void RemoveItem(int index) { base.RemoveItem(index); OnChanged(); }
        protected override void SetItem(int index, T item) { base.SetItem(index, item); OnChanged(); }
        protected override void ClearItems() { base.ClearItems(); OnChanged(); }

        private void OnChanged() { Changed?.Invoke(this, EventArgs.Empty); }
    }

    /// <summary>Base of all items (buttons, check boxes, labels, tabs) that live in bars and panels.</summary>
    [ToolboxItem(false)]
    public class BaseItem : Component
    {
        private string _text = "";
        private bool _enabled = true, _visible = true;

        /// <summary>Raised when a property that affects the item's look changes.</summary>
        internal event EventHandler Changed;

        public BaseItem()
        {
            SubItems = new ItemCollection<BaseItem>();
            SubItems.Changed += (s, e) => OnChanged();
        }

        public string Name { get; set; }
        public object Tag { get; set; }
        public bool GlobalItem { get; set; }
        public bool BeginGroup { get; set; }
        public string Tooltip { get; set; }
        public ItemCollection<BaseItem> SubItems { get; private set; }

        public virtual string Text { get { return _text; } set { _text = value ?? ""; OnChanged(); } }
        public virtual bool Enabled { get { return _enabled; } set { _enabled = value; OnChanged(); } }
        public virtual bool Visible { get { return _visible; } set { _visible = value; OnChanged(); } }

        protected void OnChanged() { Changed?.Invoke(this, EventArgs.Empty); }

        public override string ToString() { return Text; }
    }

    public class ButtonItem : BaseItem
    {
        private bool _checked;
        private Image _image;

        public event EventHandler Click;

        public bool Checked { get { return _checked; } set { _checked = value; OnChanged(); } }
        public Image Image { get { return _image; } set { _image = value; OnChanged(); } }
        public eButtonStyle ButtonStyle { get; set; }
        public Cursor Cursor { get; set; }
        public Size FixedSize { get; set; }
        public Size ImageFixedSize { get; set; }
        public Color ForeColor { get; set; }
        public Color HotForeColor { get; set; }
        public bool HotFontUnderline { get; set; }
        public eHotTrackingStyle HotTrackingStyle { get; set; }
        public ePopupSide PopupSide { get; set; }

        /// <summary>Raises <see cref="Click"/> as if the user clicked the item.</summary>
        public void PerformClick()
        {
            if (Enabled) Click?.Invoke(this, EventArgs.Empty);
        }
    }

    public class CheckBoxItem : BaseItem
    {
        private bool _checked;
        public bool Checked { get { return _checked; } set { _checked = value; OnChanged(); } }
    }

    public class LabelItem : BaseItem
    {
        public Font Font { get; set; }
        public StringAlignment TextAlignment { get; set; }
        public bool WordWrap { get; set; }
    }

    /// <summary>Shows a list of items as entries of a ToolStrip (or a drop-down menu) and keeps them in step.</summary>
    internal sealed class ItemStripBinder
    {
        private readonly ToolStrip _strip;
        private readonly IList<BaseItem> _items;
        private readonly Action<BaseItem> _clicked;
        private readonly Func<BaseItem, bool> _include;

        public ItemStripBinder(ToolStrip strip, IList<BaseItem> items, Action<BaseItem> clicked, Func<BaseItem, bool> include = null)
        {
            _strip = strip; _items = items; _clicked = clicked; _include = include;
        }

        public void Rebuild()
        {
            Fill(_strip.Items, _items, _clicked, false, _include);
        }

        /// <summary>Replaces the entries of <paramref name="target"/> with views of <paramref name="items"/>.</summary>
        public static void Fill(ToolStripItemCollection target, IEnumerable<BaseItem> items, Action<BaseItem> clicked, bool menu, Func<BaseItem, bool> include = null)
        {
            foreach (ToolStripItem old in new List<ToolStripItem>(CastAll(target))) { target.Remove(old); old.Dispose(); }
            foreach (BaseItem item in items)
            {
                if (include != null && !include(item)) continue;
                ToolStripItem view = CreateView(item, clicked, menu);
                if (view == null) continue;
                if (item.BeginGroup && target.Count > 0) target.Add(new ToolStripSeparator());
                target.Add(view);
            }
        }

        private static IEnumerable<ToolStripItem> CastAll(ToolStripItemCollection c)
        {
            foreach (ToolStripItem i in c) yield return i;
        }

        private static ToolStripItem CreateView(BaseItem item, Action<BaseItem> clicked, bool menu)
        {
            ToolStripItem view;
            if (item is CheckBoxItem)
            {
                var cbi = (CheckBoxItem)item;
                var box = new CheckBox { AutoSize = true, BackColor = Color.Transparent };
                box.CheckedChanged += (s, e) => { if (cbi.Checked != box.Checked) cbi.Checked = box.Checked; };
                view = new ToolStripControlHost(box);
            }
            else if (item is LabelItem)
            {
                view = new ToolStripLabel();
            }
            else if (item is ButtonItem)
            {
                var bi = (ButtonItem)item;
                if (menu)
                {
                    var mi = new ToolStripMenuItem();
                    if (item.SubItems.Count > 0) Fill(mi.DropDownItems, item.SubItems, clicked, true);
                    view = mi;
                }
                else if (item.SubItems.Count > 0)
                {
                    var dd = new ToolStripDropDownButton();
                    Fill(dd.DropDownItems, item.SubItems, clicked, true);
                    view = dd;
                }
                else
                {
                    view = new ToolStripButton();
                }
                view.TextImageRelation = TextImageRelation.ImageBeforeText;
                view.ImageScaling = ToolStripItemImageScaling.None;
                view.Click += (s, e) =>
                {
                    if (view is ToolStripDropDownItem && ((ToolStripDropDownItem)view).DropDownItems.Count > 0) return;
                    bi.PerformClick();
                    clicked?.Invoke(bi);
                };
            }
            else if (item is ITabItem)
            {
                BaseItem ti = item;
                view = new ToolStripButton();
                view.TextImageRelation = TextImageRelation.ImageBeforeText;
                view.Click += (s, e) => clicked?.Invoke(ti);
            }
            else
            {
                return null; // e.g. the control box buttons of a SuperTabControl: not shown
            }
            view.Name = item.Name;
            view.Tag = item;
            EventHandler sync = (s, e) => Apply(item, view);
            item.Changed += sync;
            view.Disposed += (s, e) => item.Changed -= sync;
            Apply(item, view);
            return view;
        }

        private static void Apply(BaseItem item, ToolStripItem view)
        {
            view.Enabled = item.Enabled;
            view.Available = item.Visible;
            view.ToolTipText = item.Tooltip;
            var host = view as ToolStripControlHost;
            if (host != null)
            {
                host.Control.Text = item.Text;
                var box = host.Control as CheckBox;
                if (box != null && item is CheckBoxItem) box.Checked = ((CheckBoxItem)item).Checked;
                return;
            }
            view.Text = item.Text;
            var bi = item as ButtonItem;
            if (bi != null)
            {
                view.Image = bi.Image;
                if (!bi.ForeColor.IsEmpty) view.ForeColor = bi.ForeColor;
                if (!bi.FixedSize.IsEmpty) { view.AutoSize = false; view.Size = bi.FixedSize; }
                if (view is ToolStripButton) ((ToolStripButton)view).Checked = bi.Checked;
                if (view is ToolStripMenuItem) ((ToolStripMenuItem)view).Checked = bi.Checked;
                view.DisplayStyle = bi.Image == null ? ToolStripItemDisplayStyle.Text
                    : (string.IsNullOrEmpty(bi.Text) ? ToolStripItemDisplayStyle.Image : ToolStripItemDisplayStyle.ImageAndText);
            }
            var ti = item as ITabItem;
            if (ti != null) view.Image = ti.Image;
            var li = item as LabelItem;
            if (li != null && li.Font != null) view.Font = li.Font;
        }
    }
}
