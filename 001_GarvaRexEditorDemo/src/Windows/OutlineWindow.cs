using System;
using System.Windows.Forms;
using GarvaRex.Netrix;

namespace NetrixHtmlEditorDemo.Windows
{
    /// <summary>
    /// Shows the tree of the document's elements.
    /// </summary>
    public class OutlineWindow : Form
    {
        public OutlineWindow()
        {
            // TODO issue 9: the element tree.
        }

        public void SetEditor(HtmlEditor editor)
        {
            // TODO issue 9
        }
    }
}
