using System.Windows.Forms;

namespace Galtarix.Transformation.Shared.WindowsForms
{
    /// <summary>
    /// The suite's property grid.
    /// </summary>
    public class PropertyGridEx : PropertyGrid
    {
    }
}
