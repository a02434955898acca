// Stand-in for the Infragistics tooltip manager (namespace Infragistics.Win.UltraWinToolTip), a commercial
// library that cannot be had: a plain Windows Forms ToolTip showing each control's tooltip text, with its
// title and icon set as it pops up.
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinToolTip
{
    public class UltraToolTipInfo
    {
        public UltraToolTipInfo(string toolTipText, ToolTipImage toolTipImage, string toolTipTitle, DefaultableBoolean enabled)
        {
            ToolTipText = toolTipText;
            ToolTipImage = toolTipImage;
            ToolTipTitle = toolTipTitle;
            Enabled = enabled;
        }

        public string ToolTipText { get; set; }

        public ToolTipImage ToolTipImage { get; set; }

        public string ToolTipTitle { get; set; }

        public DefaultableBoolean Enabled { get; set; }
    }

    public class UltraToolTipManager : Component
    {
        private readonly ToolTip _toolTip = new ToolTip();
        private readonly Dictionary<Control, UltraToolTipInfo> _infos = new Dictionary<Control, UltraToolTipInfo>();
        private ToolTipDisplayStyle _displayStyle;

        public UltraToolTipManager(IContainer container)
        {
            container.Add(this);
            _toolTip.Popup += OnPopup;
        }

        public Control ContainingControl { get; set; }

        public ToolTipDisplayStyle DisplayStyle
        {
            get { return _displayStyle; }
            set
            {
                _displayStyle = value;
                _toolTip.IsBalloon = value == ToolTipDisplayStyle.BalloonTip;
            }
        }

        /// <summary>
        /// The icon of tooltips whose own image is Default.
        /// </summary>
        public ToolTipImage ToolTipImage { get; set; }

        public void SetUltraToolTip(Control control, UltraToolTipInfo info)
        {
            _infos[control] = info;
            _toolTip.SetToolTip(control, info.Enabled == DefaultableBoolean.False ? null : info.ToolTipText);
        }

        private void OnPopup(object sender, PopupEventArgs e)
        {
            UltraToolTipInfo info;
            if (e.AssociatedControl == null || !_infos.TryGetValue(e.AssociatedControl, out info))
                return;
            ToolTipImage image = info.ToolTipImage == ToolTipImage.Default ? ToolTipImage : info.ToolTipImage;
            _toolTip.ToolTipIcon = image == ToolTipImage.Info ? ToolTipIcon.Info : ToolTipIcon.None;
            _toolTip.ToolTipTitle = info.ToolTipTitle ?? "";
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
                _toolTip.Dispose();
            base.Dispose(disposing);
        }
    }
}
