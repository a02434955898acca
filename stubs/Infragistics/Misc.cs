// Stand-in for the Infragistics label and button (namespace Infragistics.Win.Misc), a commercial library
// that cannot be had: a plain Windows Forms Label, and a Button that shows its text with the image,
// colours and alignment of its Appearance.
using System.Windows.Forms;

namespace Infragistics.Win.Misc
{
    /// <summary>
    /// A label showing its text.
    /// </summary>
    public class UltraLabel : Label
    {
    }

    public class UltraButton : Button
    {
        private Appearance _appearance;

        public Appearance Appearance
        {
            get { return _appearance; }
            set
            {
                _appearance = value;
                if (value == null)
                    return;
                if (!value.ForeColor.IsEmpty) ForeColor = value.ForeColor;
                if (!value.BackColor.IsEmpty) BackColor = value.BackColor;
                Image = value.ImageValue;
                ImageAlign = value.ImageAlign;
                TextAlign = value.TextAlign(TextAlign);
                TextImageRelation = value.ImageHAlign == HAlign.Right ? TextImageRelation.TextBeforeImage : TextImageRelation.ImageBeforeText;
            }
        }

        public UIElementButtonStyle ButtonStyle { get; set; }

        public DefaultableBoolean UseOsThemes { get; set; }
    }
}
