using System;
using System.Windows.Forms;
using GarvaRex.Netrix;

namespace GarvaRex.EditorDemo.Dialogs
{
    /// <summary>
    /// Shows the document's properties and lets them be changed.
    /// </summary>
    public class Properties : Form
    {
        public Properties()
        {
            // TODO issue 8: the document's properties.
        }

        public void SetEditor(HtmlEditor editor)
        {
            // TODO issue 8
        }
    }
}
