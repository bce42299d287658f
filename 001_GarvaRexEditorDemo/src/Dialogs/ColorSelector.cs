/*
 * Turns a fixed palette into a grid of swatch buttons and reports each click. Every button carries
 * its colour in Tag, and swatch_Click stores it in SelectedColor before raising SelectColor, so
 * handlers can read the colour just clicked. The dialog only closes through the Close button or
 * its cancel key.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace GarvaRex.EditorDemo.Dialogs
{
    /// <summary>
    /// Chooses the document's background colour. Clicking a swatch chooses its colour and raises
    /// SelectColor; the dialog stays open until it is closed.
    /// </summary>
    public partial class ColorSelector : Form
    {
        /// <summary>
        /// The colours offered as swatches.
        /// </summary>
        private static readonly Color[] Palette =
        {
            Color.White, Color.Silver, Color.Gray, Color.Black, Color.Red, Color.Maroon,
            Color.Yellow, Color.Olive, Color.Lime, Color.Green, Color.Aqua, Color.Teal,
            Color.Blue, Color.Navy, Color.Fuchsia, Color.Purple, Color.Orange, Color.Brown,
            Color.Pink, Color.LightYellow, Color.LightGreen, Color.LightBlue, Color.Lavender, Color.Beige
        };

        public ColorSelector()
        {
            InitializeComponent();
            // Adds one button per palette entry, in palette order; the flow panel wraps them into
            // rows.
            foreach (Color color in Palette)
            {
                Button swatch = new Button();
                swatch.BackColor = color;
                swatch.FlatStyle = FlatStyle.Flat;
                swatch.Size = new Size(28, 28);
                // Tag lets swatch_Click recover the colour from the clicked button alone.
                swatch.Tag = color;
                swatch.Click += new EventHandler(swatch_Click);
                toolTip.SetToolTip(swatch, color.Name);
                swatches.Controls.Add(swatch);
            }
        }

        public event EventHandler SelectColor;

        public Color SelectedColor { get; private set; }

        private void swatch_Click(object sender, EventArgs e)
        {
            // Until the first click, SelectedColor holds default(Color), which is Color.Empty.
            SelectedColor = (Color)((Button)sender).Tag;
            if (SelectColor != null)
            {
                SelectColor(this, EventArgs.Empty);
            }
        }

        private void btnClose_Click(object sender, EventArgs e)
        {
            // Closing raises no event, and SelectedColor keeps the last clicked colour.
            Close();
        }
    }
}
