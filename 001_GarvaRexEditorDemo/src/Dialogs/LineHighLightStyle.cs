using System;
using System.Drawing;
using System.Windows.Forms;

namespace GarvaRex.EditorDemo.Dialogs
{
    /// <summary>
    /// Chooses the colours of the text highlight: text colour (ForeColor), line colour and
    /// background colour.
    /// </summary>
    public class LineHighLightStyle : Form
    {
        public LineHighLightStyle()
        {
            // TODO issue 9: the colour choices; raise SelecLineStyle when a style is chosen.
        }

        public event EventHandler SelecLineStyle;

        public Color LineColor { get; set; }

        public Color LineBackColor { get; set; }
    }
}
