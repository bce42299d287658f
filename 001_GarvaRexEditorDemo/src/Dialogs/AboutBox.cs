using System;
using System.Windows.Forms;

namespace GarvaRex.EditorDemo.Dialogs
{
    /// <summary>
    /// About Us: the program's name, version and what it shows.
    /// </summary>
    public partial class AboutBox : Form
    {
        public AboutBox()
        {
            InitializeComponent();
            lblVersion.Text = String.Format("Version {0}", GetType().Assembly.GetName().Version);
        }
    }
}
