/*
 * Handles the main window's File, Edit, Format and Insert commands, mostly by passing each click
 * straight to the HtmlEditor of the window that EditorDocument returns when the click happens. Two
 * commands keep state across clicks. The source view is held in sourceWindow. It subscribes to the
 * editor's ContentChanged and Disposed events and unsubscribes when it closes. The search dialog
 * is held in SearchReplaceDialog, is created once, and is cleared when it closes. Its FindNext,
 * Replace and ReplaceAll events come back to the handlers here, and those read the dialog's
 * options on every click.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using GarvaRex.Netrix;
using GarvaRex.Netrix.WebEditing;

namespace GarvaRex.EditorDemo
{
    partial class MainFormXP
    {
        // File, Edit, Format and Insert tab commands.

        private Form sourceWindow;

        /// <summary>
        /// The ribbon toggle's checked state is copied to the editor, so design mode always matches
        /// the button instead of being flipped by each click.
        /// </summary>
        private void DesignMode_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.DesignModeEnabled = DesignMode.Checked;
        }

        /// <summary>
        /// Clipboard commands act on the current document's selection; pasting an image goes
        /// through its own editor call instead of Paste.
        /// </summary>
        private void cmdCut_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.Cut();
        }

        private void cmdButtonCopy_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.Copy();
        }

        private void cmdButtonPaste_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.Paste();
        }

        private void cmdButtonPasteImage_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.PasteImage();
        }

        /// <summary>
        /// Checked, the button opens a window with the document's HTML source, which follows the
        /// document's changes; unchecked, or when the window is closed, the source view goes away.
        /// </summary>
        private void cmdButtonViewSource_Click(object sender, EventArgs e)
        {
            // Unchecking only closes the open window. Its FormClosed handler then clears
            // sourceWindow. Returning here keeps a second window from being built.
            if (!cmdButtonViewSource.Checked)
            {
                if (sourceWindow != null)
                {
                    sourceWindow.Close();
                }
                return;
            }
            // The editor is held in a local, so the delegates below stay tied to this document's
            // editor even after another document becomes current.
            HtmlEditor editor = EditorDocument.HtmlEditor;
            Form window = new Form();
            TextBox source = new TextBox();
            source.Dock = DockStyle.Fill;
            source.Multiline = true;
            source.ReadOnly = true;
            source.WordWrap = false;
            source.ScrollBars = ScrollBars.Both;
            source.Font = new Font(FontFamily.GenericMonospace, 9F);
            // Each content change reloads the whole source. Bare "\n" breaks become
            // Environment.NewLine so the multiline TextBox shows them as line breaks.
            EventHandler follow = delegate(object o, EventArgs ea)
            {
                source.Text = editor.GetHtmlSource().Replace("\n", Environment.NewLine);
            };
            // Filled once before subscribing, so the window opens with the current source rather
            // than empty until the first edit.
            follow(null, EventArgs.Empty);
            // The source view goes with its document (New closes the document window).
            EventHandler gone = delegate(object o, EventArgs ea)
            {
                window.Close();
            };
            // Both handlers are removed in FormClosed; otherwise the editor would keep calling
            // into a closed window.
            editor.ContentChanged += follow;
            editor.Disposed += gone;
            window.Text = "Source - " + EditorDocument.Text;
            window.Size = new Size(600, 450);
            window.ShowInTaskbar = false;
            window.Controls.Add(source);
            // Runs however the window closes: button unchecked, editor disposed, or closed by the
            // user. It drops the subscriptions, clears the field so the next check builds a new
            // window, and unchecks the button to match.
            window.FormClosed += delegate(object o, FormClosedEventArgs ea)
            {
                editor.ContentChanged -= follow;
                editor.Disposed -= gone;
                sourceWindow = null;
                cmdButtonViewSource.Checked = false;
            };
            sourceWindow = window;
            // Shown with the main form as owner, so the window stays above it without a taskbar
            // entry.
            sourceWindow.Show(this);
        }

        /// <summary>
        /// GlyphVariant sets how glyphs look and is a separate property from GlyphKind, which the
        /// buttons below set.
        /// </summary>
        private void cmdGlyphVariantStandard_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.GlyphVariant = GlyphVariant.Standard;
        }

        private void cmdGlyphVariantColored_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.GlyphVariant = GlyphVariant.Colored;
        }

        private void cmdbuttonGlyphVariantNone_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.GlyphKind = GlyphKind.None;
        }

        /// <summary>
        /// Each glyph button sets one GlyphKind, replacing whatever kind was set before.
        /// </summary>
        private void cmdbuttonGlyphsTableTag_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.GlyphKind = GlyphKind.TableTags;
        }

        private void cmdGlyphsWordPara_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.GlyphKind = GlyphKind.WordPara;
        }

        private void cmdGlyphsWordParaDivBr_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.GlyphKind = GlyphKind.WordParaDivBr;
        }

        private void cmdGlyphsAlignedSite_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.GlyphKind = GlyphKind.AlignedSite;
        }

        private void cmdGlyphsScriptTags_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.GlyphKind = GlyphKind.ScriptTags;
        }

        private void cmdGlyphsCommandTags_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.GlyphKind = GlyphKind.CommandTags;
        }

        private void cmdGlyphsAreaTags_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.GlyphKind = GlyphKind.AreaTags;
        }

        private void cmdGlyphsAllTags_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.GlyphKind = GlyphKind.AllTags;
        }

        private void cmdButtonSearch_Click(object sender, EventArgs e)
        {
            ShowSearchReplace(false);
        }

        private void cmdButtonReplace_Click(object sender, EventArgs e)
        {
            ShowSearchReplace(true);
        }

        /// <summary>
        /// One search dialog serves both buttons; Replace shows its replace part as well. The
        /// dialog's buttons work on the document shown at the time they are clicked.
        /// </summary>
        private void ShowSearchReplace(bool replace)
        {
            // The dialog is built, wired and shown only when none exists. Later clicks reuse it,
            // so its handlers are never subscribed twice.
            if (SearchReplaceDialog == null)
            {
                SearchReplaceDialog = new GarvaRex.EditorDemo.Dialogs.SearchReplace();
                SearchReplaceDialog.FindNext += new EventHandler(SearchReplaceDialog_FindNext);
                SearchReplaceDialog.Replace += new EventHandler(SearchReplaceDialog_Replace);
                SearchReplaceDialog.ReplaceAll += new EventHandler(SearchReplaceDialog_ReplaceAll);
                SearchReplaceDialog.FormClosed += new FormClosedEventHandler(SearchReplaceDialog_FormClosed);
                SearchReplaceDialog.Show(this);
            }
            // Set on every click, so Search and Replace switch the same open dialog between its
            // two layouts.
            SearchReplaceDialog.ShowReplace = replace;
            SearchReplaceDialog.Activate();
        }

        void SearchReplaceDialog_FormClosed(object sender, FormClosedEventArgs e)
        {
            // A closed modeless form is disposed, so the field is cleared and the next Search or
            // Replace builds a new dialog.
            SearchReplaceDialog = null;
        }

        void SearchReplaceDialog_FindNext(object sender, EventArgs e)
        {
            // The four options are read from the dialog at each click, so changes made between
            // clicks apply to the next search.
            if (EditorDocument.HtmlEditor.Find(SearchReplaceDialog.FindText, SearchReplaceDialog.MatchCase, SearchReplaceDialog.WholeWord, SearchReplaceDialog.SearchUp))
            {
                // Clearing removes an earlier "Cannot find" message once a match is found again.
                SearchReplaceDialog.Status = string.Empty;
            }
            else
            {
                SearchReplaceDialog.Status = String.Format("Cannot find \"{0}\".", SearchReplaceDialog.FindText);
            }
        }

        /// <summary>
        /// Replaces the selection when it is the text looked for (as Find Next left it), then finds
        /// the next occurrence.
        /// </summary>
        void SearchReplaceDialog_Replace(object sender, EventArgs e)
        {
            HtmlEditor editor = EditorDocument.HtmlEditor;
            // String.Compare's third argument is ignoreCase, so it is the inverse of Match Case.
            // For example, looking for "cat" without Match Case, a selected "Cat" compares equal
            // and is replaced; with Match Case it does not, and the handler only moves on to the
            // next match.
            if (editor.Selection.HasTextSelection && String.Compare(editor.Selection.Text, SearchReplaceDialog.FindText, !SearchReplaceDialog.MatchCase) == 0)
            {
                editor.InsertTextAtCaret(SearchReplaceDialog.ReplaceText);
            }
            // Finding next also sets the status, so a Replace on the last occurrence ends with the
            // "Cannot find" message.
            SearchReplaceDialog_FindNext(sender, e);
        }

        /// <summary>
        /// Replaces every occurrence from the start of the document. Each replacement leaves the
        /// caret after the new text, so the new text is not searched again.
        /// </summary>
        void SearchReplaceDialog_ReplaceAll(object sender, EventArgs e)
        {
            HtmlEditor editor = EditorDocument.HtmlEditor;
            int count = 0;
            // The range pointers are reset before the selection is made from them, so the loop
            // below begins from that reset position rather than from wherever the caret was.
            editor.TextSelector.ResetRangePointers();
            editor.TextSelector.SelectPointerRange(false);
            // Search up is always passed as false here, whatever the dialog says, so the loop runs
            // forward and ends at the first failed Find. The dialog enables this button only when
            // the find text is not empty.
            while (editor.Find(SearchReplaceDialog.FindText, SearchReplaceDialog.MatchCase, SearchReplaceDialog.WholeWord, false))
            {
                editor.InsertTextAtCaret(SearchReplaceDialog.ReplaceText);
                count++;
            }
            // The count is the number of loop passes. For example, three matches give "3
            // occurrence(s) replaced."; no match gives "0 occurrence(s) replaced." and leaves the
            // document unchanged.
            SearchReplaceDialog.Status = String.Format("{0} occurrence(s) replaced.", count);
        }

        private void cmdButtonUndoLast_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.Undo();
        }

        private void cmdButtonRedoLast_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.Redo();
        }

        private void cmdbuttonUndoAddPackedStack_Click(object sender, EventArgs e)
        {
            // Every step since the last packed operation becomes one step for Undo.
            EditorDocument.HtmlEditor.PackUndoSteps();
        }

        private void cmdButtonAlignLeft_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.TextFormatting.SetAlignment(Alignment.Left);
        }

        private void cmdButtonAlignRight_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.TextFormatting.SetAlignment(Alignment.Right);
        }

        private void cmdButtonAlignCenter_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.TextFormatting.SetAlignment(Alignment.Center);
        }

        /// <summary>
        /// The Full button maps to Alignment.Justify.
        /// </summary>
        private void cmdButtonAlignFull_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.TextFormatting.SetAlignment(Alignment.Justify);
        }

        /// <summary>
        /// Lists, headings and PRE are all set through SetHtmlFormat with one HtmlFormat value
        /// each.
        /// </summary>
        private void cmdButtonInsertUL_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.TextFormatting.SetHtmlFormat(HtmlFormat.BulletedList);
        }

        private void cmdButtonInsertOL_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.TextFormatting.SetHtmlFormat(HtmlFormat.NumberedList);
        }

        private void cmdButtonInsertOutdent_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.TextFormatting.UnIndent();
        }

        private void cmdButtonInsertIndent_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.TextFormatting.Indent();
        }

        private void cmdbuttonHeading1_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.TextFormatting.SetHtmlFormat(HtmlFormat.Heading1);
        }

        private void cmdbuttonHeading2_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.TextFormatting.SetHtmlFormat(HtmlFormat.Heading2);
        }

        private void cmdbuttonHeading3_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.TextFormatting.SetHtmlFormat(HtmlFormat.Heading3);
        }

        private void cmdbuttonHeading4_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.TextFormatting.SetHtmlFormat(HtmlFormat.Heading4);
        }

        private void cmdbuttonHeading5_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.TextFormatting.SetHtmlFormat(HtmlFormat.Heading5);
        }

        private void cmdbuttonHeading6_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.TextFormatting.SetHtmlFormat(HtmlFormat.Heading6);
        }

        private void cmdbuttonPRE_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.TextFormatting.SetHtmlFormat(HtmlFormat.Formatted);
        }

        /// <summary>
        /// Unlike the block formats, code goes through a toggle method rather than a fixed
        /// HtmlFormat.
        /// </summary>
        private void cmdbuttonCode_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.TextFormatting.ToggleCode();
        }

        /// <summary>
        /// This removes only the block format; the next command removes the inline formatting.
        /// </summary>
        private void cmdButtonRemoveFormat_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.TextFormatting.RemoveBlockFormat();
        }

        private void cmdButtonRemoveInlineFormat_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.TextFormatting.RemoveInlineFormat();
        }

        /// <summary>
        /// The Table Options work on the table around the caret, so their buttons can be used
        /// while the caret is in a table.
        /// </summary>
        private void EnableTableOptions(bool enabled)
        {
            // Enabling turns on both the panel and every item. Disabling turns off only the items
            // and leaves the panel's own Enabled state as it was.
            if (enabled)
            {
                cmdribbonPanelTableOption.Enabled = true;
            }
            foreach (RibbonItem item in cmdribbonPanelTableOption.Items)
            {
                item.Enabled = enabled;
            }
        }
    }
}
