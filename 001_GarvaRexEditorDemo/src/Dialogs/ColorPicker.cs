using System;

namespace GarvaRex.EditorDemo.Dialogs
{
    /// <summary>
    /// Chooses the colour of the selected text: the background colour dialog's swatches, raising
    /// SelectFontColor when one is clicked; the dialog stays open until it is closed.
    /// </summary>
    public class ColorPicker : ColorSelector
    {
        public ColorPicker()
        {
            Name = "ColorPicker";
            Text = "Font Colour";
            SelectColor += delegate
            {
                if (SelectFontColor != null)
                {
                    SelectFontColor(this, EventArgs.Empty);
                }
            };
        }

        public event EventHandler SelectFontColor;
    }
}
