namespace GarvaRex.EditorDemo {
    using System;
    using System.Collections.Generic;
    using System.Windows.Forms;

    public partial class MainFormXP : Form {
        /// <summary>
        /// Controls must already exist; table, colour and size controls start disabled.
        /// </summary>
        private void InitializeInsertAndDisplayTabs() {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(MainFormXP));
            this.cmdbuttonHeading1.Click += new System.EventHandler(this.cmdbuttonHeading1_Click);
            this.cmdbuttonHeading2.AltKey = null;
            this.cmdbuttonHeading2.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.cmdbuttonHeading2.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdbuttonHeading2.Image = global::GarvaRex.EditorDemo.Properties.Resources.H2;
            this.cmdbuttonHeading2.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.H2;
            this.cmdbuttonHeading2.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdbuttonHeading2.Tag = null;
            this.cmdbuttonHeading2.Text = "Heading2";
            this.cmdbuttonHeading2.ToolTip = null;
            this.cmdbuttonHeading2.ToolTipImage = null;
            this.cmdbuttonHeading2.ToolTipTitle = null;
            this.cmdbuttonHeading2.Click += new System.EventHandler(this.cmdbuttonHeading2_Click);
            this.cmdbuttonHeading3.AltKey = null;
            this.cmdbuttonHeading3.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.cmdbuttonHeading3.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdbuttonHeading3.Image = global::GarvaRex.EditorDemo.Properties.Resources.H31;
            this.cmdbuttonHeading3.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.H31;
            this.cmdbuttonHeading3.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdbuttonHeading3.Tag = null;
            this.cmdbuttonHeading3.Text = "Heading3";
            this.cmdbuttonHeading3.ToolTip = null;
            this.cmdbuttonHeading3.ToolTipImage = null;
            this.cmdbuttonHeading3.ToolTipTitle = null;
            this.cmdbuttonHeading3.Click += new System.EventHandler(this.cmdbuttonHeading3_Click);
            this.cmdbuttonHeading4.AltKey = null;
            this.cmdbuttonHeading4.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.cmdbuttonHeading4.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdbuttonHeading4.Image = global::GarvaRex.EditorDemo.Properties.Resources.H4;
            this.cmdbuttonHeading4.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.H4;
            this.cmdbuttonHeading4.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdbuttonHeading4.Tag = null;
            this.cmdbuttonHeading4.Text = "Heading4";
            this.cmdbuttonHeading4.ToolTip = null;
            this.cmdbuttonHeading4.ToolTipImage = null;
            this.cmdbuttonHeading4.ToolTipTitle = null;
            this.cmdbuttonHeading4.Click += new System.EventHandler(this.cmdbuttonHeading4_Click);
            this.cmdbuttonHeading5.AltKey = null;
            this.cmdbuttonHeading5.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.cmdbuttonHeading5.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdbuttonHeading5.Image = global::GarvaRex.EditorDemo.Properties.Resources.H5;
            this.cmdbuttonHeading5.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.H5;
            this.cmdbuttonHeading5.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdbuttonHeading5.Tag = null;
            this.cmdbuttonHeading5.Text = "Heading5";
            this.cmdbuttonHeading5.ToolTip = null;
            this.cmdbuttonHeading5.ToolTipImage = null;
            this.cmdbuttonHeading5.ToolTipTitle = null;
            this.cmdbuttonHeading5.Click += new System.EventHandler(this.cmdbuttonHeading5_Click);
            this.cmdbuttonHeading6.AltKey = null;
            this.cmdbuttonHeading6.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.cmdbuttonHeading6.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdbuttonHeading6.Image = global::GarvaRex.EditorDemo.Properties.Resources.H6;
            this.cmdbuttonHeading6.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.H6;
            this.cmdbuttonHeading6.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdbuttonHeading6.Tag = null;
            this.cmdbuttonHeading6.Text = "Heading6";
            this.cmdbuttonHeading6.ToolTip = null;
            this.cmdbuttonHeading6.ToolTipImage = null;
            this.cmdbuttonHeading6.ToolTipTitle = null;
            this.cmdbuttonHeading6.Click += new System.EventHandler(this.cmdbuttonHeading6_Click);
            this.cmdbuttonPRE.AltKey = null;
            this.cmdbuttonPRE.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.cmdbuttonPRE.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdbuttonPRE.Image = global::GarvaRex.EditorDemo.Properties.Resources.form_blue1;
            this.cmdbuttonPRE.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.form_blue1;
            this.cmdbuttonPRE.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdbuttonPRE.Tag = null;
            this.cmdbuttonPRE.Text = "PRE Element (Block)";
            this.cmdbuttonPRE.ToolTip = null;
            this.cmdbuttonPRE.ToolTipImage = null;
            this.cmdbuttonPRE.ToolTipTitle = null;
            this.cmdbuttonPRE.Click += new System.EventHandler(this.cmdbuttonPRE_Click);
            this.cmdbuttonCode.AltKey = null;
            this.cmdbuttonCode.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.cmdbuttonCode.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdbuttonCode.Image = global::GarvaRex.EditorDemo.Properties.Resources.form_green;
            this.cmdbuttonCode.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.form_green;
            this.cmdbuttonCode.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdbuttonCode.Tag = null;
            this.cmdbuttonCode.Text = "CODE Element (Inline)";
            this.cmdbuttonCode.ToolTip = null;
            this.cmdbuttonCode.ToolTipImage = null;
            this.cmdbuttonCode.ToolTipTitle = null;
            this.cmdbuttonCode.Click += new System.EventHandler(this.cmdbuttonCode_Click);
            this.cmdButtonRemoveFormat.AltKey = null;
            this.cmdButtonRemoveFormat.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdButtonRemoveFormat.DropDownArrowSize = new System.Drawing.Size(10, 3);
            this.cmdButtonRemoveFormat.Image = global::GarvaRex.EditorDemo.Properties.Resources.form_blue_delete2;
            this.cmdButtonRemoveFormat.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large;
            this.cmdButtonRemoveFormat.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.form_blue_delete2;
            this.cmdButtonRemoveFormat.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdButtonRemoveFormat.Tag = null;
            this.cmdButtonRemoveFormat.Text = "Remove Block Format";
            this.cmdButtonRemoveFormat.ToolTip = null;
            this.cmdButtonRemoveFormat.ToolTipImage = null;
            this.cmdButtonRemoveFormat.ToolTipTitle = null;
            this.cmdButtonRemoveFormat.Click += new System.EventHandler(this.cmdButtonRemoveFormat_Click);
            // 
            // cmdButtonRemoveInlineFormat
            // 
            this.cmdButtonRemoveInlineFormat.AltKey = null;
            this.cmdButtonRemoveInlineFormat.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdButtonRemoveInlineFormat.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdButtonRemoveInlineFormat.Image = global::GarvaRex.EditorDemo.Properties.Resources.form_green_delete2;
            this.cmdButtonRemoveInlineFormat.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large;
            this.cmdButtonRemoveInlineFormat.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.form_green_delete2;
            this.cmdButtonRemoveInlineFormat.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdButtonRemoveInlineFormat.Tag = null;
            this.cmdButtonRemoveInlineFormat.Text = "Remove Inline Format";
            this.cmdButtonRemoveInlineFormat.ToolTip = null;
            this.cmdButtonRemoveInlineFormat.ToolTipImage = null;
            this.cmdButtonRemoveInlineFormat.ToolTipTitle = null;
            this.cmdButtonRemoveInlineFormat.Click += new System.EventHandler(this.cmdButtonRemoveInlineFormat_Click);
            // 
            // ribbonPanel8
            // 
            this.ribbonPanel8.FlowsTo = System.Windows.Forms.RibbonPanelFlowDirection.Right;
            this.ribbonPanel8.Items.AddRange(new System.Windows.Forms.RibbonItem[] {
            this.cmdButtonInsertTable});
            this.ribbonPanel8.Tag = null;
            this.ribbonPanel8.Text = "Table";
            // 
            // cmdButtonInsertTable
            // 
            this.cmdButtonInsertTable.AltKey = null;
            this.cmdButtonInsertTable.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdButtonInsertTable.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdButtonInsertTable.Image = global::GarvaRex.EditorDemo.Properties.Resources.Table8;
            this.cmdButtonInsertTable.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large;
            this.cmdButtonInsertTable.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large;
            this.cmdButtonInsertTable.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.Table8;
            this.cmdButtonInsertTable.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdButtonInsertTable.Tag = null;
            this.cmdButtonInsertTable.Text = "Inset Table";
            this.cmdButtonInsertTable.ToolTip = null;
            this.cmdButtonInsertTable.ToolTipImage = null;
            this.cmdButtonInsertTable.ToolTipTitle = null;
            this.cmdButtonInsertTable.Click += new System.EventHandler(this.cmdButtonInsertTable_Click);
            // 
            // cmdribbonPanelTableOption
            // 
            this.cmdribbonPanelTableOption.Enabled = false;
            this.cmdribbonPanelTableOption.Items.AddRange(new System.Windows.Forms.RibbonItem[] {
            this.cmdbuttonDeleteRow,
            this.cmdaddcolumn,
            this.cmdbuttonDelete,
            this.cmdaddrow,
            this.cmdbuttonMergeCells,
            this.cmdbuttonMergeDown,
            this.cmdbuttonMergeUp,
            this.cmdbuttonMergeLeft,
            this.cmdbuttonMergeRight,
            this.cmdbuttonSplitCellHorizontal,
            this.cmdbuttonSplitCellVertical});
            this.cmdribbonPanelTableOption.Tag = null;
            this.cmdribbonPanelTableOption.Text = "Table Options";
            // 
            // cmdbuttonDeleteRow
            // 
            this.cmdbuttonDeleteRow.AltKey = null;
            this.cmdbuttonDeleteRow.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdbuttonDeleteRow.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdbuttonDeleteRow.Enabled = false;
            this.cmdbuttonDeleteRow.Image = global::GarvaRex.EditorDemo.Properties.Resources.Delete_Tab;
            this.cmdbuttonDeleteRow.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large;
            this.cmdbuttonDeleteRow.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large;
            this.cmdbuttonDeleteRow.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.Delete_Tab1;
            this.cmdbuttonDeleteRow.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdbuttonDeleteRow.Tag = null;
            this.cmdbuttonDeleteRow.Text = "Delete Column";
            this.cmdbuttonDeleteRow.ToolTip = null;
            this.cmdbuttonDeleteRow.ToolTipImage = null;
            this.cmdbuttonDeleteRow.ToolTipTitle = null;
            this.cmdbuttonDeleteRow.Click += new System.EventHandler(this.cmdbuttonDeleteColumn_Click);
            // 
            // cmdaddcolumn
            // 
            this.cmdaddcolumn.AltKey = null;
            this.cmdaddcolumn.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdaddcolumn.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdaddcolumn.Enabled = false;
            this.cmdaddcolumn.Image = global::GarvaRex.EditorDemo.Properties.Resources.InsertColmn;
            this.cmdaddcolumn.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large;
            this.cmdaddcolumn.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large;
            this.cmdaddcolumn.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.InsertColmn1;
            this.cmdaddcolumn.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdaddcolumn.Tag = null;
            this.cmdaddcolumn.Text = "Add Column";
            this.cmdaddcolumn.ToolTip = null;
            this.cmdaddcolumn.ToolTipImage = null;
            this.cmdaddcolumn.ToolTipTitle = null;
            this.cmdaddcolumn.Click += new System.EventHandler(this.cmdaddcolumn_Click);
            // 
            // cmdbuttonDelete
            // 
            this.cmdbuttonDelete.AltKey = null;
            this.cmdbuttonDelete.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdbuttonDelete.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdbuttonDelete.Enabled = false;
            this.cmdbuttonDelete.Image = global::GarvaRex.EditorDemo.Properties.Resources.Delete_Row;
            this.cmdbuttonDelete.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large;
            this.cmdbuttonDelete.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large;
            this.cmdbuttonDelete.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.Delete_Row1;
            this.cmdbuttonDelete.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdbuttonDelete.Tag = null;
            this.cmdbuttonDelete.Text = "Delete Row";
            this.cmdbuttonDelete.ToolTip = null;
            this.cmdbuttonDelete.ToolTipImage = null;
            this.cmdbuttonDelete.ToolTipTitle = null;
            this.cmdbuttonDelete.Click += new System.EventHandler(this.cmdbuttonDelete_Click);
            // 
            // cmdaddrow
            // 
            this.cmdaddrow.AltKey = null;
            this.cmdaddrow.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdaddrow.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdaddrow.Enabled = false;
            this.cmdaddrow.Image = global::GarvaRex.EditorDemo.Properties.Resources.InsertRow;
            this.cmdaddrow.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large;
            this.cmdaddrow.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.InsertRow1;
            this.cmdaddrow.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdaddrow.Tag = null;
            this.cmdaddrow.Text = "Insert Row";
            this.cmdaddrow.ToolTip = null;
            this.cmdaddrow.ToolTipImage = null;
            this.cmdaddrow.ToolTipTitle = null;
            this.cmdaddrow.Click += new System.EventHandler(this.cmdaddrow_Click);
            // 
            // cmdbuttonMergeCells
            // 
            this.cmdbuttonMergeCells.AltKey = null;
            this.cmdbuttonMergeCells.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdbuttonMergeCells.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdbuttonMergeCells.Enabled = false;
            this.cmdbuttonMergeCells.Image = global::GarvaRex.EditorDemo.Properties.Resources.TotalMerge;
            this.cmdbuttonMergeCells.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large;
            this.cmdbuttonMergeCells.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large;
            this.cmdbuttonMergeCells.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.TotalMerge1;
            this.cmdbuttonMergeCells.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdbuttonMergeCells.Tag = null;
            this.cmdbuttonMergeCells.Text = "Merge Cells";
            this.cmdbuttonMergeCells.ToolTip = null;
            this.cmdbuttonMergeCells.ToolTipImage = null;
            this.cmdbuttonMergeCells.ToolTipTitle = null;
            this.cmdbuttonMergeCells.Click += new System.EventHandler(this.cmdbuttonMergeCells_Click);
            // 
            // cmdbuttonMergeDown
            // 
            this.cmdbuttonMergeDown.AltKey = null;
            this.cmdbuttonMergeDown.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdbuttonMergeDown.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdbuttonMergeDown.Enabled = false;
            this.cmdbuttonMergeDown.Image = global::GarvaRex.EditorDemo.Properties.Resources.DownMerge;
            this.cmdbuttonMergeDown.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large;
            this.cmdbuttonMergeDown.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large;
            this.cmdbuttonMergeDown.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.DownMerge;
            this.cmdbuttonMergeDown.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdbuttonMergeDown.Tag = null;
            this.cmdbuttonMergeDown.Text = "Merge Down";
            this.cmdbuttonMergeDown.ToolTip = null;
            this.cmdbuttonMergeDown.ToolTipImage = null;
            this.cmdbuttonMergeDown.ToolTipTitle = null;
            this.cmdbuttonMergeDown.Click += new System.EventHandler(this.cmdbuttonMergeDown_Click);
            // 
            // cmdbuttonMergeUp
            // 
            this.cmdbuttonMergeUp.AltKey = null;
            this.cmdbuttonMergeUp.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdbuttonMergeUp.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdbuttonMergeUp.Enabled = false;
            this.cmdbuttonMergeUp.Image = global::GarvaRex.EditorDemo.Properties.Resources.UpMerge;
            this.cmdbuttonMergeUp.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large;
            this.cmdbuttonMergeUp.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large;
            this.cmdbuttonMergeUp.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.UpMerge1;
            this.cmdbuttonMergeUp.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdbuttonMergeUp.Tag = null;
            this.cmdbuttonMergeUp.Text = "Merge Up";
            this.cmdbuttonMergeUp.ToolTip = null;
            this.cmdbuttonMergeUp.ToolTipImage = null;
            this.cmdbuttonMergeUp.ToolTipTitle = null;
            this.cmdbuttonMergeUp.Click += new System.EventHandler(this.cmdbuttonMergeUp_Click);
            // 
            // cmdbuttonMergeLeft
            // 
            this.cmdbuttonMergeLeft.AltKey = null;
            this.cmdbuttonMergeLeft.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdbuttonMergeLeft.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdbuttonMergeLeft.Enabled = false;
            this.cmdbuttonMergeLeft.Image = global::GarvaRex.EditorDemo.Properties.Resources.LeftMerge;
            this.cmdbuttonMergeLeft.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large;
            this.cmdbuttonMergeLeft.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large;
            this.cmdbuttonMergeLeft.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.LeftMerge1;
            this.cmdbuttonMergeLeft.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdbuttonMergeLeft.Tag = null;
            this.cmdbuttonMergeLeft.Text = "Merge Left";
            this.cmdbuttonMergeLeft.ToolTip = null;
            this.cmdbuttonMergeLeft.ToolTipImage = null;
            this.cmdbuttonMergeLeft.ToolTipTitle = null;
            this.cmdbuttonMergeLeft.Click += new System.EventHandler(this.cmdbuttonMergeLeft_Click);
            // 
            // cmdbuttonMergeRight
            // 
            this.cmdbuttonMergeRight.AltKey = null;
            this.cmdbuttonMergeRight.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdbuttonMergeRight.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdbuttonMergeRight.Enabled = false;
            this.cmdbuttonMergeRight.Image = global::GarvaRex.EditorDemo.Properties.Resources.RightMerge;
            this.cmdbuttonMergeRight.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large;
            this.cmdbuttonMergeRight.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large;
            this.cmdbuttonMergeRight.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.RightMerge1;
            this.cmdbuttonMergeRight.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdbuttonMergeRight.Tag = null;
            this.cmdbuttonMergeRight.Text = "Merge Right";
            this.cmdbuttonMergeRight.ToolTip = null;
            this.cmdbuttonMergeRight.ToolTipImage = null;
            this.cmdbuttonMergeRight.ToolTipTitle = null;
            this.cmdbuttonMergeRight.Click += new System.EventHandler(this.cmdbuttonMergeRight_Click);
            // 
            // cmdbuttonSplitCellHorizontal
            // 
            this.cmdbuttonSplitCellHorizontal.AltKey = null;
            this.cmdbuttonSplitCellHorizontal.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdbuttonSplitCellHorizontal.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdbuttonSplitCellHorizontal.Enabled = false;
            this.cmdbuttonSplitCellHorizontal.Image = global::GarvaRex.EditorDemo.Properties.Resources.window_split_hor2;
            this.cmdbuttonSplitCellHorizontal.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large;
            this.cmdbuttonSplitCellHorizontal.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large;
            this.cmdbuttonSplitCellHorizontal.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.window_split_hor1;
            this.cmdbuttonSplitCellHorizontal.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdbuttonSplitCellHorizontal.Tag = null;
            this.cmdbuttonSplitCellHorizontal.Text = "Split Cell Horizontally";
            this.cmdbuttonSplitCellHorizontal.ToolTip = null;
            this.cmdbuttonSplitCellHorizontal.ToolTipImage = null;
            this.cmdbuttonSplitCellHorizontal.ToolTipTitle = null;
            this.cmdbuttonSplitCellHorizontal.Click += new System.EventHandler(this.cmdbuttonSplitCellHorizontal_Click);
            // 
            // cmdbuttonSplitCellVertical
            // 
            this.cmdbuttonSplitCellVertical.AltKey = null;
            this.cmdbuttonSplitCellVertical.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdbuttonSplitCellVertical.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdbuttonSplitCellVertical.Enabled = false;
            this.cmdbuttonSplitCellVertical.Image = global::GarvaRex.EditorDemo.Properties.Resources.window_split_ver2;
            this.cmdbuttonSplitCellVertical.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large;
            this.cmdbuttonSplitCellVertical.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large;
            this.cmdbuttonSplitCellVertical.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.window_split_ver3;
            this.cmdbuttonSplitCellVertical.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdbuttonSplitCellVertical.Tag = null;
            this.cmdbuttonSplitCellVertical.Text = "Split Cell Vertically";
            this.cmdbuttonSplitCellVertical.ToolTip = null;
            this.cmdbuttonSplitCellVertical.ToolTipImage = null;
            this.cmdbuttonSplitCellVertical.ToolTipTitle = null;
            this.cmdbuttonSplitCellVertical.Click += new System.EventHandler(this.cmdbuttonSplitCellVertical_Click);
            // 
            // ribbonTab3
            // 
            this.ribbonTab3.Panels.AddRange(new System.Windows.Forms.RibbonPanel[] {
            this.ribbonPanel9,
            this.ribbonPanel10,
            this.ribbonPanel11,
            this.ribbonPanel12,
            this.ribbonPanel13});
            this.ribbonTab3.Tag = null;
            this.ribbonTab3.Text = "Display";
            // 
            // ribbonPanel9
            // 
            this.ribbonPanel9.Items.AddRange(new System.Windows.Forms.RibbonItem[] {
            this.cmdbuttonHelpDisplay});
            this.ribbonPanel9.Tag = null;
            this.ribbonPanel9.Text = "Help";
            // 
            // cmdbuttonHelpDisplay
            // 
            this.cmdbuttonHelpDisplay.AltKey = null;
            this.cmdbuttonHelpDisplay.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdbuttonHelpDisplay.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdbuttonHelpDisplay.Image = global::GarvaRex.EditorDemo.Properties.Resources.help1;
            this.cmdbuttonHelpDisplay.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.help1;
            this.cmdbuttonHelpDisplay.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdbuttonHelpDisplay.Tag = null;
            this.cmdbuttonHelpDisplay.Text = "Info";
            this.cmdbuttonHelpDisplay.ToolTip = null;
            this.cmdbuttonHelpDisplay.ToolTipImage = null;
            this.cmdbuttonHelpDisplay.ToolTipTitle = null;
            this.cmdbuttonHelpDisplay.Click += new System.EventHandler(this.cmdbuttonHelpDisplay_Click);
            // 
            // ribbonPanel10
            // 
            this.ribbonPanel10.Items.AddRange(new System.Windows.Forms.RibbonItem[] {
            this.cmdButtonGrid,
            this.ribbonSeparator6,
            this.ribbonItemGroup6,
            this.cmdButtonGridStyle});
            this.ribbonPanel10.Tag = null;
            this.ribbonPanel10.Text = "Grid";
            // 
            // cmdButtonGrid
            // 
            this.cmdButtonGrid.AltKey = null;
            this.cmdButtonGrid.CheckOnClick = true;
            this.cmdButtonGrid.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdButtonGrid.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdButtonGrid.Image = global::GarvaRex.EditorDemo.Properties.Resources.Grid2;
            this.cmdButtonGrid.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.Grid2;
            this.cmdButtonGrid.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdButtonGrid.Tag = null;
            this.cmdButtonGrid.Text = "Show Grid";
            this.cmdButtonGrid.ToolTip = null;
            this.cmdButtonGrid.ToolTipImage = null;
            this.cmdButtonGrid.ToolTipTitle = null;
            this.cmdButtonGrid.Click += new System.EventHandler(cmdButtonGrid_Click);
            // 
            // ribbonSeparator6
            // 
            this.ribbonSeparator6.AltKey = null;
            this.ribbonSeparator6.Image = null;
            this.ribbonSeparator6.Tag = null;
            this.ribbonSeparator6.Text = null;
            this.ribbonSeparator6.ToolTip = null;
            this.ribbonSeparator6.ToolTipImage = null;
            this.ribbonSeparator6.ToolTipTitle = null;
            // 
            // ribbonItemGroup6
            // 
            this.ribbonItemGroup6.AltKey = null;
            this.ribbonItemGroup6.Image = null;
            this.ribbonItemGroup6.Items.AddRange(new System.Windows.Forms.RibbonItem[] {
            this.ribbonButton28,
            this.ribbonButton12});
            this.ribbonItemGroup6.Tag = null;
            this.ribbonItemGroup6.Text = "ribbonItemGroup6";
            this.ribbonItemGroup6.ToolTip = null;
            this.ribbonItemGroup6.ToolTipImage = null;
            this.ribbonItemGroup6.ToolTipTitle = null;
            // 
            // ribbonButton28
            // 
            this.ribbonButton28.AltKey = null;
            this.ribbonButton28.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.ribbonButton28.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.ribbonButton28.Enabled = false;
            this.ribbonButton28.Image = global::GarvaRex.EditorDemo.Properties.Resources.colors_rgb1;
            this.ribbonButton28.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact;
            this.ribbonButton28.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.ribbonButton28.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.colors_rgb1;
            this.ribbonButton28.Style = System.Windows.Forms.RibbonButtonStyle.SplitDropDown;
            this.ribbonButton28.Tag = null;
            this.ribbonButton28.Text = "Color";
            this.ribbonButton28.ToolTip = null;
            this.ribbonButton28.ToolTipImage = null;
            this.ribbonButton28.ToolTipTitle = null;
            // 
            // ribbonButton12
            // 
            this.ribbonButton12.AltKey = null;
            this.ribbonButton12.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.ribbonButton12.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.ribbonButton12.DropDownItems.AddRange(new System.Windows.Forms.RibbonItem[] {
            this.ribbonButton13,
            this.ribbonButton29,
            this.ribbonButton30,
            this.ribbonButton48,
            this.ribbonButton66,
            this.ribbonButton67,
            this.ribbonButton68,
            this.ribbonButton69,
            this.ribbonButton70,
            this.ribbonButton71,
            this.ribbonButton72,
            this.ribbonButton73,
            this.ribbonButton76,
            this.ribbonButton77,
            this.ribbonButton108,
            this.ribbonButton111,
            this.ribbonButton112,
            this.ribbonButton113,
            this.ribbonButton114,
            this.ribbonButton115,
            this.ribbonButton116,
            this.ribbonButton117,
            this.ribbonButton118,
            this.ribbonButton119,
            this.ribbonButton120,
            this.ribbonButton178,
            this.ribbonButton121,
            this.ribbonButton122,
            this.ribbonButton123,
            this.ribbonButton124,
            this.ribbonButton125,
            this.ribbonButton126,
            this.ribbonButton127,
            this.ribbonButton128,
            this.ribbonButton129,
            this.ribbonButton130,
            this.ribbonButton131,
            this.ribbonButton132,
            this.ribbonButton133,
            this.ribbonButton134,
            this.ribbonButton135,
            this.ribbonButton136,
            this.ribbonButton137,
            this.ribbonButton138,
            this.ribbonButton139,
            this.ribbonButton140,
            this.ribbonButton141,
            this.ribbonButton142,
            this.ribbonButton143,
            this.ribbonButton144,
            this.ribbonButton145,
            this.ribbonButton146,
            this.ribbonButton147,
            this.ribbonButton148,
            this.ribbonButton149,
            this.ribbonButton150,
            this.ribbonButton151,
            this.ribbonButton152,
            this.ribbonButton153,
            this.ribbonButton154,
            this.ribbonButton155,
            this.ribbonButton156,
            this.ribbonButton157,
            this.ribbonButton158,
            this.ribbonButton159,
            this.ribbonButton160,
            this.ribbonButton161,
            this.ribbonButton162,
            this.ribbonButton163,
            this.ribbonButton164,
            this.ribbonButton165,
            this.ribbonButton166,
            this.ribbonButton167,
            this.ribbonButton168,
            this.ribbonButton169,
            this.ribbonButton170,
            this.ribbonButton171,
            this.ribbonButton172,
            this.ribbonButton173,
            this.ribbonButton174,
            this.ribbonButton175,
            this.ribbonButton176,
            this.ribbonButton177});
            this.ribbonButton12.Enabled = false;
            this.ribbonButton12.Image = ((System.Drawing.Image)(resources.GetObject("ribbonButton12.Image")));
            this.ribbonButton12.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact;
            this.ribbonButton12.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.ribbonButton12.SmallImage = ((System.Drawing.Image)(resources.GetObject("ribbonButton12.SmallImage")));
            this.ribbonButton12.Style = System.Windows.Forms.RibbonButtonStyle.SplitDropDown;
            this.ribbonButton12.Tag = null;
            this.ribbonButton12.Text = "Size";
            this.ribbonButton12.ToolTip = null;
            this.ribbonButton12.ToolTipImage = null;
            this.ribbonButton12.ToolTipTitle = null;
            // 
            // ribbonButton13
            // 
            this.ribbonButton13.AltKey = null;
            this.ribbonButton13.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.ribbonButton13.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.ribbonButton13.Image = ((System.Drawing.Image)(resources.GetObject("ribbonButton13.Image")));
            this.ribbonButton13.SmallImage = ((System.Drawing.Image)(resources.GetObject("ribbonButton13.SmallImage")));
            this.ribbonButton13.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.ribbonButton13.Tag = null;
            this.ribbonButton13.Text = "1";
            this.ribbonButton13.ToolTip = null;
            this.ribbonButton13.ToolTipImage = null;
            this.ribbonButton13.ToolTipTitle = null;
            // 
            // ribbonButton29
            // 
            this.ribbonButton29.AltKey = null;
            this.ribbonButton29.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.ribbonButton29.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.ribbonButton29.Image = ((System.Drawing.Image)(resources.GetObject("ribbonButton29.Image")));
            this.ribbonButton29.SmallImage = ((System.Drawing.Image)(resources.GetObject("ribbonButton29.SmallImage")));
            this.ribbonButton29.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.ribbonButton29.Tag = null;
            this.ribbonButton29.Text = "2";
            this.ribbonButton29.ToolTip = null;
            this.ribbonButton29.ToolTipImage = null;
            this.ribbonButton29.ToolTipTitle = null;
            // 
            // ribbonButton30
            // 
            this.ribbonButton30.AltKey = null;
            this.ribbonButton30.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.ribbonButton30.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.ribbonButton30.Image = ((System.Drawing.Image)(resources.GetObject("ribbonButton30.Image")));
            this.ribbonButton30.SmallImage = ((System.Drawing.Image)(resources.GetObject("ribbonButton30.SmallImage")));
            this.ribbonButton30.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.ribbonButton30.Tag = null;
            this.ribbonButton30.Text = "3";
            this.ribbonButton30.ToolTip = null;
            this.ribbonButton30.ToolTipImage = null;
            this.ribbonButton30.ToolTipTitle = null;
            // 
            // ribbonButton48
            // 
            this.ribbonButton48.AltKey = null;
            this.ribbonButton48.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.ribbonButton48.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.ribbonButton48.Image = ((System.Drawing.Image)(resources.GetObject("ribbonButton48.Image")));
            this.ribbonButton48.SmallImage = ((System.Drawing.Image)(resources.GetObject("ribbonButton48.SmallImage")));
            this.ribbonButton48.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.ribbonButton48.Tag = null;
            this.ribbonButton48.Text = "4";
            this.ribbonButton48.ToolTip = null;
            this.ribbonButton48.ToolTipImage = null;
            this.ribbonButton48.ToolTipTitle = null;
            // 
            // ribbonButton66
            // 
            this.ribbonButton66.AltKey = null;
            this.ribbonButton66.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.ribbonButton66.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.ribbonButton66.Image = ((System.Drawing.Image)(resources.GetObject("ribbonButton66.Image")));
            this.ribbonButton66.SmallImage = ((System.Drawing.Image)(resources.GetObject("ribbonButton66.SmallImage")));
            this.ribbonButton66.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.ribbonButton66.Tag = null;
            this.ribbonButton66.Text = "5";
            this.ribbonButton66.ToolTip = null;
            this.ribbonButton66.ToolTipImage = null;
            this.ribbonButton66.ToolTipTitle = null;
            // 
            // ribbonButton67
            // 
            this.ribbonButton67.AltKey = null;
            this.ribbonButton67.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.ribbonButton67.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.ribbonButton67.Image = ((System.Drawing.Image)(resources.GetObject("ribbonButton67.Image")));
            this.ribbonButton67.SmallImage = ((System.Drawing.Image)(resources.GetObject("ribbonButton67.SmallImage")));
            this.ribbonButton67.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.ribbonButton67.Tag = null;
            this.ribbonButton67.Text = "6";
            this.ribbonButton67.ToolTip = null;
            this.ribbonButton67.ToolTipImage = null;
            this.ribbonButton67.ToolTipTitle = null;
            // 
            // ribbonButton68
            // 
            this.ribbonButton68.AltKey = null;
            this.ribbonButton68.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.ribbonButton68.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.ribbonButton68.Image = ((System.Drawing.Image)(resources.GetObject("ribbonButton68.Image")));
            this.ribbonButton68.SmallImage = ((System.Drawing.Image)(resources.GetObject("ribbonButton68.SmallImage")));
            this.ribbonButton68.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.ribbonButton68.Tag = null;
            this.ribbonButton68.Text = "7";
            this.ribbonButton68.ToolTip = null;
            this.ribbonButton68.ToolTipImage = null;
            this.ribbonButton68.ToolTipTitle = null;
            // 
            // ribbonButton69
            // 
            this.ribbonButton69.AltKey = null;
            this.ribbonButton69.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.ribbonButton69.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.ribbonButton69.Image = ((System.Drawing.Image)(resources.GetObject("ribbonButton69.Image")));
            this.ribbonButton69.SmallImage = ((System.Drawing.Image)(resources.GetObject("ribbonButton69.SmallImage")));
            this.ribbonButton69.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.ribbonButton69.Tag = null;
            this.ribbonButton69.Text = "8";
            this.ribbonButton69.ToolTip = null;
            this.ribbonButton69.ToolTipImage = null;
            this.ribbonButton69.ToolTipTitle = null;
            // 
            // ribbonButton70
            // 
            this.ribbonButton70.AltKey = null;
            this.ribbonButton70.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.ribbonButton70.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.ribbonButton70.Image = ((System.Drawing.Image)(resources.GetObject("ribbonButton70.Image")));
            this.ribbonButton70.SmallImage = ((System.Drawing.Image)(resources.GetObject("ribbonButton70.SmallImage")));
            this.ribbonButton70.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.ribbonButton70.Tag = null;
            this.ribbonButton70.Text = "9";
            this.ribbonButton70.ToolTip = null;
            this.ribbonButton70.ToolTipImage = null;
            this.ribbonButton70.ToolTipTitle = null;
            // 
            // ribbonButton71
            // 
            this.ribbonButton71.AltKey = null;
            this.ribbonButton71.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.ribbonButton71.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.ribbonButton71.Image = ((System.Drawing.Image)(resources.GetObject("ribbonButton71.Image")));
            this.ribbonButton71.SmallImage = ((System.Drawing.Image)(resources.GetObject("ribbonButton71.SmallImage")));
            this.ribbonButton71.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.ribbonButton71.Tag = null;
            this.ribbonButton71.Text = "10";
            this.ribbonButton71.ToolTip = null;
            this.ribbonButton71.ToolTipImage = null;
            this.ribbonButton71.ToolTipTitle = null;
            // 
            // ribbonButton72
            // 
            this.ribbonButton72.AltKey = null;
            this.ribbonButton72.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.ribbonButton72.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.ribbonButton72.Image = ((System.Drawing.Image)(resources.GetObject("ribbonButton72.Image")));
            this.ribbonButton72.SmallImage = ((System.Drawing.Image)(resources.GetObject("ribbonButton72.SmallImage")));
            this.ribbonButton72.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.ribbonButton72.Tag = null;
            this.ribbonButton72.Text = "11";
            this.ribbonButton72.ToolTip = null;
            this.ribbonButton72.ToolTipImage = null;
            this.ribbonButton72.ToolTipTitle = null;
            // 
            // ribbonButton73
            // 
            this.ribbonButton73.AltKey = null;
            this.ribbonButton73.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
        }
    }
}
