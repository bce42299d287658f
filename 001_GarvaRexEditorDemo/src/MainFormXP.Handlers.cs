/*
 * Event handlers for the main window drive one HTML editor, reached through
 * EditorDocument.HtmlEditor, from ribbon buttons. They cover help pages loaded from embedded
 * resources, text selection and case changes, search highlighting, table editing, file open, save
 * and new, grid, ruler and positioning switches, and spell checking. Most handlers turn one click
 * into one editor call, or pass a command object from a plug-in held on EditorDocument to
 * InvokeCommand. Several modeless dialogs share one pattern: a field holds the dialog, the first
 * click creates it and wires its events, and its close handler sets the field to null so the next
 * click builds a fresh one. Search hits are kept in textHighlightSegments so a later search or the
 * remove button can take them off again, and the highlight style lives in currentStyle, which the
 * line style dialog also writes.
 */
using System;
using System.IO;
using System.Collections;
using System.Collections.Generic;
using System.Windows.Forms;
using System.Xml.Serialization;
using System.Drawing.Printing;

using GarvaRex.Netrix;
using GarvaRex.Netrix.ComInterop;
using GarvaRex.Netrix.Events;
using GarvaRex.Netrix.FileManagement;
using GarvaRex.Netrix.WebEditing;
using GarvaRex.Netrix.WebEditing.Elements;
using GarvaRex.Netrix.WebEditing.Interfaces;
using GarvaRex.Netrix.WebEditing.Parsing;
using GarvaRex.Netrix.WebEditing.TextMarkup;
using GarvaRex.Netrix.WebEditing.HighLighting;
using GarvaRex.Netrix.UserInterface.ColorPicker;
using GarvaRex.Netrix.PlugIns.HtmlFormatter;
using GarvaRex.Netrix.PlugIns.HelpLine;
using GarvaRex.Netrix.PlugIns.SpellChecker;
using GarvaRex.Netrix.TableDesigner;
using GarvaRex.CodeEditor;
using GarvaRex.Netrix.WebEditing.Behaviors;
using GarvaRex.Netrix.WebEditing.Styles;



namespace GarvaRex.EditorDemo
{
    partial class MainFormXP
    {

        /// <summary>
        /// Replaces whatever the editor shows with an embedded help page. The editor is put in
        /// design mode, the handler waits until the editor reports ready, loads the page, and then
        /// sets design mode again. The sibling help handlers below follow the same steps with a
        /// different resource name.
        /// </summary>
        private void cmdbuttonHelpControl_Click(object sender, EventArgs e)
        {
            // Reuse currently opened document content and replace with new text
            EditorDocument.HtmlEditor.DesignModeEnabled = true;
            WaitForReady(true);

            StreamReader reader;
            // The resource name is the default namespace plus the folder path, joined by dots. If
            // no resource matches, GetManifestResourceStream returns null and the StreamReader
            // constructor throws ArgumentNullException.
            using (Stream stream = GetType().Assembly.GetManifestResourceStream("GarvaRex.EditorDemo.Resources.Html.Control.htm"))
            {
                reader = new StreamReader(stream);
                string fileText = reader.ReadToEnd();
                // LoadHtml takes the whole page as one string, so the full resource is read into
                // memory before the editor sees any of it.
                EditorDocument.HtmlEditor.LoadHtml(fileText);
                reader.Dispose();
            }
            EditorDocument.HtmlEditor.DesignModeEnabled = true;
        }

        private void cmdbuttonHelpDisplay_Click(object sender, EventArgs e)
        {
            // Reuse currently opened document content and replace with new text
            EditorDocument.HtmlEditor.DesignModeEnabled = true;
            WaitForReady(true);

            StreamReader reader;
            using (Stream stream = GetType().Assembly.GetManifestResourceStream("GarvaRex.EditorDemo.Resources.Html.Display.htm"))
            {
                reader = new StreamReader(stream);
                string fileText = reader.ReadToEnd();
                EditorDocument.HtmlEditor.LoadHtml(fileText);
                reader.Dispose();
            }
            EditorDocument.HtmlEditor.DesignModeEnabled = true;
        }

        private void cmdbuttonHelpElement_Click(object sender, EventArgs e)
        {
            // Reuse currently opened document content and replace with new text
            EditorDocument.HtmlEditor.DesignModeEnabled = true;
            WaitForReady(true);

            StreamReader reader;
            using (Stream stream = GetType().Assembly.GetManifestResourceStream("GarvaRex.EditorDemo.Resources.Html.Elements.htm"))
            {
                reader = new StreamReader(stream);
                string fileText = reader.ReadToEnd();
                EditorDocument.HtmlEditor.LoadHtml(fileText);
                reader.Dispose();
            }
            EditorDocument.HtmlEditor.DesignModeEnabled = true;
        }

        /// <summary>
        /// Follows the same steps as the other help handlers, but design mode is not set again
        /// after the load.
        /// </summary>
        private void cmdbuttonHelpEdit_Click(object sender, EventArgs e)
        {
            // Reuse currently opened document content and replace with new text
            EditorDocument.HtmlEditor.DesignModeEnabled = true;
            WaitForReady(true);

            StreamReader reader;
            using (Stream stream = GetType().Assembly.GetManifestResourceStream("GarvaRex.EditorDemo.Resources.Html.Edit.htm"))
            {
                reader = new StreamReader(stream);
                string fileText = reader.ReadToEnd();
                EditorDocument.HtmlEditor.LoadHtml(fileText);
                reader.Dispose();
            }
        }

        private void cmdhelpButton_Click(object sender, EventArgs e)
        {
            ShowCommonHelp();
        }

        /// <summary>
        /// Blocks the caller and pumps the message queue with Application.DoEvents until the
        /// editor's IsReady turns true. With wait set to false it returns at once. Because queued
        /// messages run inside the loop, other handlers, such as a second help click, can run
        /// before this call returns.
        /// </summary>
        private void WaitForReady(bool wait)
        {
            if (wait)
            {
                while (!EditorDocument.HtmlEditor.IsReady)
                {
                    Application.DoEvents();
                }
            }
        }

        #region  TEXT FORMATTING OPERATIONS
        //
        //			==================================================================================================
        //			TEXT FORMATTING OPERATIONS
        //			==================================================================================================
        private void cmdButtonTextSelectAll_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.TextFormatting.SelectAll();
        }

        /// <summary>
        /// The two range pointers are cleared, both set to the caret, and then spread outward to
        /// the paragraph bounds. Only after both moves is the span turned into the visible
        /// selection.
        /// </summary>
        private void cmdbuttonGroupTextSelectParagraph_Click(object sender, EventArgs e)
        {
            // Select all text that is between the paragraph marks, including the last character of the paragraph.
            ITextSelector ranges = EditorDocument.HtmlEditor.TextSelector;
            ranges.ResetRangePointers();
            ranges.MovePointersToCaret();
            ranges.MoveFirstPointer(MoveTextPointer.ParagraphStart);
            ranges.MoveSecondPointer(MoveTextPointer.ParagraphEnd);
            ranges.SelectPointerRange(true);
        }

        private void cmdbuttonGroupTextSelectSentence_Click(object sender, EventArgs e)
        {
            // Select all text that is in the current sentence, including the last character of the sentence.
            ITextSelector ranges = EditorDocument.HtmlEditor.TextSelector;
            ranges.ResetRangePointers();
            ranges.MovePointersToCaret();
            ranges.MoveFirstPointer(MoveTextPointer.SentenceStart);
            ranges.MoveSecondPointer(MoveTextPointer.SentenceEnd);
            // SentenceEnd alone leaves the closing character outside the range, so this extra Next
            // step moves the second pointer one position further to take it in.
            ranges.MoveSecondPointer(MoveTextPointer.Next);
            ranges.SelectPointerRange(true);
        }

        private void cmdbuttonGroupTextSelectWord_Click(object sender, EventArgs e)
        {
            // Select all text that is between the start of the current word and the next word, not including the last character of the second word.
            ITextSelector ranges = EditorDocument.HtmlEditor.TextSelector;
            ranges.ResetRangePointers();
            ranges.MovePointersToCaret();
            ranges.MoveFirstPointer(MoveTextPointer.WordStart);
            // Moving to the next word's start and then one step back ends the range before the
            // next word begins, instead of on its first character.
            ranges.MoveSecondPointer(MoveTextPointer.NextWordStart);
            ranges.MoveSecondPointer(MoveTextPointer.Previous);
            ranges.SelectPointerRange(true);
        }

        private void cmdbuttonGroupTextShowSelection_Click(object sender, EventArgs e)
        {
            // Nothing is shown unless the selection holds text, so an empty selection gives no
            // message box.
            if (EditorDocument.HtmlEditor.Selection.HasTextSelection)
            {
                MessageBox.Show(this, String.Format("Current selection in the document is:\n\n{0}", EditorDocument.HtmlEditor.Selection.Text), "Selection", MessageBoxButtons.OK);
            }
        }

        private void cmdbuttonTextManipulationUppercase_Click(object sender, EventArgs e)
        {
            SetTextCase("title");
        }

        private void cmdbuttonTextManipulationAllUppercase_Click(object sender, EventArgs e)
        {
            SetTextCase("upper");
        }

        private void cmdbuttonTextManipulationAllLowercase_Click(object sender, EventArgs e)
        {
            SetTextCase("lower");
        }

        /// <summary>
        /// Works on the word at the caret. The pointers are placed from the word's start to one
        /// step before the next word's start, the text there is read, recased and written back over
        /// the same range. Any tocase value other than upper, lower or title leaves the text as
        /// read but still writes it back.
        /// </summary>
        private void SetTextCase(string tocase)
        {
            ITextSelector ranges = EditorDocument.HtmlEditor.TextSelector;
            ranges.MovePointersToCaret();
            ranges.MoveFirstPointer(MoveTextPointer.WordStart);
            ranges.MoveSecondPointer(MoveTextPointer.NextWordStart);
            ranges.MoveSecondPointer(MoveTextPointer.Previous);
            string text = ranges.GetTextBetweenPointers();

            switch (tocase)
            {
                case "upper":
                    {
                        // ToUpper and ToLower without arguments follow the current culture's
                        // casing rules.
                        text = text.ToUpper();
                        break;
                    }
                case "lower":
                    {
                        text = text.ToLower();
                        break;
                    }
                case "title":
                    {
                        // The first character is raised and the rest lowered, so "hELLO" becomes
                        // "Hello" and an empty word stays empty.
                        text = text.Length > 0 ? text[0].ToString().ToUpper() + text.Substring(1).ToLower() : text;
                        break;
                    }
            }
            // The write replaces exactly the range read above, so nothing may move the pointers
            // between the read and this call.
            ranges.SetTextBetweenPointers(text);
        }
        #endregion

        /// <summary>
        /// Removes each stored highlight segment from the document; a null or empty list does
        /// nothing. The list itself is left in place, and the invoke handler replaces it with a new
        /// one.
        /// </summary>
        private void cmdbuttonTextHighLightRemove_Click(object sender, EventArgs e)
        {
            if (textHighlightSegments != null && textHighlightSegments.Count > 0)
            {
                foreach (IHighLightSegment segment in textHighlightSegments)
                {
                    segment.RemoveSegment();
                }
            }
        }

        private void cmdbuttonTextHighLightInvoke_Click(object sender, EventArgs e)
        {
            // Earlier hits are cleared first so repeated searches do not stack highlights. The
            // list is then replaced, so it is empty but not null even when the search text check
            // below returns early.
            cmdbuttonTextHighLightRemove_Click(sender, e);
            textHighlightSegments = new List<IHighLightSegment>();
            string destString = txtSearch.Text;
            if (string.IsNullOrEmpty(destString))
            {
                MessageBox.Show(this, "You cannot invoke this method because there is no text to look for.",
                    "Error Using Function", MessageBoxButtons.OK, MessageBoxIcon.Error);
                return;
            }
            // The style in currentStyle, which the line style dialog may have just set, is applied
            // before searching so every hit found in this pass uses it.
            EditorDocument.HtmlEditor.TextSelector.SetHighLightStyle(currentStyle);
            // Each successful find moves the pointers onto the next match, and the loop ends when
            // FindTextBetweenPointers returns false. Each hit's segment is kept through
            // LastSegment so the remove handler can undo it later.
            while (EditorDocument.HtmlEditor.TextSelector.FindTextBetweenPointers(destString, false, false, true))
            {
                EditorDocument.HtmlEditor.TextSelector.HighLightRange();
                textHighlightSegments.Add(EditorDocument.HtmlEditor.TextSelector.LastSegment);
            }
        }

        private void colorPickerUserControl1_ColorChanged(object sender, ColorChangedEventArgs e)
        {
            EditorDocument.HtmlEditor.Grid.GridColor = colorPickerUserControl1.CurrentColor;
        }

        private void ribbon_ActiveTabChanged(object sender, EventArgs e)
        {
                     
            // Tab captions are passed on as they stand and must match the literals tested in
            // ShowHideControl exactly, including case and spaces.
            foreach (RibbonTab tab in ribbon.Tabs)
            {
                if (tab.Selected)
                {
                    ShowHideControl(tab.Text);
                }
            }

        }
        /// <summary>
        /// Shows the extra controls that belong to one ribbon tab by testing its caption in a
        /// chain. Each branch hides the controls tested before it but leaves those tested after it
        /// unchanged. For example, on Display only the color picker changes, so moving from Text to
        /// Display leaves txtSearch visible. A caption that matches none of the tests hides all of
        /// these controls.
        /// </summary>
        private void ShowHideControl(string name)
        {
            // Let us hide/unhide the color picker panel

            if (name == @"Display")
            {
                colorPickerUserControl1.Visible = true;
            }
            else
            {
                colorPickerUserControl1.Visible = false;

                if (name == @"Text")
                {
                    txtSearch.Visible = true;
                }
                else
                {
                    txtSearch.Visible = false;
                    if (name == @"HelpLine Options")
                    {
                        cmdHelpLineColorA.Visible = true;
                        pixelEditor1.Visible = true;
                        pixelEditor2.Visible = true;
                        colorPickerforspellchecker.Visible = false;
                    }
                    else
                    {
                        cmdHelpLineColorA.Visible = false;
                        pixelEditor1.Visible = false;
                        pixelEditor2.Visible = false;
                        if (name == @"Spell Checker")
                        {
                            colorPickerforspellchecker.Visible = true;

                        }
                        else
                            colorPickerforspellchecker.Visible = false;
                    }
                }
            }
            

        }

        private void ApplyLineStyle()
        {
            // The dialog is shown modeless, so the user can keep editing while it stays open; its
            // choices come back through the SelectLineStyle event.
            LineHighLightStyleDialog.Show(this);
        }

        /// <summary>
        /// Copies the dialog's three colors into the shared currentStyle as TrueColor values and
        /// reruns the search highlight, so hits for the current search text are redrawn in the new
        /// style at once. The invoke handler never reads its EventArgs, so passing null is
        /// accepted.
        /// </summary>
        void LineHighLightStyleDialog_SelectLineStyle(object sender, EventArgs e)
        {
            currentStyle.TextColor = new HighlightColor(LineHighLightStyleDialog.ForeColor,
                                                        ColorType.TrueColor);

            currentStyle.LineColor = new HighlightColor(LineHighLightStyleDialog.LineColor,
                                                        ColorType.TrueColor);

            currentStyle.TextBackgroundColor = new HighlightColor(LineHighLightStyleDialog.LineBackColor,
                                                                    ColorType.TrueColor);

            cmdbuttonTextHighLightInvoke_Click(sender, null);
        }

        /// <summary>
        /// Clearing the field makes the next click build a new dialog instead of trying to show the
        /// closed one.
        /// </summary>
        void LineHighLightStyleDialog_FormClosing(object sender, FormClosingEventArgs e)
        {
            LineHighLightStyleDialog = null;
        }

        private void cmdLineStyle_Click(object sender, EventArgs e)
        {
            if (LineHighLightStyleDialog == null)
            {
                LineHighLightStyleDialog = new GarvaRex.EditorDemo.Dialogs.LineHighLightStyle();
                // Handlers are added once, where the dialog is made; a reused dialog keeps them.
                LineHighLightStyleDialog.SelectLineStyle += new EventHandler(LineHighLightStyleDialog_SelectLineStyle);
                LineHighLightStyleDialog.FormClosing += new FormClosingEventHandler(LineHighLightStyleDialog_FormClosing);
            }
            ApplyLineStyle();

        }

       

        #region HTML FORMATTING OPERATIONS
        // 
        //			===================================================================
        //			TABLE FORMATTING OPERATIONS
        //			===================================================================
        //	
        private void cmdButtonInsertTable_Click(object sender, EventArgs e)
        {
            // The table options panel is enabled as soon as the button is clicked, even if the
            // dialog is then cancelled.
            cmdribbonPanelTableOption.Enabled = true;
        	// The insert dialog is created on first use and reused after that. Unlike the modeless
        	// dialogs, it is shown modally and its field is never reset to null.
        	if (this.tableDialog == null)
            {
                tableDialog = new GarvaRex.EditorDemo.Dialogs.InsertTable();
        	}
        	
        	if (tableDialog.ShowDialog(this) == System.Windows.Forms.DialogResult.OK)
        	{
        		// BorderWidth.Value is cast to int, which drops any fraction. The result is cast
        		// with as, so if InsertTable returns anything other than a TableElement, the
        		// padding and spacing are skipped.
        		TableElement table = EditorDocument.HtmlEditor.Document.InsertTable(tableDialog.Rows, tableDialog.Columns, "", (int)tableDialog.BorderWidth.Value) as TableElement;
                if (table != null)
                {
                    table.cellPadding = tableDialog.CellPadding;
                    table.cellSpacing = tableDialog.CellSpacing;
                }
        	}
        }
       

        private void cmdbuttonSplitCellHorizontal_Click(object sender, EventArgs e)
        {
            // Each table button passes one command object from EditorDocument.TableDesigner to
            // InvokeCommand; the form itself keeps no table state.
            EditorDocument.HtmlEditor.InvokeCommand(EditorDocument.TableDesigner.Commands.SplitHorizontal);
        }

        private void cmdbuttonSplitCellVertical_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.InvokeCommand(EditorDocument.TableDesigner.Commands.SplitVertical);
        }

        private void cmdbuttonMergeRight_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.InvokeCommand(EditorDocument.TableDesigner.Commands.MergeRight);
        }

        private void cmdbuttonMergeLeft_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.InvokeCommand(EditorDocument.TableDesigner.Commands.MergeLeft);
        }

        private void cmdbuttonMergeUp_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.InvokeCommand(EditorDocument.TableDesigner.Commands.MergeUp);
        }

        private void cmdbuttonMergeDown_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.InvokeCommand(EditorDocument.TableDesigner.Commands.MergeDown);
        }

        private void cmdbuttonMergeCells_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.InvokeCommand(EditorDocument.TableDesigner.Commands.MergeCells);
        }

        private void cmdbuttonDeleteColumn_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.InvokeCommand(EditorDocument.TableDesigner.Commands.DeleteTableColumn);
        }

        private void cmdbuttonDeleteRow_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.InvokeCommand(EditorDocument.TableDesigner.Commands.DeleteTableRow);
        }

        private void cmdbuttonDelete_Click(object sender, EventArgs e)
        {
            // Runs the same row deletion command as the delete row button.
            EditorDocument.HtmlEditor.InvokeCommand(EditorDocument.TableDesigner.Commands.DeleteTableRow);
        }

        private void cmdaddcolumn_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.InvokeCommand(EditorDocument.TableDesigner.Commands.InsertTableColumn);
        }

        private void cmdaddrow_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.InvokeCommand(EditorDocument.TableDesigner.Commands.InsertTableRow);
        }

        /// <summary>
        /// Fired by the table designer; the ribbon's table options follow the table's active state
        /// through EnableTableOptions.
        /// </summary>
        void tableDesigner1_TableBecomesActive(TableEventArgs e)
        {
            EnableTableOptions(true);
        }

        void tableDesigner1_TableBecomesInactive(TableEventArgs e)
        {
            EnableTableOptions(false);
        }

        private void cmdAnchor_Click(object sender, EventArgs e)
        {
            // Only checking the button opens the event window; unchecking it does nothing here.
            if (cmdAnchor.Checked == true)
            {
                ShowEventWindow();
            }
        }
        #endregion

        private void cmdbuttonProperties_Click(object sender, EventArgs e)
        {
            // The dialog is made once and then reused for every later opening.
            if (PropertiesDialog == null)
            {
                PropertiesDialog = new GarvaRex.EditorDemo.Dialogs.Properties();
            }
            // New replaces the document window, so the dialog is given the current editor each time.
            PropertiesDialog.SetEditor(EditorDocument.HtmlEditor);
            PropertiesDialog.ShowDialog(this);
        }


        private void cmdbuttonPrint_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.PrintWithPreview();
        }
        private void cmdbuttonExit_Click(object sender, EventArgs e)
        {
            this.Close();
        }

        /// <summary>
        /// Saves in place when the document has a file name whose file still exists on disk;
        /// otherwise it asks for a path. An empty name left by New, or a path whose file was
        /// deleted since opening, both fall through to the dialog.
        /// </summary>
        private void cmdbuttonSave_Click(object sender, EventArgs e)
        {
            string path = EditorDocument.FileName;
            bool notsavedAs = false;
            if (!String.IsNullOrEmpty(path))
            {
                if (System.IO.File.Exists(path))
                {
                    notsavedAs = true;
                    EditorDocument.HtmlEditor.SaveFile();
                    return;
                }
            }
            // opened from menu, without a file set
            if (notsavedAs == false)
            {
                saveFileDialog1.Filter = "Text Files (.htm)|*.htm|All Files (*.*)|*.*";
                if (this.saveFileDialog1.ShowDialog(this) == DialogResult.OK)
                {
                    path = saveFileDialog1.FileName;
                    EditorDocument.HtmlEditor.SaveFile(path);
                    // After saving under a new path, the window caption and FileName are updated
                    // so the next Save writes straight to that file.
                    m_docWindow.Text = System.IO.Path.GetFileName(path);
                    EditorDocument.FileName = path;
                }
            }
        }

        private void cmdbuttonOpen_Click(object sender, EventArgs e)
        {
            // The filter is set on every call, and FilterIndex is reset to 1 after the dialog
            // returns so the next opening starts on the .htm filter again.
            openFileDialog1.Filter = "Text Files (.htm)|*.htm|All Files (*.*)|*.*";
            if (this.openFileDialog1.ShowDialog(this) == DialogResult.OK)
            {
                string filename = openFileDialog1.FileName;
                openFileDialog1.FilterIndex = 1;
                if (System.IO.File.Exists(filename))
                {
                    // FileName is stored before loading so a later Save writes back to the opened
                    // file.
                    EditorDocument.FileName = filename;
                    EditorDocument.HtmlEditor.LoadFile(filename);
                }
            }
        }

        private void cmdbuttonNew_Click(object sender, EventArgs e)
        {
            // The document window is closed and its field cleared before NewDocument runs.
            // FileName is then emptied so the next Save goes through the save dialog.
            if (m_docWindow != null)
            {
                m_docWindow.Close();
                m_docWindow = null;
            }
            EditorDocument.HtmlEditor.NewDocument();
            EditorDocument.FileName = string.Empty;

        }

        private void cmdButtonstylePoint_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.Grid.GridVisualisation = GridType.Dots;
        }

        private void cmdbuttonstyleLine_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.Grid.GridVisualisation = GridType.Lines;
        }

        private void cmdbuttonstyleCross_Click(object sender, EventArgs e)
        {
            // This button selects GridType.Pixels.
            EditorDocument.HtmlEditor.Grid.GridVisualisation = GridType.Pixels;
        }

        private void cmdPositionAbsolute_Click(object sender, EventArgs e)
        {
            // The checked state turns absolute positioning on or off and enables or disables the
            // front, back and multiple-selection position buttons with it. The handler below does
            // the same from a second button.
            EditorDocument.HtmlEditor.AbsolutePositioningEnabled = this.cmdPositionAbsolute.Checked;
            cmdPositionToFront.Enabled = this.cmdPositionAbsolute.Checked;
            cmdPositionToBack.Enabled = this.cmdPositionAbsolute.Checked;
            cmdPositionMultipleSelection.Enabled = this.cmdPositionAbsolute.Checked;
        }

        private void cmdbuttonAbsolutePosition_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.AbsolutePositioningEnabled = this.cmdbuttonAbsolutePosition.Checked;
            cmdPositionToFront.Enabled = this.cmdbuttonAbsolutePosition.Checked;
            cmdPositionToBack.Enabled = this.cmdbuttonAbsolutePosition.Checked;
            cmdPositionMultipleSelection.Enabled = this.cmdbuttonAbsolutePosition.Checked;
        }

        private void cmdtoggleRuler_Click(object sender, EventArgs e)
        {
           // One toggle drives both rulers, so they are always shown or hidden together.
           EditorDocument.HtmlEditor.ShowHorizontalRuler = this.cmdtoggleRuler.Checked;
           EditorDocument.HtmlEditor.ShowVerticalRuler = this.cmdtoggleRuler.Checked;       
        }

        private void cmdGrid_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.Grid.GridVisible = this.cmdGrid.Checked;
        }

        private void pixelEditor1_ValueChanged(object sender, EventArgs e)
        {
            // This editor's value sets the help line's width and the second editor's value sets
            // its Y position; both are turned into integers with Convert.ToInt32.
            this.EditorDocument.HelpLineA.LineWidth = Convert.ToInt32(this.pixelEditor1.Unit.Value);
        }

        private void pixelEditor2_ValueChanged(object sender, EventArgs e)
        {
            EditorDocument.HelpLineA.Y = Convert.ToInt32(this.pixelEditor2.Unit.Value);
        }

        /// <summary>
        /// Opens or closes the outline window based on the document outline button's checked state.
        /// The FormClosed handler clears the field and unchecks the button, so closing the window
        /// directly keeps the button and the field in step.
        /// </summary>
        private void cmdtoggleControlToggleOutline_Click(object sender, EventArgs e)
        {
            if (!this.cmdbuttonDocumentOutline.Checked)
            {
                m_outlineWindow = new NetrixHtmlEditorDemo.Windows.OutlineWindow();
                // The anonymous handler runs however the window closes, so the field and the
                // button are reset on every close.
                m_outlineWindow.FormClosed += delegate(object o, FormClosedEventArgs ea)
                {
                    m_outlineWindow = null;
                    this.cmdbuttonDocumentOutline.Checked = false;
                };
                // The window is bound to the editor current at creation time and is not rebound
                // later.
                m_outlineWindow.SetEditor(EditorDocument.HtmlEditor);
                m_outlineWindow.Show();
                m_outlineWindow.Refresh();
            }
            else
            {
                // Close raises FormClosed, which already sets the field to null and unchecks the
                // button; the next line sets the field to null again.
                m_outlineWindow.Close();
                m_outlineWindow = null;
            }
        }

        private void cmdButtonbold_Click(object sender, EventArgs e)
        {
            // Each style button calls one TextFormatting toggle, so a second click undoes the
            // first.
            EditorDocument.HtmlEditor.TextFormatting.ToggleBold();
        }

        private void cmdButtonunderline_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.TextFormatting.ToggleUnderline();
        }

        private void cmdButtonitalic_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.TextFormatting.ToggleItalics();
        }

        private void cmdButtonstrike_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.TextFormatting.ToggleStrikethrough();
        }

        private void cmdButtonSub_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.TextFormatting.ToggleSubscript();
        }

        private void cmdButtonSup_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.TextFormatting.ToggleSuperscript();
        }

        private void cmdbuttonbackcolor_Click(object sender, EventArgs e)
        {
            // Follows the same lazy dialog pattern as the line style dialog: the dialog is created
            // and wired on the first click, shown modeless, and dropped from the field when it
            // closes.
            if (ColorSelectorDialog == null)
            {
                ColorSelectorDialog = new GarvaRex.EditorDemo.Dialogs.ColorSelector();
                ColorSelectorDialog.SelectColor += new EventHandler(ColorSelectorDialog_SelectColor);
                ColorSelectorDialog.FormClosed += new FormClosedEventHandler(ColorSelectorDialog_FormClosed);
            }
            ApplyColor();
        }

        private void ApplyColor()
        {
            ColorSelectorDialog.Show(this);
        }

        void ColorSelectorDialog_FormClosed(object sender, FormClosedEventArgs e)
        {
            ColorSelectorDialog = null;
        }

        void ColorSelectorDialog_SelectColor(object sender, EventArgs e)
        {
            BodyElement body = (BodyElement)EditorDocument.HtmlEditor.GetBodyElement();
            // The chosen color goes to the body element's bgColor, so it colors the page
            // background rather than the text.
            body.bgColor = ColorSelectorDialog.SelectedColor;
        }

        private void ApplyFont()
        {
            FontPickerDialog.Show(this);
        }

        void FontPickerDialog_SelectFont(object sender, EventArgs e)
        {
            // Unlike the back color, the font goes through TextFormatting instead of the body
            // element.
            EditorDocument.HtmlEditor.TextFormatting.FontName = FontPickerDialog.FontName;
        }

        void FontPickerDialog_FormClosed(object sender, FormClosedEventArgs e)
        {
           FontPickerDialog = null;
        }

        private void btnSelectFont_Click(object sender, EventArgs e)
        {
            if (FontPickerDialog == null)
            {
                FontPickerDialog = new GarvaRex.EditorDemo.Dialogs.FontPicker();
                FontPickerDialog.SelectFont += new EventHandler(FontPickerDialog_SelectFont);
                FontPickerDialog.FormClosed += new FormClosedEventHandler(FontPickerDialog_FormClosed);
            }
            ApplyFont();

        }

        private void ApplyForeColor()
        {
            ForeColorDialog.Show(this);
        }

        void ForeColorDialog_FormClosing(object sender, FormClosingEventArgs e)
        {
            ForeColorDialog = null;
        }

        void ForeColorDialog_SelectFontColor(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.TextFormatting.ForeColor = ForeColorDialog.SelectedColor;
        }

        private void fontForeColor_Click(object sender, EventArgs e)
        {
            // The font color dialog follows the same pattern, but it clears its field on
            // FormClosing rather than FormClosed.
            if (ForeColorDialog == null)
            {
                ForeColorDialog = new GarvaRex.EditorDemo.Dialogs.ColorPicker();
                ForeColorDialog.SelectFontColor += new EventHandler(ForeColorDialog_SelectFontColor);
                ForeColorDialog.FormClosing += new FormClosingEventHandler(ForeColorDialog_FormClosing);
            }
            ApplyForeColor();            
        }
        #region WINDOW OPERATIONS

        private void cmdbuttonScrollbarRight_Click(object sender, EventArgs e)
        {
            // ScrollBy takes relative x and y offsets, and each of these buttons moves by 1 along
            // one axis.
            EditorDocument.HtmlEditor.Window.ScrollBy(1, 0);
        }

        private void cmdbuttonScrollbarDown_Click(object sender, EventArgs e)
        {
            // A positive y moves down, as a positive x moves right.
            EditorDocument.HtmlEditor.Window.ScrollBy(0, 1);
        }

        private void cmdbuttonScrollbarLeft_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.Window.ScrollBy(-1, 0);
        }

        private void cmdbuttonScrollbarUp_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.Window.ScrollBy(0, -1);
        }

        #endregion


        #region SpellChecker

        private void cmdbuttonSpellerCommandClearBuffer_Click(object sender, EventArgs e)
        {
           EditorDocument.HtmlEditor.InvokeCommand(EditorDocument.SpellChecker.Commands.ClearBuffer);
        }

        private void cmdbuttonSpellerCommandRemoveHighlight_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.InvokeCommand(EditorDocument.SpellChecker.Commands.RemoveHighLight);
        }

        private void cmdbuttonSpellerCommandCheckWordStop_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.InvokeCommand(EditorDocument.SpellChecker.Commands.StopWordByWord);
        }

        private void cmdbuttonSpellerCommandCheckWordStart_Click(object sender, EventArgs e)
        {
            // Background checking is stopped before word-by-word checking starts.
            EditorDocument.HtmlEditor.InvokeCommand(EditorDocument.SpellChecker.Commands.StopBackground);
            EditorDocument.HtmlEditor.InvokeCommand(EditorDocument.SpellChecker.Commands.StartWordByWord);
            
        }

        private void cmdbuttonSpellerCommandBackground_Click(object sender, EventArgs e)
        {
            // Switches between background and word-by-word spell checking. Turning background on
            // disables the word-by-word buttons, stops word checking, removes highlights and
            // clears the buffer before starting. This keeps highlights and buffered results from
            // earlier checking from carrying over.
            if (cmdbuttonSpellerCommandBackground.Checked)
            {
                cmdbuttonSpellerCommandCheckWordStart.Enabled = false;
                cmdbuttonSpellerCommandCheckWordStop.Enabled = false;
                EditorDocument.HtmlEditor.InvokeCommand(EditorDocument.SpellChecker.Commands.StopWordByWord);
                EditorDocument.HtmlEditor.InvokeCommand(EditorDocument.SpellChecker.Commands.RemoveHighLight);
                EditorDocument.HtmlEditor.InvokeCommand(EditorDocument.SpellChecker.Commands.ClearBuffer);
                EditorDocument.HtmlEditor.InvokeCommand(EditorDocument.SpellChecker.Commands.StartBackground);
                // The ignore-digits option is set from its button, and only when background mode
                // is turned on.
                this.EditorDocument.SpellChecker.GetSpeller(EditorDocument.HtmlEditor).IgnoreWordsWithDigits = this.cmdtoggleSpellerIgnoreWordsWithDigits.Checked; 
            }
            else
            {
               // Turning background off re-enables the word-by-word buttons and clears highlights
               // and the buffer, but it does not start word-by-word checking itself.
               cmdbuttonSpellerCommandCheckWordStart.Enabled = true;
               cmdbuttonSpellerCommandCheckWordStop.Enabled = true;
               EditorDocument.HtmlEditor.InvokeCommand(EditorDocument.SpellChecker.Commands.StopBackground);
        
               EditorDocument.HtmlEditor.InvokeCommand(EditorDocument.SpellChecker.Commands.RemoveHighLight);
               EditorDocument.HtmlEditor.InvokeCommand(EditorDocument.SpellChecker.Commands.ClearBuffer);
            }
        }

        #endregion
    }
}
