using System;
using System.Drawing;
using System.Windows.Forms;
using GarvaRex.Netrix.UserInterface.ColorPicker;

namespace GarvaRex.EditorDemo.Dialogs
{
    /// <summary>
    /// Chooses the colours of the text highlight: text colour (ForeColor), line colour and
    /// background colour. Apply raises SelectLineStyle; the dialog stays open until it is closed.
    /// </summary>
    public partial class LineHighLightStyle : Form
    {
        public LineHighLightStyle()
        {
            InitializeComponent();
        }

        public event EventHandler SelectLineStyle;

        public Color LineColor
        {
            get { return pickerLineColor.CurrentColor; }
        }

        public Color LineBackColor
        {
            get { return pickerLineBackColor.CurrentColor; }
        }

        private void pickerTextColor_ColorChanged(object sender, ColorChangedEventArgs e)
        {
            ForeColor = e.Color;
        }

        private void btnApply_Click(object sender, EventArgs e)
        {
            if (SelectLineStyle != null)
            {
                SelectLineStyle(this, EventArgs.Empty);
            }
        }

        private void btnClose_Click(object sender, EventArgs e)
        {
            Close();
        }
    }
}
