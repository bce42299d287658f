using System;
using System.Drawing;
using System.Windows.Forms;

namespace GarvaRex.EditorDemo.Dialogs
{
    /// <summary>
    /// Chooses the font of the selected text from the installed fonts. Apply (or a double click)
    /// takes the chosen font and raises SelectFont; the dialog stays open until it is closed.
    /// </summary>
    public partial class FontPicker : Form
    {
        public FontPicker()
        {
            InitializeComponent();
            foreach (FontFamily family in FontFamily.Families)
            {
                // The list names each family once (a family may be installed in several files).
                if (family.IsStyleAvailable(FontStyle.Regular) && !lstFonts.Items.Contains(family.Name))
                {
                    lstFonts.Items.Add(family.Name);
                }
            }
        }

        public event EventHandler SelectFont;

        public string FontName { get; private set; }

        private void lstFonts_SelectedIndexChanged(object sender, EventArgs e)
        {
            btnApply.Enabled = lstFonts.SelectedItem != null;
            if (lstFonts.SelectedItem != null)
            {
                lblPreview.Font = new Font((string)lstFonts.SelectedItem, 14F);
            }
        }

        private void btnApply_Click(object sender, EventArgs e)
        {
            if (lstFonts.SelectedItem == null)
            {
                return;
            }
            FontName = (string)lstFonts.SelectedItem;
            if (SelectFont != null)
            {
                SelectFont(this, EventArgs.Empty);
            }
        }

        private void btnClose_Click(object sender, EventArgs e)
        {
            Close();
        }
    }
}
