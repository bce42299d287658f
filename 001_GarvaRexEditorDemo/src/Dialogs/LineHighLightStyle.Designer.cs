namespace GarvaRex.EditorDemo.Dialogs
{
    partial class LineHighLightStyle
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
            this.lblTextColor = new System.Windows.Forms.Label();
            this.pickerTextColor = new GarvaRex.Netrix.UserInterface.ColorPicker.ColorPickerUserControl();
            this.lblLineColor = new System.Windows.Forms.Label();
            this.pickerLineColor = new GarvaRex.Netrix.UserInterface.ColorPicker.ColorPickerUserControl();
            this.lblLineBackColor = new System.Windows.Forms.Label();
            this.pickerLineBackColor = new GarvaRex.Netrix.UserInterface.ColorPicker.ColorPickerUserControl();
            this.btnApply = new System.Windows.Forms.Button();
            this.btnClose = new System.Windows.Forms.Button();
            this.SuspendLayout();
            // 
            // lblTextColor
            // 
            this.lblTextColor.AutoSize = true;
            this.lblTextColor.Location = new System.Drawing.Point(12, 15);
            this.lblTextColor.Name = "lblTextColor";
            this.lblTextColor.Size = new System.Drawing.Size(58, 13);
            this.lblTextColor.TabIndex = 0;
            this.lblTextColor.Text = "Text color:";
            // 
            // pickerTextColor
            // 
            this.pickerTextColor.Location = new System.Drawing.Point(110, 12);
            this.pickerTextColor.Name = "pickerTextColor";
            this.pickerTextColor.Size = new System.Drawing.Size(140, 21);
            this.pickerTextColor.TabIndex = 1;
            this.pickerTextColor.ColorChanged += new GarvaRex.Netrix.UserInterface.ColorPicker.ColorChangedEventHandler(this.pickerTextColor_ColorChanged);
            this.pickerTextColor.CurrentColor = System.Drawing.Color.Black;
            // 
            // lblLineColor
            // 
            this.lblLineColor.AutoSize = true;
            this.lblLineColor.Location = new System.Drawing.Point(12, 42);
            this.lblLineColor.Name = "lblLineColor";
            this.lblLineColor.Size = new System.Drawing.Size(57, 13);
            this.lblLineColor.TabIndex = 2;
            this.lblLineColor.Text = "Line color:";
            // 
            // pickerLineColor
            // 
            this.pickerLineColor.CurrentColor = System.Drawing.Color.Red;
            this.pickerLineColor.Location = new System.Drawing.Point(110, 39);
            this.pickerLineColor.Name = "pickerLineColor";
            this.pickerLineColor.Size = new System.Drawing.Size(140, 21);
            this.pickerLineColor.TabIndex = 3;
            // 
            // lblLineBackColor
            // 
            this.lblLineBackColor.AutoSize = true;
            this.lblLineBackColor.Location = new System.Drawing.Point(12, 69);
            this.lblLineBackColor.Name = "lblLineBackColor";
            this.lblLineBackColor.Size = new System.Drawing.Size(94, 13);
            this.lblLineBackColor.TabIndex = 4;
            this.lblLineBackColor.Text = "Background color:";
            // 
            // pickerLineBackColor
            // 
            this.pickerLineBackColor.CurrentColor = System.Drawing.Color.Yellow;
            this.pickerLineBackColor.Location = new System.Drawing.Point(110, 66);
            this.pickerLineBackColor.Name = "pickerLineBackColor";
            this.pickerLineBackColor.Size = new System.Drawing.Size(140, 21);
            this.pickerLineBackColor.TabIndex = 5;
            // 
            // btnApply
            // 
            this.btnApply.Location = new System.Drawing.Point(94, 100);
            this.btnApply.Name = "btnApply";
            this.btnApply.Size = new System.Drawing.Size(75, 23);
            this.btnApply.TabIndex = 6;
            this.btnApply.Text = "Apply";
            this.btnApply.Click += new System.EventHandler(this.btnApply_Click);
            // 
            // btnClose
            // 
            this.btnClose.Location = new System.Drawing.Point(175, 100);
            this.btnClose.Name = "btnClose";
            this.btnClose.Size = new System.Drawing.Size(75, 23);
            this.btnClose.TabIndex = 7;
            this.btnClose.Text = "Close";
            this.btnClose.Click += new System.EventHandler(this.btnClose_Click);
            // 
            // LineHighLightStyle
            // 
            this.AcceptButton = this.btnApply;
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.CancelButton = this.btnClose;
            this.ClientSize = new System.Drawing.Size(262, 135);
            this.Controls.Add(this.lblTextColor);
            this.Controls.Add(this.pickerTextColor);
            this.Controls.Add(this.lblLineColor);
            this.Controls.Add(this.pickerLineColor);
            this.Controls.Add(this.lblLineBackColor);
            this.Controls.Add(this.pickerLineBackColor);
            this.Controls.Add(this.btnApply);
            this.Controls.Add(this.btnClose);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow;
            this.Name = "LineHighLightStyle";
            this.ShowInTaskbar = false;
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
            this.Text = "Line Pattern";
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        #endregion

        private System.Windows.Forms.Label lblTextColor;
        private GarvaRex.Netrix.UserInterface.ColorPicker.ColorPickerUserControl pickerTextColor;
        private System.Windows.Forms.Label lblLineColor;
        private GarvaRex.Netrix.UserInterface.ColorPicker.ColorPickerUserControl pickerLineColor;
        private System.Windows.Forms.Label lblLineBackColor;
        private GarvaRex.Netrix.UserInterface.ColorPicker.ColorPickerUserControl pickerLineBackColor;
        private System.Windows.Forms.Button btnApply;
        private System.Windows.Forms.Button btnClose;
    }
}
