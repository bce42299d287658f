using System;
using System.Drawing;
using System.Windows.Forms;
using System.IO;
using GarvaRex.Netrix.WebEditing;
using GarvaRex.Netrix.WebEditing.HighLighting;
using GarvaRex.Netrix.UserInterface.ColorPicker;
using GarvaRex.Netrix.PlugIns.SpellChecker;

namespace GarvaRex.EditorDemo
{
    partial class MainFormXP
    {
        // Display, Control, Text, HelpLine, Spell Checker, Help and About commands.

        private NetrixHtmlEditorDemo.Windows.EventWindow m_eventWindow;

        private void cmdbuttonHelpText_Click(object sender, EventArgs e)
        {
            LoadHelpPage("Text.htm");
        }

        private void cmdIMG_Click(object sender, EventArgs e)
        {
            if (cmdIMG.Checked == true)
            {
                ShowEventWindow();
            }
        }

        /// <summary>
        /// The grid's colour, size and style can be chosen only while the grid is shown.
        /// </summary>
        private void cmdButtonGrid_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.Grid.GridVisible = this.cmdButtonGrid.Checked;
            ribbonButton28.Enabled = this.cmdButtonGrid.Checked;
            ribbonButton12.Enabled = this.cmdButtonGrid.Checked;
            cmdButtonGridStyle.Enabled = this.cmdButtonGrid.Checked;
            colorPickerUserControl1.Enabled = this.cmdButtonGrid.Checked;
        }

        /// <summary>
        /// Front and back exclude each other; unchecking the pressed one gives the element no order.
        /// </summary>
        private void cmdPositionToFront_Click(object sender, EventArgs e)
        {
            cmdPositionToBack.Checked = false;
            EditorDocument.HtmlEditor.ElementZOrder = cmdPositionToFront.Checked ? ZOrder.Front : ZOrder.None;
        }

        private void cmdPositionToBack_Click(object sender, EventArgs e)
        {
            cmdPositionToFront.Checked = false;
            EditorDocument.HtmlEditor.ElementZOrder = cmdPositionToBack.Checked ? ZOrder.Back : ZOrder.None;
        }

        private void cmdPositionMultipleSelection_Click(object sender, EventArgs e)
        {
            EditorDocument.HtmlEditor.MultipleSelectionEnabled = cmdPositionMultipleSelection.Checked;
        }

        /// <summary>
        /// The outline handler opens the window while the button is unchecked and closes it while it
        /// is checked, so after it has run the button is checked exactly while the window is open.
        /// </summary>
        private void cmdbuttonDocumentOutline_Checked(object sender, EventArgs e)
        {
            cmdbuttonDocumentOutline.Checked = m_outlineWindow != null;
        }

        /// <summary>
        /// Element events are attached for every element type checked under Element Types; the
        /// event window then shows them.
        /// </summary>
        private void cmdAttachEvent_Click(object sender, EventArgs e)
        {
            if (cmdAnchor.Checked)
            {
                EditorDocument.HtmlEditor.AttachElementEvents("a");
            }
            if (cmdIMG.Checked)
            {
                EditorDocument.HtmlEditor.AttachElementEvents("img");
            }
            if (cmdDIV.Checked)
            {
                EditorDocument.HtmlEditor.AttachElementEvents("div");
            }
            if (cmdButton.Checked)
            {
                EditorDocument.HtmlEditor.AttachElementEvents("button");
            }
            ShowEventWindow();
        }

        private void cmdtogglebuttonControlShowEvent_Click(object sender, EventArgs e)
        {
            if (cmdtogglebuttonControlShowEvent.Checked)
            {
                ShowEventWindow();
            }
            else if (m_eventWindow != null)
            {
                // Close raises FormClosed, which clears the field.
                m_eventWindow.Close();
            }
        }

        /// <summary>
        /// Opens the event window on the current document, or keeps the open one; the toggle button is
        /// checked while it is open.
        /// </summary>
        private void ShowEventWindow()
        {
            if (m_eventWindow == null)
            {
                m_eventWindow = new NetrixHtmlEditorDemo.Windows.EventWindow();
                m_eventWindow.FormClosed += delegate(object o, FormClosedEventArgs ea)
                {
                    m_eventWindow = null;
                    this.cmdtogglebuttonControlShowEvent.Checked = false;
                };
                m_eventWindow.SetEditor(EditorDocument.HtmlEditor);
                m_eventWindow.Show(this);
            }
            this.cmdtogglebuttonControlShowEvent.Checked = true;
        }

        /// <summary>
        /// Help line A's colour can be chosen only while the line is shown.
        /// </summary>
        private void cmdtoggleHelpLineA_Click(object sender, EventArgs e)
        {
            EditorDocument.HelpLineA.LineVisible = cmdtoggleHelpLineA.Checked;
            cmdHelpLineColorA.Enabled = cmdtoggleHelpLineA.Checked;
        }

        private void cmdtoggleHelpLineB_Click(object sender, EventArgs e)
        {
            EditorDocument.HelpLineB.LineVisible = cmdtoggleHelpLineB.Checked;
        }

        private void cmdHelpLineSnap_Click(object sender, EventArgs e)
        {
            EditorDocument.HelpLineA.SnapEnabled = cmdHelpLineSnap.Checked;
            EditorDocument.HelpLineB.SnapEnabled = cmdHelpLineSnap.Checked;
        }

        private void cmdHelpLineSnapToGrid_Click(object sender, EventArgs e)
        {
            EditorDocument.HelpLineA.SnapToGrid = cmdHelpLineSnapToGrid.Checked;
            EditorDocument.HelpLineB.SnapToGrid = cmdHelpLineSnapToGrid.Checked;
        }

        private void cmdHelpLineColorA_Click(object sender, ColorChangedEventArgs e)
        {
            EditorDocument.HelpLineA.LineColor = e.Color;
        }

        #region SpellChecker options

        private Speller CurrentSpeller
        {
            get { return EditorDocument.SpellChecker.GetSpeller(EditorDocument.HtmlEditor); }
        }

        /// <summary>
        /// While background checking is on, the document is checked again at once, so the marks
        /// follow a changed style or colour (the checker itself follows its options).
        /// </summary>
        private void CheckSpellingAgain()
        {
            if (cmdbuttonSpellerCommandBackground.Checked)
            {
                EditorDocument.HtmlEditor.InvokeCommand(EditorDocument.SpellChecker.Commands.StartBackground);
            }
        }

        private void cmdtoggleSpellerIgnoreHtml_Click(object sender, EventArgs e)
        {
            CurrentSpeller.IgnoreHtml = cmdtoggleSpellerIgnoreHtml.Checked;
        }

        private void cmdtoggleSpellerIgnoreWordsWithDigits_Click(object sender, EventArgs e)
        {
            CurrentSpeller.IgnoreWordsWithDigits = cmdtoggleSpellerIgnoreWordsWithDigits.Checked;
        }

        private void cmdPhoneticNearMiss_Click(object sender, EventArgs e)
        {
            CurrentSpeller.SuggestionType = SuggestionType.PhoneticNearMiss;
        }

        private void cmdPhonetic_Click(object sender, EventArgs e)
        {
            CurrentSpeller.SuggestionType = SuggestionType.Phonetic;
        }

        private void cmdNearMiss_Clicked(object sender, EventArgs e)
        {
            CurrentSpeller.SuggestionType = SuggestionType.NearMiss;
        }

        private void SetSpellerLineStyle(UnderlineStyle style)
        {
            CurrentSpeller.HighLightStyle.UnderlineStyle = style;
            CheckSpellingAgain();
        }

        private void cmdDouble_Clicked(object sender, EventArgs e)
        {
            SetSpellerLineStyle(UnderlineStyle.Double);
        }

        private void cmdWords_Clicked(object sender, EventArgs e)
        {
            SetSpellerLineStyle(UnderlineStyle.Words);
        }

        private void cmdDotted_Click(object sender, EventArgs e)
        {
            SetSpellerLineStyle(UnderlineStyle.Dotted);
        }

        private void cmdThick_Click(object sender, EventArgs e)
        {
            SetSpellerLineStyle(UnderlineStyle.Thick);
        }

        private void cmdWave_Click(object sender, EventArgs e)
        {
            SetSpellerLineStyle(UnderlineStyle.Wave);
        }

        private void cmdThickDash_Click(object sender, EventArgs e)
        {
            SetSpellerLineStyle(UnderlineStyle.ThickDash);
        }

        private void colorPickerforspellchecker_Clicked(object sender, ColorChangedEventArgs e)
        {
            CurrentSpeller.HighLightStyle.LineColor = new HighlightColor(e.Color, ColorType.TrueColor);
            CheckSpellingAgain();
        }

        private void SetSpellerLanguage(string language)
        {
            CurrentSpeller.Language = language;
        }

        private void cmdbuttonLanguageAU_Click(object sender, EventArgs e)
        {
            SetSpellerLanguage("en-AU");
        }

        private void cmdbuttonLanguageIT_Click(object sender, EventArgs e)
        {
            SetSpellerLanguage("it-IT");
        }

        private void cmdbuttonLanguageFR_Click(object sender, EventArgs e)
        {
            SetSpellerLanguage("fr-FR");
        }

        private void cmdbuttonLanguageGB_Click(object sender, EventArgs e)
        {
            SetSpellerLanguage("en-GB");
        }

        private void cmdbuttonLanguageUS_Click(object sender, EventArgs e)
        {
            SetSpellerLanguage("en-US");
        }

        #endregion

        private void cmdAboutUs1_Click(object sender, EventArgs e)
        {
            using (GarvaRex.EditorDemo.Dialogs.AboutBox about = new GarvaRex.EditorDemo.Dialogs.AboutBox())
            {
                about.ShowDialog(this);
            }
        }

        /// <summary>
        /// The help page of the tabs that have no page of their own (Format, Styles, HelpLine
        /// Options, Spell Checker), loaded like the other help pages.
        /// </summary>
        private void ShowCommonHelp()
        {
            LoadHelpPage("Common.htm");
        }

        /// <summary>Loads a help page of the program's resources into the document, in design mode.</summary>
        private void LoadHelpPage(string page)
        {
            // Reuse currently opened document content and replace with new text
            EditorDocument.HtmlEditor.DesignModeEnabled = true;
            WaitForReady(true);
            using (StreamReader reader = new StreamReader(GetType().Assembly.GetManifestResourceStream("GarvaRex.EditorDemo.Resources.Html." + page)))
            {
                EditorDocument.HtmlEditor.LoadHtml(reader.ReadToEnd());
            }
            EditorDocument.HtmlEditor.DesignModeEnabled = true;
        }

        /// <summary>
        /// The extra controls lie over the ribbon. ShowHideControl shows the chosen tab's ones, but
        /// when Display or Text is chosen it leaves those of the other tabs shown; here every extra
        /// control whose item is not on the chosen tab is hidden, as its summary says, and each shown
        /// one is put beside the item it goes with (the search box over the box of "Search for", the
        /// grid colour under the grid style, where its panel has room), so that it covers no other item.
        /// </summary>
        private void ribbon_PlaceExtraControls(object sender, EventArgs e)
        {
            PlaceBeside(colorPickerUserControl1, cmdButtonGridStyle, true);
            PlaceBeside(txtSearch, comboboxTextHighLightText, false);
            PlaceBeside(pixelEditor1, ribbonButton1, false);
            PlaceBeside(pixelEditor2, ribbonButton11, false);
            PlaceBeside(cmdHelpLineColorA, ribbonColorChooser2, false);
            PlaceBeside(colorPickerforspellchecker, ribbonButton9, false);
        }

        /// <summary>
        /// Puts the control right of the control that shows the item, or under it with their right
        /// edges in line; hides it when the item is not shown (its tab is not the chosen one).
        /// </summary>
        private void PlaceBeside(Control extra, RibbonItem item, bool below)
        {
            Control shown = FindShown(ribbon, item);
            if (shown == null)
            {
                extra.Visible = false;
            }
            else
            {
                Rectangle at = RectangleToClient(shown.RectangleToScreen(shown.ClientRectangle));
                if (shown is ComboBox)
                {
                    extra.Bounds = at;
                }
                else if (below)
                {
                    extra.Location = new Point(at.Right - extra.Width, at.Bottom + 2);
                }
                else
                {
                    extra.Location = new Point(at.Right + 2, at.Top + (at.Height - extra.Height) / 2);
                }
            }
        }

        private static Control FindShown(Control parent, RibbonItem item)
        {
            foreach (Control child in parent.Controls)
            {
                if (child.Tag == item && (child is Button || child is ComboBox))
                {
                    return child;
                }
                Control inner = FindShown(child, item);
                if (inner != null)
                {
                    return inner;
                }
            }
            return null;
        }
    }
}
