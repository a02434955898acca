// Stand-in for the Infragistics WinForms library (namespace Infragistics.Win), a commercial library that
// cannot be had: the shared appearance object, enums and collection base the designer files use, for the plain
// Windows Forms controls of this stand-in.
using System.Collections.ObjectModel;
using System.Drawing;

namespace Infragistics.Win
{
    public enum DefaultableBoolean { Default, True, False }

    public enum Alpha { Default, Opaque }

    public enum HAlign { Default, Left, Right }

    public enum UIElementBorderStyle { Default, None, InsetSoft }

    public enum UIElementButtonStyle { Default, WindowsVista }

    public enum ToolTipDisplayStyle { Default, BalloonTip }

    public enum ToolTipImage { Default, Info }

    /// <summary>
    /// Colours, image and alignment of a control or a part of one.
    /// </summary>
    public class Appearance
    {
        public Color BackColor { get; set; } = Color.Empty;

        public Alpha BackColorAlpha { get; set; }

        public Color ForeColor { get; set; } = Color.Empty;

        /// <summary>
        /// The image shown: an Image (index keys of an image list are not used here).
        /// </summary>
        public object Image { get; set; }

        public HAlign ImageHAlign { get; set; }

        /// <summary>
        /// "Left", "Center" or "Right"; empty is the control's default.
        /// </summary>
        public string TextHAlignAsString { get; set; } = "";

        /// <summary>
        /// "Top", "Middle" or "Bottom"; empty is the control's default.
        /// </summary>
        public string TextVAlignAsString { get; set; } = "";

        internal Image ImageValue => Image as Image;

        internal ContentAlignment TextAlign(ContentAlignment fallback)
        {
            if (TextHAlignAsString.Length == 0 && TextVAlignAsString.Length == 0)
                return fallback;
            int column = TextHAlignAsString == "Left" ? 0 : TextHAlignAsString == "Right" ? 2 : 1;
            int row = TextVAlignAsString == "Top" ? 0 : TextVAlignAsString == "Bottom" ? 2 : 1;
            // ContentAlignment: TopLeft = 1, doubling to the right and on each row (4 bits per row).
            return (ContentAlignment)(1 << (row * 4 + column));
        }

        internal ContentAlignment ImageAlign =>
            ImageHAlign == HAlign.Left ? ContentAlignment.MiddleLeft :
            ImageHAlign == HAlign.Right ? ContentAlignment.MiddleRight : ContentAlignment.MiddleCenter;
    }

    /// <summary>
    /// The collections of the controls (tabs, panels, tools, toolbars), filled by the designer with AddRange.
    /// </summary>
    public class RangeCollection<T> : Collection<T>
    {
        public void AddRange(T[] items)
        {
            foreach (T item in items)
                Add(item);
        }
    }
}
