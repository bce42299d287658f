using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Security.Permissions;
using System.Windows.Forms;

using HFE = GarvaRex.Netrix.PlugIns.HtmlFormatter;
using HLine = GarvaRex.Netrix.PlugIns.HelpLine;
using TableDesigner = GarvaRex.Netrix.TableEditing;
using SpellCheck = GarvaRex.Netrix.SpellChecking;

using GarvaRex.Netrix;
using GarvaRex.Netrix.ComInterop;
using GarvaRex.Netrix.WebEditing;
using GarvaRex.Netrix.WebEditing.Elements;
using GarvaRex.Netrix.WebEditing.Highlighter;
using GarvaRex.Netrix.WebEditing.Usercontrol;
using GarvaRex.Netrix.UserInterface.Dialogs;
using GarvaRex.Netrix.Events;

namespace GarvaRex.EditorDemo
{
    public partial class MainFormXP : System.Windows.Forms.Form
    {
        #region methods
        /// <summary>
        /// Sets properties, panel contents and Click handlers on ribbon items but creates none, so
        /// every field used here must already be constructed; image keys must match MainFormXP
        /// resource names.
        /// </summary>
        private void InitializeEditFormatAndInsertTabs()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(MainFormXP));
            this.cmdGlyphVariantNone.ToolTip = null;
            this.cmdGlyphVariantNone.ToolTipImage = null;
            this.cmdGlyphVariantNone.ToolTipTitle = null;
            // 
            // cmdGlyphVariantStandard
            // 
            this.cmdGlyphVariantStandard.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.cmdGlyphVariantStandard.Image = ((System.Drawing.Image)(resources.GetObject("cmdGlyphVariantStandard.Image")));
            this.cmdGlyphVariantStandard.SmallImage = ((System.Drawing.Image)(resources.GetObject("cmdGlyphVariantStandard.SmallImage")));
            this.cmdGlyphVariantStandard.Text = "Standard Glyphs";
            this.cmdGlyphVariantStandard.Click += new System.EventHandler(this.cmdGlyphVariantStandard_Click);
            // 
            // cmdGlyphVariantColored
            // 
            this.cmdGlyphVariantColored.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.cmdGlyphVariantColored.Image = ((System.Drawing.Image)(resources.GetObject("cmdGlyphVariantColored.Image")));
            this.cmdGlyphVariantColored.SmallImage = ((System.Drawing.Image)(resources.GetObject("cmdGlyphVariantColored.SmallImage")));
            this.cmdGlyphVariantColored.Text = "Colored Glyphs";
            this.cmdGlyphVariantColored.Click += new System.EventHandler(this.cmdGlyphVariantColored_Click);
            // 
            // cmdGlyphsKind
            // 
            this.cmdGlyphsKind.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdGlyphsKind.DropDownItems.AddRange(
                new System.Windows.Forms.RibbonItem[] {
                    this.cmdbuttonGlyphsNone,
                    this.cmdbuttonGlyphsTableTag,
                    this.cmdGlyphsWordPara,
                    this.cmdGlyphsWordParaDivBr,
                    this.cmdGlyphsAlignedSite,
                    this.cmdGlyphsScriptTags,
                    this.cmdGlyphsCommandTags,
                    this.cmdGlyphsAreaTags,
                    this.cmdGlyphsAllTags});
            this.cmdGlyphsKind.Image = global::GarvaRex.EditorDemo.Properties.Resources.marker1;
            this.cmdGlyphsKind.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdGlyphsKind.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdGlyphsKind.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.marker1;
            this.cmdGlyphsKind.Style = System.Windows.Forms.RibbonButtonStyle.SplitDropDown;
            this.cmdGlyphsKind.Text = "Glyphs Kind";
            // 
            // cmdbuttonGlyphsNone
            // 
            this.cmdbuttonGlyphsNone.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.cmdbuttonGlyphsNone.Image = ((System.Drawing.Image)(resources.GetObject("cmdbuttonGlyphsNone.Image")));
            this.cmdbuttonGlyphsNone.SmallImage = ((System.Drawing.Image)(resources.GetObject("cmdbuttonGlyphsNone.SmallImage")));
            this.cmdbuttonGlyphsNone.Text = "None";
            this.cmdbuttonGlyphsNone.Click += new System.EventHandler(this.cmdbuttonGlyphVariantNone_Click);
            // 
            // cmdbuttonGlyphsTableTag
            // 
            this.cmdbuttonGlyphsTableTag.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.cmdbuttonGlyphsTableTag.Image = ((System.Drawing.Image)(resources.GetObject("cmdbuttonGlyphsTableTag.Image")));
            this.cmdbuttonGlyphsTableTag.SmallImage = ((System.Drawing.Image)(resources.GetObject("cmdbuttonGlyphsTableTag.SmallImage")));
            this.cmdbuttonGlyphsTableTag.Text = "TableTags";
            this.cmdbuttonGlyphsTableTag.Click += new System.EventHandler(this.cmdbuttonGlyphsTableTag_Click);
            // 
            // cmdGlyphsWordPara
            // 
            this.cmdGlyphsWordPara.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.cmdGlyphsWordPara.Image = ((System.Drawing.Image)(resources.GetObject("cmdGlyphsWordPara.Image")));
            this.cmdGlyphsWordPara.SmallImage = ((System.Drawing.Image)(resources.GetObject("cmdGlyphsWordPara.SmallImage")));
            this.cmdGlyphsWordPara.Text = "WordPara";
            this.cmdGlyphsWordPara.Click += new System.EventHandler(this.cmdGlyphsWordPara_Click);
            // 
            // cmdGlyphsWordParaDivBr
            // 
            this.cmdGlyphsWordParaDivBr.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.cmdGlyphsWordParaDivBr.Image = ((System.Drawing.Image)(resources.GetObject("cmdGlyphsWordParaDivBr.Image")));
            this.cmdGlyphsWordParaDivBr.SmallImage = ((System.Drawing.Image)(resources.GetObject("cmdGlyphsWordParaDivBr.SmallImage")));
            this.cmdGlyphsWordParaDivBr.Text = "WordParaDivBr";
            this.cmdGlyphsWordParaDivBr.Click += new System.EventHandler(this.cmdGlyphsWordParaDivBr_Click);
            // 
            // cmdGlyphsAlignedSite
            // 
            this.cmdGlyphsAlignedSite.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.cmdGlyphsAlignedSite.Image = ((System.Drawing.Image)(resources.GetObject("cmdGlyphsAlignedSite.Image")));
            this.cmdGlyphsAlignedSite.SmallImage = ((System.Drawing.Image)(resources.GetObject("cmdGlyphsAlignedSite.SmallImage")));
            this.cmdGlyphsAlignedSite.Text = "AlignedSite";
            this.cmdGlyphsAlignedSite.Click += new System.EventHandler(this.cmdGlyphsAlignedSite_Click);
            // 
            // cmdGlyphsScriptTags
            // 
            this.cmdGlyphsScriptTags.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.cmdGlyphsScriptTags.Image = ((System.Drawing.Image)(resources.GetObject("cmdGlyphsScriptTags.Image")));
            this.cmdGlyphsScriptTags.SmallImage = ((System.Drawing.Image)(resources.GetObject("cmdGlyphsScriptTags.SmallImage")));
            this.cmdGlyphsScriptTags.Text = "ScriptTags";
            this.cmdGlyphsScriptTags.Click += new System.EventHandler(this.cmdGlyphsScriptTags_Click);
            // 
            // cmdGlyphsCommandTags
            // 
            this.cmdGlyphsCommandTags.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.cmdGlyphsCommandTags.Image = ((System.Drawing.Image)(resources.GetObject("cmdGlyphsCommandTags.Image")));
            this.cmdGlyphsCommandTags.SmallImage = ((System.Drawing.Image)(resources.GetObject("cmdGlyphsCommandTags.SmallImage")));
            this.cmdGlyphsCommandTags.Text = "CommandTags";
            this.cmdGlyphsCommandTags.Click += new System.EventHandler(this.cmdGlyphsCommandTags_Click);
            // 
            // cmdGlyphsAreaTags
            // 
            this.cmdGlyphsAreaTags.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.cmdGlyphsAreaTags.Image = ((System.Drawing.Image)(resources.GetObject("cmdGlyphsAreaTags.Image")));
            this.cmdGlyphsAreaTags.SmallImage = ((System.Drawing.Image)(resources.GetObject("cmdGlyphsAreaTags.SmallImage")));
            this.cmdGlyphsAreaTags.Text = "AreaTags";
            this.cmdGlyphsAreaTags.Click += new System.EventHandler(this.cmdGlyphsAreaTags_Click);
            // 
            // cmdGlyphsAllTags
            // 
            this.cmdGlyphsAllTags.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.cmdGlyphsAllTags.Image = ((System.Drawing.Image)(resources.GetObject("cmdGlyphsAllTags.Image")));
            this.cmdGlyphsAllTags.SmallImage = ((System.Drawing.Image)(resources.GetObject("cmdGlyphsAllTags.SmallImage")));
            this.cmdGlyphsAllTags.Text = "AllTags";
            this.cmdGlyphsAllTags.Click += new System.EventHandler(this.cmdGlyphsAllTags_Click);


            this.ribbonPanel4.Items.AddRange(
                new System.Windows.Forms.RibbonItem[] {
                    this.cmdButtonSearch,
                    this.cmdButtonReplace});
            this.ribbonPanel4.Text = "Edit";

            // 
            // cmdButtonSearch
            // 
            this.cmdButtonSearch.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdButtonSearch.Image = global::GarvaRex.EditorDemo.Properties.Resources.find2;
            this.cmdButtonSearch.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large;
            this.cmdButtonSearch.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.find2;
            this.cmdButtonSearch.Text = "Search";
            this.cmdButtonSearch.Click += new System.EventHandler(this.cmdButtonSearch_Click);
            //
            // cmdButtonReplace
            //
            this.cmdButtonReplace.Click += new System.EventHandler(this.cmdButtonReplace_Click);
            this.cmdButtonReplace.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdButtonReplace.Image = global::GarvaRex.EditorDemo.Properties.Resources.replace2;
            this.cmdButtonReplace.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large;
            this.cmdButtonReplace.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.replace3;
            this.cmdButtonReplace.Text = "Replace";

            // 
            // cmdButtonUndoLast
            // 
            this.cmdButtonUndoLast.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdButtonUndoLast.Image = global::GarvaRex.EditorDemo.Properties.Resources.undo2;
            this.cmdButtonUndoLast.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdButtonUndoLast.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdButtonUndoLast.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.undo2;
            this.cmdButtonUndoLast.Text = "Undo Last Step";
            this.cmdButtonUndoLast.Click += new System.EventHandler(this.cmdButtonUndoLast_Click);
            // 
            // cmdButtonRedoLast
            // 
            this.cmdButtonRedoLast.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdButtonRedoLast.Image = global::GarvaRex.EditorDemo.Properties.Resources.redo2;
            this.cmdButtonRedoLast.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdButtonRedoLast.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdButtonRedoLast.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.redo3;
            this.cmdButtonRedoLast.Text = "Redo Last Step";
            this.cmdButtonRedoLast.Click += new System.EventHandler(this.cmdButtonRedoLast_Click);

            this.ribbonPanel5.Items.AddRange(
                new System.Windows.Forms.RibbonItem[] {
                    this.cmdButtonUndoLast,
                    this.cmdButtonRedoLast,
                    this.cmdbuttonUndoAddPackedStack});
            this.ribbonPanel5.Text = "Undo / Redo ";


            // 
            // cmdbuttonUndoAddPackedStack
            // 
            this.cmdbuttonUndoAddPackedStack.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdbuttonUndoAddPackedStack.Image = global::GarvaRex.EditorDemo.Properties.Resources.document_refresh;
            this.cmdbuttonUndoAddPackedStack.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdbuttonUndoAddPackedStack.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdbuttonUndoAddPackedStack.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.document_refresh;
            this.cmdbuttonUndoAddPackedStack.Text = "Create Packed Operation";
            this.cmdbuttonUndoAddPackedStack.Click += new System.EventHandler(this.cmdbuttonUndoAddPackedStack_Click);

            // 
            // Format
            // 
            this.Format.Panels.Add(this.ribbonPanel35);
            this.Format.Panels.Add(this.FontTab);
            this.Format.Panels.Add(this.ribbonPanel21);
            this.Format.Text = "Fromat";

            // 
            // ribbonPanel35
            // 
            this.ribbonPanel35.Items.AddRange(
                new System.Windows.Forms.RibbonItem[] {
                this.ribbonButton61});
            this.ribbonPanel35.Text = "Help";
            // 
            // ribbonButton61
            // 
            this.ribbonButton61.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.ribbonButton61.Image = global::GarvaRex.EditorDemo.Properties.Resources.help1;
            this.ribbonButton61.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.help1;
            this.ribbonButton61.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.ribbonButton61.Text = "Info";

            // 
            // Font
            // 
            this.FontTab.Items.AddRange(
                new System.Windows.Forms.RibbonItem[] {
                    this.ribbonItemGroup3,
                    this.btnSelectFont});
            this.FontTab.Text = "Font";
            // 
            // ribbonItemGroup3
            // 
            this.ribbonItemGroup3.AltKey = null;
            this.ribbonItemGroup3.Image = null;
            this.ribbonItemGroup3.Items.AddRange(
                new System.Windows.Forms.RibbonItem[] {
                    this.cmdButtonbold,
                    this.cmdButtonitalic,
                    this.cmdButtonunderline,
                    this.cmdButtonstrike,
                    this.cmdButtonSub,
                    this.cmdButtonSup,
                    this.ribbonColorChooser3,
                    this.fontForeColor
                });
            this.ribbonItemGroup3.Tag = null;
            this.ribbonItemGroup3.Text = null;
            this.ribbonItemGroup3.ToolTip = null;
            this.ribbonItemGroup3.ToolTipImage = null;
            this.ribbonItemGroup3.ToolTipTitle = null;

            // 
            // cmdButtonbold
            // 
            this.cmdButtonbold.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdButtonbold.Image = global::GarvaRex.EditorDemo.Properties.Resources.Format1;
            this.cmdButtonbold.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact;
            this.cmdButtonbold.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.Format1;
            this.cmdButtonbold.Text = null;
            this.cmdButtonbold.Click += new System.EventHandler(this.cmdButtonbold_Click);
            // 
            // cmdButtonitalic
            // 
            this.cmdButtonitalic.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdButtonitalic.Image = global::GarvaRex.EditorDemo.Properties.Resources.Format_Italic;
            this.cmdButtonitalic.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact;
            this.cmdButtonitalic.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.Format_Italic;
            this.cmdButtonitalic.Text = null;
            this.cmdButtonitalic.Click += new System.EventHandler(this.cmdButtonitalic_Click);
            // 
            // cmdButtonunderline
            // 
            this.cmdButtonunderline.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdButtonunderline.Image = global::GarvaRex.EditorDemo.Properties.Resources.Format_Underline;
            this.cmdButtonunderline.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact;
            this.cmdButtonunderline.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.Format_Underline;
            this.cmdButtonunderline.Text = null;
            this.cmdButtonunderline.Click += new System.EventHandler(this.cmdButtonunderline_Click);
            // 
            // cmdButtonstrike
            // 
            this.cmdButtonstrike.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdButtonstrike.Image = global::GarvaRex.EditorDemo.Properties.Resources.strikethru16;
            this.cmdButtonstrike.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact;
            this.cmdButtonstrike.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.strikethru16;
            this.cmdButtonstrike.Text = null;
            this.cmdButtonstrike.Click += new System.EventHandler(this.cmdButtonstrike_Click);
            // 
            // cmdButtonSub
            // 
            this.cmdButtonSub.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdButtonSub.Image = global::GarvaRex.EditorDemo.Properties.Resources.Format_Sub;
            this.cmdButtonSub.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact;
            this.cmdButtonSub.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.Format_Sub;
            this.cmdButtonSub.Text = null;
            this.cmdButtonSub.Click += new System.EventHandler(this.cmdButtonSub_Click);
            // 
            // cmdButtonSup
            // 
            this.cmdButtonSup.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdButtonSup.Image = global::GarvaRex.EditorDemo.Properties.Resources.Format_Sup;
            this.cmdButtonSup.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact;
            this.cmdButtonSup.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.Format_Sup;
            this.cmdButtonSup.Text = null;
            this.cmdButtonSup.Click += new System.EventHandler(this.cmdButtonSup_Click);
            // 
            // ribbonColorChooser3
            // 
            this.ribbonColorChooser3.AltKey = null;
            this.ribbonColorChooser3.Color = System.Drawing.Color.Transparent;
            this.ribbonColorChooser3.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.ribbonColorChooser3.Image = global::GarvaRex.EditorDemo.Properties.Resources.Style;
            this.ribbonColorChooser3.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact;
            this.ribbonColorChooser3.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.Style;
            this.ribbonColorChooser3.Text = "ribbonColorChooser3";
            this.ribbonColorChooser3.Click += new System.EventHandler(this.cmdbuttonbackcolor_Click);

            this.fontForeColor.AltKey = null;
            this.fontForeColor.Color = System.Drawing.Color.Transparent;
            this.fontForeColor.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.fontForeColor.Image = global::GarvaRex.EditorDemo.Properties.Resources.Forms_InputReset;
            this.fontForeColor.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact;
            this.fontForeColor.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.Forms_InputReset;
            this.fontForeColor.Text = "Font Picker";
            this.fontForeColor.Click += new System.EventHandler(this.fontForeColor_Click);

            // 
            // btnSelectFont
            // 
            this.btnSelectFont.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.btnSelectFont.Image = global::GarvaRex.EditorDemo.Properties.Resources.window_font2;
            this.btnSelectFont.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.btnSelectFont.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.window_font2;
            this.btnSelectFont.Text = "Select Font";
            this.btnSelectFont.Click += new System.EventHandler(this.btnSelectFont_Click);
            // 
            // ribbonPanel21
            // 
            this.ribbonPanel21.Items.AddRange(
                new System.Windows.Forms.RibbonItem[] {
                    this.ribbonItemGroup4,
                    this.ribbonItemGroup5});
            this.ribbonPanel21.Text = "Paragraph";
            // 
            // ribbonItemGroup4
            // 
            this.ribbonItemGroup4.AltKey = null;
            this.ribbonItemGroup4.Image = null;
            this.ribbonItemGroup4.Items.AddRange(
                new System.Windows.Forms.RibbonItem[] {
                    this.cmdButtonAlignLeft,
                    this.cmdButtonAlignRight,
                    this.cmdButtonAlignCenter,
                    this.cmdButtonAlignFull});
            this.ribbonItemGroup4.Tag = null;
            this.ribbonItemGroup4.Text = null;
            this.ribbonItemGroup4.ToolTip = null;
            this.ribbonItemGroup4.ToolTipImage = null;
            this.ribbonItemGroup4.ToolTipTitle = null;

            // 
            // cmdButtonAlignLeft
            // 
            this.cmdButtonAlignLeft.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdButtonAlignLeft.Image = global::GarvaRex.EditorDemo.Properties.Resources.Format_Align_Left;
            this.cmdButtonAlignLeft.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact;
            this.cmdButtonAlignLeft.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdButtonAlignLeft.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.Format_Align_Left;
            this.cmdButtonAlignLeft.Text = "Left";
            this.cmdButtonAlignLeft.Click += new System.EventHandler(this.cmdButtonAlignLeft_Click);
            // 
            // cmdButtonAlignRight
            // 
            this.cmdButtonAlignRight.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdButtonAlignRight.Image = global::GarvaRex.EditorDemo.Properties.Resources.Format_Align_Right;
            this.cmdButtonAlignRight.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact;
            this.cmdButtonAlignRight.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdButtonAlignRight.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.Format_Align_Right;
            this.cmdButtonAlignRight.Text = "Right";
            this.cmdButtonAlignRight.Click += new System.EventHandler(this.cmdButtonAlignRight_Click);
            // 
            // cmdButtonAlignCenter
            // 
            this.cmdButtonAlignCenter.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdButtonAlignCenter.Image = global::GarvaRex.EditorDemo.Properties.Resources.Format_Align_Center;
            this.cmdButtonAlignCenter.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact;
            this.cmdButtonAlignCenter.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdButtonAlignCenter.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.Format_Align_Center;
            this.cmdButtonAlignCenter.Text = "Center";
            this.cmdButtonAlignCenter.Click += new System.EventHandler(this.cmdButtonAlignCenter_Click);
            // 
            // cmdButtonAlignFull
            // 
            this.cmdButtonAlignFull.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdButtonAlignFull.Image = global::GarvaRex.EditorDemo.Properties.Resources.text_align_justified1;
            this.cmdButtonAlignFull.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact;
            this.cmdButtonAlignFull.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdButtonAlignFull.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.text_align_justified1;
            this.cmdButtonAlignFull.Text = "Full";
            this.cmdButtonAlignFull.Click += new System.EventHandler(this.cmdButtonAlignFull_Click);
            // 
            // ribbonItemGroup5
            // 
            this.ribbonItemGroup5.AltKey = null;
            this.ribbonItemGroup5.Image = null;
            this.ribbonItemGroup5.Items.AddRange(
                new System.Windows.Forms.RibbonItem[] {
                    this.cmdButtonInsertUL,
                    this.cmdButtonInsertOL,
                    this.cmdButtonInsertOutdent,
                    this.cmdButtonInsertIndent});
            this.ribbonItemGroup5.Tag = null;
            this.ribbonItemGroup5.Text = null;
            this.ribbonItemGroup5.ToolTip = null;
            this.ribbonItemGroup5.ToolTipImage = null;
            this.ribbonItemGroup5.ToolTipTitle = null;

            // 
            // cmdButtonInsertUL
            // 
            this.cmdButtonInsertUL.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdButtonInsertUL.Image = global::GarvaRex.EditorDemo.Properties.Resources.shape_circle;
            this.cmdButtonInsertUL.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact;
            this.cmdButtonInsertUL.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdButtonInsertUL.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.shape_circle2;
            this.cmdButtonInsertUL.Text = "UL";
            this.cmdButtonInsertUL.Click += new System.EventHandler(this.cmdButtonInsertUL_Click);
            // 
            // cmdButtonInsertOL
            // 
            this.cmdButtonInsertOL.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdButtonInsertOL.Image = global::GarvaRex.EditorDemo.Properties.Resources.bullet_square_grey2;
            this.cmdButtonInsertOL.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact;
            this.cmdButtonInsertOL.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdButtonInsertOL.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.bullet_square_grey3;
            this.cmdButtonInsertOL.Text = "OL";
            this.cmdButtonInsertOL.Click += new System.EventHandler(this.cmdButtonInsertOL_Click);
            // 
            // cmdButtonInsertOutdent
            // 
            this.cmdButtonInsertOutdent.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdButtonInsertOutdent.Image = global::GarvaRex.EditorDemo.Properties.Resources.document_text;
            this.cmdButtonInsertOutdent.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact;
            this.cmdButtonInsertOutdent.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdButtonInsertOutdent.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.document_text2;
            this.cmdButtonInsertOutdent.Text = "Outdent";
            this.cmdButtonInsertOutdent.Click += new System.EventHandler(this.cmdButtonInsertOutdent_Click);
            // 
            // cmdButtonInsertIndent
            // 
            this.cmdButtonInsertIndent.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdButtonInsertIndent.Image = global::GarvaRex.EditorDemo.Properties.Resources.document_text;
            this.cmdButtonInsertIndent.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact;
            this.cmdButtonInsertIndent.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdButtonInsertIndent.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.document_text2;
            this.cmdButtonInsertIndent.Text = "Indent";
            this.cmdButtonInsertIndent.Click += new System.EventHandler(this.cmdButtonInsertIndent_Click);
            // 
            // Insert
            // 
            this.ribbonTab2.Panels.AddRange(new System.Windows.Forms.RibbonPanel[] {
                this.ribbonPanel6,
                this.ribbonPanel7,
                this.ribbonPanel8,
                this.cmdribbonPanelTableOption});
            this.ribbonTab2.Text = "Insert";
            // 
            // ribbonPanel6 (info)
            // 
            this.ribbonPanel6.Items.AddRange(
                new System.Windows.Forms.RibbonItem[] {
                this.cmdbuttonHelpElement});
            this.ribbonPanel6.Text = "Info";
            // 
            // cmdbuttonHelpElement
            // 
            this.cmdbuttonHelpElement.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdbuttonHelpElement.Image = global::GarvaRex.EditorDemo.Properties.Resources.help1;
            this.cmdbuttonHelpElement.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.help1;
            this.cmdbuttonHelpElement.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdbuttonHelpElement.Text = "Info";
            this.cmdbuttonHelpElement.Click += new System.EventHandler(this.cmdbuttonHelpElement_Click);
            // 
            // ribbonPanel7
            // 
            this.ribbonPanel7.Items.AddRange(
                new System.Windows.Forms.RibbonItem[] {
                    this.ribbonButton14,
                    this.cmdButtonRemoveFormat,
                    this.cmdButtonRemoveInlineFormat});
            this.ribbonPanel7.Text = "Paragraph Formating";
            // 
            // ribbonButton14
            // 
            this.ribbonButton14.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.ribbonButton14.DropDownItems.Add(this.cmdbuttonHeading1);
            this.ribbonButton14.DropDownItems.Add(this.cmdbuttonHeading2);
            this.ribbonButton14.DropDownItems.Add(this.cmdbuttonHeading3);
            this.ribbonButton14.DropDownItems.Add(this.cmdbuttonHeading4);
            this.ribbonButton14.DropDownItems.Add(this.cmdbuttonHeading5);
            this.ribbonButton14.DropDownItems.Add(this.cmdbuttonHeading6);
            this.ribbonButton14.DropDownItems.Add(this.cmdbuttonPRE);
            this.ribbonButton14.DropDownItems.Add(this.cmdbuttonCode);
            this.ribbonButton14.DropDownResizable = true;
            this.ribbonButton14.Image = global::GarvaRex.EditorDemo.Properties.Resources.form_blue_add2;
            this.ribbonButton14.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large;
            this.ribbonButton14.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.form_blue_add;
            this.ribbonButton14.Style = System.Windows.Forms.RibbonButtonStyle.SplitDropDown;
            this.ribbonButton14.Text = "Format";
            // 
            // cmdbuttonHeading1
            // 
            this.cmdbuttonHeading1.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.cmdbuttonHeading1.Image = global::GarvaRex.EditorDemo.Properties.Resources.H1;
            this.cmdbuttonHeading1.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.H1;
            this.cmdbuttonHeading1.Text = "Heading1";
        }

    }
    #endregion

}
