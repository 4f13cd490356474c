// Small stand-in for DevComponents DotNetBar's BalloonTip, written for this project. It shows the
// caption and text through a System.Windows.Forms.ToolTip (on hover and on ShowBalloon) and raises
// BalloonDisplaying before a balloon appears. Covers only the members the project calls.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;

namespace DevComponents.DotNetBar
{
    public class BalloonTip : Component
    {
        private readonly ToolTip _tip = new ToolTip { ShowAlways = true };
        private readonly Dictionary<Control, string> _texts = new Dictionary<Control, string>();
        private readonly Dictionary<Control, string> _captions = new Dictionary<Control, string>();
        private Control _shownOn;
        private bool _showing;
        private bool _autoClose = true;
        private int _autoCloseTimeOut = 5;

        /// <summary>Raised just before a balloon is shown; the sender is this BalloonTip.</summary>
        public event EventHandler BalloonDisplaying;

        public BalloonTip()
        {
            _tip.Popup += (s, e) => { if (!_showing) BalloonDisplaying?.Invoke(this, EventArgs.Empty); ApplyDelay(); };
            ApplyDelay();
        }

        /// <summary>Whether the balloon closes by itself after AutoCloseTimeOut seconds.</summary>
        public bool AutoClose { get { return _autoClose; } set { _autoClose = value; ApplyDelay(); } }

        /// <summary>Seconds before an automatically closing balloon disappears.</summary>
        public int AutoCloseTimeOut { get { return _autoCloseTimeOut; } set { _autoCloseTimeOut = value; ApplyDelay(); } }

        public void SetBalloonText(Control control, string text)
        {
            if (control == null) return;
            _texts[control] = text;
            Update(control);
        }

        public string GetBalloonText(Control control)
        {
            string text;
            return control != null && _texts.TryGetValue(control, out text) ? text : null;
        }

        public void SetBalloonCaption(Control control, string caption)
        {
            if (control == null) return;
            _captions[control] = caption;
            Update(control);
        }

        /// <summary>Forgets the balloon text and caption of a control.</summary>
        public void Remove(Control control)
        {
            if (control == null) return;
            _texts.Remove(control);
            _captions.Remove(control);
            _tip.SetToolTip(control, null);
        }

        /// <summary>Shows the control's balloon now, below the control.</summary>
        public void ShowBalloon(Control control)
        {
            if (control == null) return;
            string shown = Compose(control);
            if (string.IsNullOrEmpty(shown)) return;
            BalloonDisplaying?.Invoke(this, EventArgs.Empty);
            CloseBalloon();
            _shownOn = control;
            _showing = true;
            try
            {
                if (_autoClose) _tip.Show(shown, control, 0, control.Height, Math.Max(1, _autoCloseTimeOut) * 1000);
                else _tip.Show(shown, control, 0, control.Height);
            }
            finally { _showing = false; }
        }

        public void CloseBalloon()
        {
            if (_shownOn != null && !_shownOn.IsDisposed) _tip.Hide(_shownOn);
            _shownOn = null;
        }

        /// <summary>The text the tip shows for a control: caption line, then text.</summary>
        internal string Compose(Control control)
        {
            string text, caption;
            _texts.TryGetValue(control, out text);
            _captions.TryGetValue(control, out caption);
            if (string.IsNullOrEmpty(caption)) return text;
            if (string.IsNullOrEmpty(text)) return caption;
            return caption + Environment.NewLine + text;
        }

        private void Update(Control control) { _tip.SetToolTip(control, Compose(control)); }

        private void ApplyDelay()
        {
            _tip.AutoPopDelay = _autoClose ? Math.Min(32000, Math.Max(1, _autoCloseTimeOut) * 1000) : 32000;
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing) _tip.Dispose();
            base.Dispose(disposing);
        }
    }
}
