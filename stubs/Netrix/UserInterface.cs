// Stand-in for the HTML editing engine: its small user-interface controls (a pixel value editor
// and a colour picker), built from ordinary WinForms controls.
using System;
using System.Drawing;
using System.Windows.Forms;
using Unit = System.Web.UI.WebControls.Unit;

namespace GarvaRex.Netrix.UserInterface
{
    /// <summary>Edits a length in pixels.</summary>
    public class PixelEditor : UserControl
    {
        readonly NumericUpDown number = new NumericUpDown { Dock = DockStyle.Fill, Maximum = 10000 };

        public PixelEditor()
        {
            number.ValueChanged += (s, e) => OnValueChanged(EventArgs.Empty);
            Controls.Add(number);
        }

        public event EventHandler ValueChanged;

        public Unit Unit
        {
            get { return Unit.Pixel((int)number.Value); }
            set { number.Value = Math.Max(0, Math.Min(number.Maximum, (decimal)value.Value)); }
        }

        /// <summary>The border of the number box inside.</summary>
        public BorderStyle Border { get { return number.BorderStyle; } set { number.BorderStyle = value; } }

        protected virtual void OnValueChanged(EventArgs e) { if (ValueChanged != null) ValueChanged(this, e); }
    }
}

namespace GarvaRex.Netrix.UserInterface.ColorPicker
{
    public delegate void ColorChangedEventHandler(object sender, ColorChangedEventArgs e);

    public class ColorChangedEventArgs : EventArgs
    {
        public ColorChangedEventArgs(Color color) { Color = color; }
        public Color Color { get; private set; }
    }

    /// <summary>
    /// Shows the current colour; a click opens a colour dialog. A bordered label rather than a button:
    /// Mono's button draws no text at the 21-pixel height the callers give the picker.
    /// </summary>
    public class ColorPickerUserControl : UserControl
    {
        readonly Label swatch = new Label { Dock = DockStyle.Fill, BorderStyle = BorderStyle.FixedSingle, TextAlign = ContentAlignment.MiddleCenter };
        Color current;

        public ColorPickerUserControl()
        {
            swatch.Click += (s, e) =>
            {
                using (var dialog = new ColorDialog { Color = current })
                    if (dialog.ShowDialog(this) == DialogResult.OK) CurrentColor = dialog.Color;
            };
            Controls.Add(swatch);
            CurrentColor = Color.Empty;
        }

        public event ColorChangedEventHandler ColorChanged;

        public Color CurrentColor
        {
            get { return current; }
            set
            {
                bool changed = value != current;
                current = value;
                swatch.BackColor = value.IsEmpty ? SystemColors.Control : value;
                swatch.Text = value.IsEmpty ? "Color..." : value.Name;
                if (changed && ColorChanged != null) ColorChanged(this, new ColorChangedEventArgs(value));
            }
        }
    }
}
