using System.Windows.Forms;

namespace GarvaRex.EditorDemo.Dialogs
{
    /// <summary>
    /// Asks for the rows, columns, border width, cell padding and cell spacing of a new table.
    /// OK takes the values; the main window keeps the dialog, so they are offered again next time.
    /// </summary>
    public partial class InsertTable : Form
    {
        public InsertTable()
        {
            InitializeComponent();
        }

        public int Rows
        {
            get { return (int)numRows.Value; }
        }

        public int Columns
        {
            get { return (int)numColumns.Value; }
        }

        /// <summary>
        /// The border width in pixels; the box takes one decimal place.
        /// </summary>
        public NumericUpDown BorderWidth
        {
            get { return numBorderWidth; }
        }

        public int CellPadding
        {
            get { return (int)numCellPadding.Value; }
        }

        public int CellSpacing
        {
            get { return (int)numCellSpacing.Value; }
        }
    }
}
