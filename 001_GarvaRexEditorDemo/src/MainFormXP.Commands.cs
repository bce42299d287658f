using System;
using System.Windows.Forms;

namespace GarvaRex.EditorDemo
{
    partial class MainFormXP
    {
        // File, Edit, Format and Insert tab commands.

        private void DesignMode_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.DesignModeEnabled = DesignMode.Checked;
        }

        private void cmdCut_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdButtonCopy_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdButtonPaste_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdButtonPasteImage_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdButtonViewSource_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdGlyphVariantStandard_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdGlyphVariantColored_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdbuttonGlyphVariantNone_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdbuttonGlyphsTableTag_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdGlyphsWordPara_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdGlyphsWordParaDivBr_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdGlphsAlignedSite_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdGlyphsScriptTags_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdGlyphsCommandTags_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdGlphsAreaTags_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdGlphsAllTags_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdButtonSearch_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdButtonReplace_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdButtonUndoLast_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdButtonRedoLast_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdbuttonUndoAddPackedStack_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdButtonAlignLeft_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdButtonAlignRight_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdButtonAlignCenter_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdButtonAlignFull_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdButtonInsertUL_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdButtonInsertOL_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdButtonInsertOutdent_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdButtonInsertIndent_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdbuttonHeading1_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdbuttonHeading2_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdbuttonHeading3_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdbuttonHeading4_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdbuttonHeading5_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdbuttonHeading6_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdbuttonPRE_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdbuttonCode_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdButtonRemoveFormat_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }

        private void cmdButtonRemoveInlineFormat_Click(object sender, EventArgs e)
        {
            // TODO issue 8
        }
    }
}
