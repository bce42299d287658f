namespace NetrixHtmlEditorDemo.Windows
{
    partial class OutlineWindow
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
            this.treeOutline = new System.Windows.Forms.TreeView();
            this.SuspendLayout();
            // 
            // treeOutline
            // 
            this.treeOutline.Dock = System.Windows.Forms.DockStyle.Fill;
            this.treeOutline.Location = new System.Drawing.Point(0, 0);
            this.treeOutline.Name = "treeOutline";
            this.treeOutline.Size = new System.Drawing.Size(240, 400);
            this.treeOutline.TabIndex = 0;
            // 
            // OutlineWindow
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(240, 400);
            this.Controls.Add(this.treeOutline);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow;
            this.Name = "OutlineWindow";
            this.ShowInTaskbar = false;
            this.StartPosition = System.Windows.Forms.FormStartPosition.Manual;
            this.Text = "Document Outline";
            this.ResumeLayout(false);

        }

        #endregion

        private System.Windows.Forms.TreeView treeOutline;
    }
}
