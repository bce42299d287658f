using System;
using System.Windows.Forms;

namespace GarvaRex.EditorDemo.Dialogs
{
    /// <summary>
    /// Chooses the font of the selected text.
    /// </summary>
    public class FontPicker : Form
    {
        public FontPicker()
        {
            // TODO issue 8: the font choice; raise SelectFont when a font is chosen.
        }

        public event EventHandler SelectFont;

        public string FontName { get; set; }
    }
}
