// Small stand-in for the PresentationControls CheckBoxComboBox (a combo box whose entries are check
// boxes), written for this project. Covers only the members the project calls. Every entry of
// Items gets a CheckBoxComboBoxItem; opening the combo shows those check boxes in a drop-down, and
// the combo's text lists the checked entries.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Drawing;
using System.Windows.Forms;

namespace PresentationControls
{
    /// <summary>Look of the check boxes of a CheckBoxComboBox.</summary>
    public class CheckBoxProperties
    {
        public Color ForeColor { get; set; } = SystemColors.ControlText;
        public bool AutoEllipsis { get; set; }

        internal void Apply(CheckBox box)
        {
            box.ForeColor = ForeColor;
            box.AutoEllipsis = AutoEllipsis;
        }
    }

    /// <summary>The check box standing for one entry of the combo's Items.</summary>
    public class CheckBoxComboBoxItem : CheckBox
    {
        internal CheckBoxComboBoxItem(object comboItem)
        {
            ComboItem = comboItem;
            Text = comboItem == null ? "" : comboItem.ToString();
            AutoSize = false;
            Height = 20;
            Margin = new Padding(2, 0, 2, 0);
        }

        /// <summary>The entry of ComboBox.Items this check box stands for.</summary>
        internal object ComboItem { get; private set; }
    }

    /// <summary>The check boxes of a CheckBoxComboBox, one per entry of Items, in the same order.</summary>
    public class CheckBoxComboBoxItemList : ReadOnlyCollection<CheckBoxComboBoxItem>
    {
        internal CheckBoxComboBoxItemList(IList<CheckBoxComboBoxItem> list) : base(list) { }

        /// <summary>The check box whose text is <paramref name="text"/>, or null.</summary>
        public CheckBoxComboBoxItem this[string text]
        {
            get
            {
                foreach (CheckBoxComboBoxItem item in this) if (item.Text == text) return item;
                return null;
            }
        }
    }

    public class CheckBoxComboBox : ComboBox
    {
        private readonly List<CheckBoxComboBoxItem> _boxes = new List<CheckBoxComboBoxItem>();
        private CheckBoxProperties _properties = new CheckBoxProperties();
        private ToolStripDropDown _popup;

        /// <summary>Raised when any entry is checked or unchecked; the sender is the check box.</summary>
        public event EventHandler CheckBoxCheckedChanged;

        public CheckBoxComboBox()
        {
            DrawMode = DrawMode.OwnerDrawFixed;
            DropDownHeight = 1;
        }

        public CheckBoxProperties CheckBoxProperties
        {
            get { return _properties; }
            set { _properties = value ?? new CheckBoxProperties(); foreach (var b in Sync()) _properties.Apply(b); }
        }

        /// <summary>Text used for the summary when exactly one entry is checked (stored; the entry text is shown).</summary>
        public string DisplayMemberSingleItem { get; set; }

        /// <summary>The check boxes, one for each entry of Items (kept in step with Items). A copy, so that
        /// a handler may read it again while the caller is going through it.</summary>
        public CheckBoxComboBoxItemList CheckBoxItems { get { return new CheckBoxComboBoxItemList(new List<CheckBoxComboBoxItem>(Sync())); } }

        /// <summary>Unchecks every entry.</summary>
        public void ClearSelection()
        {
            foreach (CheckBoxComboBoxItem box in Sync()) box.Checked = false;
        }

        /// <summary>Comma separated texts of the checked entries.</summary>
        internal string CheckedSummary
        {
            get
            {
                var parts = new List<string>();
                foreach (CheckBoxComboBoxItem box in Sync()) if (box.Checked) parts.Add(box.Text);
                return string.Join(", ", parts);
            }
        }

        private List<CheckBoxComboBoxItem> Sync()
        {
            var old = new List<CheckBoxComboBoxItem>(_boxes);
            _boxes.Clear();
            foreach (object entry in Items)
            {
                CheckBoxComboBoxItem box = old.Find(b => ReferenceEquals(b.ComboItem, entry) || Equals(b.ComboItem, entry));
                if (box != null) old.Remove(box);
                else
                {
                    box = new CheckBoxComboBoxItem(entry);
                    _properties.Apply(box);
                    box.CheckedChanged += BoxCheckedChanged;
                }
                _boxes.Add(box);
            }
            foreach (CheckBoxComboBoxItem gone in old) { gone.CheckedChanged -= BoxCheckedChanged; gone.Dispose(); }
            return _boxes;
        }

        private void BoxCheckedChanged(object sender, EventArgs e)
        {
            Invalidate();
            CheckBoxCheckedChanged?.Invoke(sender, e);
        }

        protected override void OnDropDown(EventArgs e)
        {
            base.OnDropDown(e);
            BeginInvoke(new MethodInvoker(() => { DroppedDown = false; ShowPopup(); }));
        }

        private void ShowPopup()
        {
            List<CheckBoxComboBoxItem> boxes = Sync();
            if (boxes.Count == 0) return;
            if (_popup != null) { _popup.Close(); _popup.Dispose(); }
            var panel = new FlowLayoutPanel
            {
                FlowDirection = FlowDirection.TopDown, WrapContents = false, AutoScroll = true,
                BackColor = SystemColors.Window, Margin = Padding.Empty, Padding = new Padding(2)
            };
            int rowWidth = Math.Max(60, Width - 10);
            foreach (CheckBoxComboBoxItem box in boxes) { box.Width = rowWidth; panel.Controls.Add(box); }
            panel.Size = new Size(Width - 2, Math.Min(boxes.Count * 20 + 6, 20 * 12 + 6));
            var host = new ToolStripControlHost(panel) { Margin = Padding.Empty, Padding = Padding.Empty, AutoSize = false, Size = panel.Size };
            _popup = new ToolStripDropDown { Padding = Padding.Empty, AutoClose = true };
            _popup.Items.Add(host);
            _popup.Closed += (s, e) => { panel.Controls.Clear(); Invalidate(); };
            _popup.Show(this, new Point(0, Height));
        }

        protected override void OnDrawItem(DrawItemEventArgs e)
        {
            e.DrawBackground();
            string text = (e.State & DrawItemState.ComboBoxEdit) != 0 || e.Index < 0
                ? CheckedSummary
                : (e.Index < Items.Count ? GetItemText(Items[e.Index]) : "");
            TextRenderer.DrawText(e.Graphics, text, Font, e.Bounds, (e.State & DrawItemState.Selected) != 0 ? SystemColors.HighlightText : ForeColor,
                TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis | TextFormatFlags.NoPrefix);
            e.DrawFocusRectangle();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                _popup?.Dispose();
                foreach (CheckBoxComboBoxItem box in _boxes) box.Dispose();
            }
            base.Dispose(disposing);
        }
    }
}
