using System;
using System.Drawing;
using System.Windows.Forms;

namespace GarvaRex.EditorDemo.Dialogs
{
    /// <summary>
    /// Chooses the document's background colour.
    /// </summary>
    public class ColorSelector : Form
    {
        public ColorSelector()
        {
            // TODO issue 8: the colour choice; raise SelectColor when a colour is chosen.
        }

        public event EventHandler SelectColor;

        public Color SelectedColor { get; set; }
    }
}
