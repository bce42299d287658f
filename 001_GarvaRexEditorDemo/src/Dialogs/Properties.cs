using System;
using System.Drawing;
using System.Windows.Forms;
using GarvaRex.Netrix;
using GarvaRex.Netrix.WebEditing.Elements;

namespace GarvaRex.EditorDemo.Dialogs
{
    /// <summary>
    /// Shows the document's properties (its title and the body's background and text colours)
    /// and lets them be changed: OK writes what was changed into the document, Cancel nothing.
    /// </summary>
    public partial class Properties : Form
    {
        private HtmlEditor editor;
        private string shownTitle;
        private string shownBackColor;
        private string shownTextColor;

        public Properties()
        {
            InitializeComponent();
        }

        public void SetEditor(HtmlEditor editor)
        {
            this.editor = editor;
        }

        /// <summary>
        /// The dialog is kept and shown again, so it reads the document each time it is shown.
        /// </summary>
        protected override void OnVisibleChanged(EventArgs e)
        {
            base.OnVisibleChanged(e);
            if (Visible && editor != null)
            {
                BodyElement body = (BodyElement)editor.GetBodyElement();
                shownTitle = editor.DocumentTitle;
                txtTitle.Text = shownTitle;
                shownBackColor = ShowColor(cboBackColor, body.GetAttribute("bgcolor"));
                shownTextColor = ShowColor(cboTextColor, body.GetAttribute("text"));
            }
        }

        /// <summary>
        /// Fills the list with the named colours and selects the document's value: by its name
        /// when the list names it, else as it stands (empty when the document has none).
        /// </summary>
        private static string ShowColor(ComboBox box, string value)
        {
            string shown = value ?? string.Empty;
            box.Items.Clear();
            foreach (KnownColor known in Enum.GetValues(typeof(KnownColor)))
            {
                Color color = Color.FromKnownColor(known);
                if (!color.IsSystemColor && color.A == 255)
                {
                    box.Items.Add(color.Name);
                    if (shown.StartsWith("#") && ColorTranslator.FromHtml(shown).ToArgb() == color.ToArgb())
                    {
                        shown = color.Name;
                    }
                }
            }
            if (!box.Items.Contains(shown))
            {
                box.Items.Insert(0, shown);
            }
            box.SelectedItem = shown;
            return shown;
        }

        private static string HtmlColor(string name)
        {
            Color color = ColorTranslator.FromHtml(name);
            return String.Format("#{0:X2}{1:X2}{2:X2}", color.R, color.G, color.B);
        }

        private void btnOK_Click(object sender, EventArgs e)
        {
            // Only what was changed is written, so OK without a change leaves the document as it is.
            // The title comes last: a document without a body tag gets one for the colours, and
            // the title goes before it.
            BodyElement body = (BodyElement)editor.GetBodyElement();
            string backColor = (string)cboBackColor.SelectedItem;
            if (backColor != shownBackColor)
            {
                body.bgColor = ColorTranslator.FromHtml(backColor);
            }
            string textColor = (string)cboTextColor.SelectedItem;
            if (textColor != shownTextColor)
            {
                body.SetAttribute("text", HtmlColor(textColor));
            }
            if (txtTitle.Text != shownTitle)
            {
                editor.DocumentTitle = txtTitle.Text;
            }
        }
    }
}
