using System;
using System.Drawing;
using System.Windows.Forms;

namespace GarvaRex.EditorDemo.Dialogs
{
    /// <summary>
    /// Chooses the colour of the selected text.
    /// </summary>
    public class ColorPicker : Form
    {
        public ColorPicker()
        {
            // TODO issue 8: the colour choice; raise SelecFontColor when a colour is chosen.
        }

        public event EventHandler SelecFontColor;

        public Color SelectedColor { get; set; }
    }
}
