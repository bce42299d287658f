// Stand-in for the AboutDll assembly: Fabout, a plain About box. It shows the running program's
// product name, version and company (from the program's assembly attributes, as Application reads
// them) and closes on OK.
using System.Drawing;
using System.Windows.Forms;

namespace AboutDll
{
    public class Fabout : Form
    {
        private readonly Label lblProduct = new Label();
        private readonly Label lblVersion = new Label();
        private readonly Label lblCompany = new Label();
        private readonly Button btnOK = new Button();

        public Fabout()
        {
            lblProduct.Location = new Point(12, 12);
            lblProduct.Size = new Size(296, 20);
            lblProduct.Font = new Font(Font, FontStyle.Bold);
            lblProduct.Text = Application.ProductName;

            lblVersion.Location = new Point(12, 40);
            lblVersion.Size = new Size(296, 20);
            lblVersion.Text = "Version " + Application.ProductVersion;

            lblCompany.Location = new Point(12, 68);
            lblCompany.Size = new Size(296, 20);
            lblCompany.Text = Application.CompanyName;

            btnOK.Location = new Point(233, 100);
            btnOK.Size = new Size(75, 23);
            btnOK.Text = "OK";
            btnOK.Click += (sender, e) => Close();

            AcceptButton = btnOK;
            CancelButton = btnOK;
            ClientSize = new Size(320, 135);
            Controls.AddRange(new Control[] { lblProduct, lblVersion, lblCompany, btnOK });
            FormBorderStyle = FormBorderStyle.FixedDialog;
            MaximizeBox = false;
            MinimizeBox = false;
            ShowInTaskbar = false;
            StartPosition = FormStartPosition.CenterParent;
            Text = "About " + Application.ProductName;
        }
    }
}
