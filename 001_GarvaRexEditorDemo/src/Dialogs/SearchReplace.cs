using System;
using System.Windows.Forms;

namespace GarvaRex.EditorDemo.Dialogs
{
    /// <summary>
    /// The Edit tab's search and replace dialog.
    /// </summary>
    public class SearchReplace : Form
    {
        public SearchReplace()
        {
            // TODO issue 8: find next, replace and replace all in the editor's document.
        }
    }
}
