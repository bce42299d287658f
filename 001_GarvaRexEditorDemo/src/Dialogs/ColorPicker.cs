using System;
using System.Drawing;
using System.Windows.Forms;

namespace GarvaRex.EditorDemo.Dialogs
{
    /// <summary>
    /// Chooses the colour of the selected text. Clicking a swatch chooses its colour and raises
    /// SelecFontColor; the dialog stays open until it is closed.
    /// </summary>
    public partial class ColorPicker : Form
    {
        public ColorPicker()
        {
            InitializeComponent();
            foreach (Color color in ColorSelector.Palette)
            {
                Button swatch = new Button();
                swatch.BackColor = color;
                swatch.FlatStyle = FlatStyle.Flat;
                swatch.Size = new Size(28, 28);
                swatch.Tag = color;
                swatch.Click += new EventHandler(swatch_Click);
                toolTip.SetToolTip(swatch, color.Name);
                swatches.Controls.Add(swatch);
            }
        }

        public event EventHandler SelecFontColor;

        public Color SelectedColor { get; set; }

        private void swatch_Click(object sender, EventArgs e)
        {
            SelectedColor = (Color)((Button)sender).Tag;
            if (SelecFontColor != null)
            {
                SelecFontColor(this, EventArgs.Empty);
            }
        }

        private void btnClose_Click(object sender, EventArgs e)
        {
            Close();
        }
    }
}
