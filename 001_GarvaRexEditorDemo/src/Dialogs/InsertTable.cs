using System;
using System.Windows.Forms;

namespace GarvaRex.EditorDemo.Dialogs
{
    /// <summary>
    /// Asks for the rows, columns, border width, cell padding and cell spacing of a new table.
    /// </summary>
    public class InsertTable : Form
    {
        public InsertTable()
        {
            // TODO issue 8: the dialog's controls, OK and Cancel.
        }

        public int Rows { get; set; }

        public int Columns { get; set; }

        public NumericUpDown BorderWidth { get; private set; }

        public int CellPadding { get; set; }

        public int CellSpacing { get; set; }
    }
}
