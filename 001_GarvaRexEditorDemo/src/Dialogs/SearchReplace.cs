using System;
using System.Windows.Forms;

namespace GarvaRex.EditorDemo.Dialogs
{
    /// <summary>
    /// The Edit tab's search and replace dialog. It holds what to look for and how; its buttons
    /// raise FindNext, Replace and ReplaceAll, and the main window does the work in the document.
    /// </summary>
    public partial class SearchReplace : Form
    {
        private bool showReplace;

        public SearchReplace()
        {
            InitializeComponent();
            ShowReplace = false;
        }

        public event EventHandler FindNext;

        public event EventHandler Replace;

        public event EventHandler ReplaceAll;

        public string FindText
        {
            get { return txtFind.Text; }
        }

        public string ReplaceText
        {
            get { return txtReplace.Text; }
        }

        public bool MatchCase
        {
            get { return chkMatchCase.Checked; }
        }

        public bool WholeWord
        {
            get { return chkWholeWord.Checked; }
        }

        public bool SearchUp
        {
            get { return chkSearchUp.Checked; }
        }

        /// <summary>
        /// The result of the last command, shown at the bottom of the dialog.
        /// </summary>
        public string Status
        {
            get { return lblStatus.Text; }
            set { lblStatus.Text = value; }
        }

        /// <summary>
        /// Shows or hides the replace part (Search shows only the find part).
        /// </summary>
        public bool ShowReplace
        {
            get { return showReplace; }
            set
            {
                showReplace = value;
                lblReplace.Visible = value;
                txtReplace.Visible = value;
                btnReplace.Visible = value;
                btnReplaceAll.Visible = value;
                Text = value ? "Replace" : "Search";
            }
        }

        private void txtFind_TextChanged(object sender, EventArgs e)
        {
            bool any = txtFind.Text.Length > 0;
            btnFindNext.Enabled = any;
            btnReplace.Enabled = any;
            btnReplaceAll.Enabled = any;
        }

        private void btnFindNext_Click(object sender, EventArgs e)
        {
            if (FindNext != null)
            {
                FindNext(this, EventArgs.Empty);
            }
        }

        private void btnReplace_Click(object sender, EventArgs e)
        {
            if (Replace != null)
            {
                Replace(this, EventArgs.Empty);
            }
        }

        private void btnReplaceAll_Click(object sender, EventArgs e)
        {
            if (ReplaceAll != null)
            {
                ReplaceAll(this, EventArgs.Empty);
            }
        }

        private void btnClose_Click(object sender, EventArgs e)
        {
            Close();
        }
    }
}
