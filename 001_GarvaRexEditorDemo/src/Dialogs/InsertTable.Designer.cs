namespace GarvaRex.EditorDemo.Dialogs
{
    partial class InsertTable
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.lblRows = new System.Windows.Forms.Label();
            this.numRows = new System.Windows.Forms.NumericUpDown();
            this.lblColumns = new System.Windows.Forms.Label();
            this.numColumns = new System.Windows.Forms.NumericUpDown();
            this.lblBorderWidth = new System.Windows.Forms.Label();
            this.numBorderWidth = new System.Windows.Forms.NumericUpDown();
            this.lblCellPadding = new System.Windows.Forms.Label();
            this.numCellPadding = new System.Windows.Forms.NumericUpDown();
            this.lblCellSpacing = new System.Windows.Forms.Label();
            this.numCellSpacing = new System.Windows.Forms.NumericUpDown();
            this.btnOK = new System.Windows.Forms.Button();
            this.btnCancel = new System.Windows.Forms.Button();
            ((System.ComponentModel.ISupportInitialize)(this.numRows)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numColumns)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numBorderWidth)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numCellPadding)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numCellSpacing)).BeginInit();
            this.SuspendLayout();
            // 
            // lblRows
            // 
            this.lblRows.AutoSize = true;
            this.lblRows.Location = new System.Drawing.Point(12, 14);
            this.lblRows.Name = "lblRows";
            this.lblRows.Text = "Rows:";
            // 
            // numRows
            // 
            this.numRows.Location = new System.Drawing.Point(110, 12);
            this.numRows.Minimum = new decimal(new int[] { 1, 0, 0, 0 });
            this.numRows.Name = "numRows";
            this.numRows.Size = new System.Drawing.Size(70, 20);
            this.numRows.TabIndex = 0;
            this.numRows.Value = new decimal(new int[] { 2, 0, 0, 0 });
            // 
            // lblColumns
            // 
            this.lblColumns.AutoSize = true;
            this.lblColumns.Location = new System.Drawing.Point(12, 40);
            this.lblColumns.Name = "lblColumns";
            this.lblColumns.Text = "Columns:";
            // 
            // numColumns
            // 
            this.numColumns.Location = new System.Drawing.Point(110, 38);
            this.numColumns.Minimum = new decimal(new int[] { 1, 0, 0, 0 });
            this.numColumns.Name = "numColumns";
            this.numColumns.Size = new System.Drawing.Size(70, 20);
            this.numColumns.TabIndex = 1;
            this.numColumns.Value = new decimal(new int[] { 2, 0, 0, 0 });
            // 
            // lblBorderWidth
            // 
            this.lblBorderWidth.AutoSize = true;
            this.lblBorderWidth.Location = new System.Drawing.Point(12, 66);
            this.lblBorderWidth.Name = "lblBorderWidth";
            this.lblBorderWidth.Text = "Border width:";
            // 
            // numBorderWidth
            // 
            this.numBorderWidth.DecimalPlaces = 1;
            this.numBorderWidth.Location = new System.Drawing.Point(110, 64);
            this.numBorderWidth.Name = "numBorderWidth";
            this.numBorderWidth.Size = new System.Drawing.Size(70, 20);
            this.numBorderWidth.TabIndex = 2;
            this.numBorderWidth.Value = new decimal(new int[] { 1, 0, 0, 0 });
            // 
            // lblCellPadding
            // 
            this.lblCellPadding.AutoSize = true;
            this.lblCellPadding.Location = new System.Drawing.Point(12, 92);
            this.lblCellPadding.Name = "lblCellPadding";
            this.lblCellPadding.Text = "Cell padding:";
            // 
            // numCellPadding
            // 
            this.numCellPadding.Location = new System.Drawing.Point(110, 90);
            this.numCellPadding.Name = "numCellPadding";
            this.numCellPadding.Size = new System.Drawing.Size(70, 20);
            this.numCellPadding.TabIndex = 3;
            this.numCellPadding.Value = new decimal(new int[] { 1, 0, 0, 0 });
            // 
            // lblCellSpacing
            // 
            this.lblCellSpacing.AutoSize = true;
            this.lblCellSpacing.Location = new System.Drawing.Point(12, 118);
            this.lblCellSpacing.Name = "lblCellSpacing";
            this.lblCellSpacing.Text = "Cell spacing:";
            // 
            // numCellSpacing
            // 
            this.numCellSpacing.Location = new System.Drawing.Point(110, 116);
            this.numCellSpacing.Name = "numCellSpacing";
            this.numCellSpacing.Size = new System.Drawing.Size(70, 20);
            this.numCellSpacing.TabIndex = 4;
            this.numCellSpacing.Value = new decimal(new int[] { 1, 0, 0, 0 });
            // 
            // btnOK
            // 
            this.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK;
            this.btnOK.Location = new System.Drawing.Point(12, 152);
            this.btnOK.Name = "btnOK";
            this.btnOK.Size = new System.Drawing.Size(80, 23);
            this.btnOK.TabIndex = 5;
            this.btnOK.Text = "OK";
            // 
            // btnCancel
            // 
            this.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel;
            this.btnCancel.Location = new System.Drawing.Point(100, 152);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Size = new System.Drawing.Size(80, 23);
            this.btnCancel.TabIndex = 6;
            this.btnCancel.Text = "Cancel";
            // 
            // InsertTable
            // 
            this.AcceptButton = this.btnOK;
            this.CancelButton = this.btnCancel;
            this.ClientSize = new System.Drawing.Size(194, 187);
            this.Controls.Add(this.lblRows);
            this.Controls.Add(this.numRows);
            this.Controls.Add(this.lblColumns);
            this.Controls.Add(this.numColumns);
            this.Controls.Add(this.lblBorderWidth);
            this.Controls.Add(this.numBorderWidth);
            this.Controls.Add(this.lblCellPadding);
            this.Controls.Add(this.numCellPadding);
            this.Controls.Add(this.lblCellSpacing);
            this.Controls.Add(this.numCellSpacing);
            this.Controls.Add(this.btnOK);
            this.Controls.Add(this.btnCancel);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "InsertTable";
            this.ShowInTaskbar = false;
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
            this.Text = "Insert Table";
            ((System.ComponentModel.ISupportInitialize)(this.numRows)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numColumns)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numBorderWidth)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numCellPadding)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numCellSpacing)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        #endregion

        private System.Windows.Forms.Label lblRows;
        private System.Windows.Forms.NumericUpDown numRows;
        private System.Windows.Forms.Label lblColumns;
        private System.Windows.Forms.NumericUpDown numColumns;
        private System.Windows.Forms.Label lblBorderWidth;
        private System.Windows.Forms.NumericUpDown numBorderWidth;
        private System.Windows.Forms.Label lblCellPadding;
        private System.Windows.Forms.NumericUpDown numCellPadding;
        private System.Windows.Forms.Label lblCellSpacing;
        private System.Windows.Forms.NumericUpDown numCellSpacing;
        private System.Windows.Forms.Button btnOK;
        private System.Windows.Forms.Button btnCancel;
    }
}
