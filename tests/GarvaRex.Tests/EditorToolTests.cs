/*
 * Drives a started MainFormXP through its ribbon as a user would, clicking items by their
 * captions, then checks the HtmlEditor, its DocumentWindow and any windows the clicks open. Each
 * test runs inside FormTestHelper.WithMainForm and belongs to the shared FormTestHelper
 * collection, so xUnit runs these tests one after another rather than in parallel. Highlight and
 * underline positions are read back from the editor's RichTextBox through Starts, which turns a
 * per-character test into the indexes where marked stretches begin. Marked reads those marks from
 * pixels on the screen, and Underlined reads them from the font. The asserted indexes count
 * characters of the box text, tags included.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using GarvaRex.EditorDemo;
using GarvaRex.EditorDemo.Dialogs;
using GarvaRex.Netrix;
using GarvaRex.Netrix.PlugIns.SpellChecker;
using GarvaRex.Netrix.UserInterface;
using GarvaRex.Netrix.UserInterface.ColorPicker;
using GarvaRex.Netrix.WebEditing;
using GarvaRex.Netrix.WebEditing.HighLighting;
using NetrixHtmlEditorDemo.Windows;
using Xunit;

namespace GarvaRex.Tests
{
    /// <summary>The Display, Control, Text, HelpLine Options, Spell Checker, help and About commands, clicked on a started MainFormXP.</summary>
    [Collection(FormTestHelper.Collection)]
    public class EditorToolTests
    {
        // ---- Display and HelpLine Options ----

        [Fact]
        public void DisplayTabShowsTheGridInItsStylesAndColourPositionsElementsAndScrolls()
        {
            FormTestHelper.WithMainForm(form =>
            {
                HtmlEditor editor = FormTestHelper.Editor(form);
                FormTestHelper.SelectTab(form, "Display");
                ColorPickerUserControl gridColor = FormTestHelper.Named<ColorPickerUserControl>(form, "colorPickerUserControl1");
                // The grid colour picker is enabled only while the grid is shown. It therefore
                // starts disabled and is disabled again once Show Grid is clicked a second time.
                Assert.False(gridColor.Enabled);

                FormTestHelper.ClickItem(form, "Show Grid");
                Assert.True(editor.Grid.GridVisible);
                Assert.True(gridColor.Enabled);
                FormTestHelper.ClickItem(form, "Lines");
                Assert.Equal(GridType.Lines, editor.Grid.GridVisualisation);
                // The captions do not match the enum names one to one: Cross selects
                // GridType.Pixels and Points selects GridType.Dots.
                FormTestHelper.ClickItem(form, "Cross");
                Assert.Equal(GridType.Pixels, editor.Grid.GridVisualisation);
                FormTestHelper.ClickItem(form, "Points");
                Assert.Equal(GridType.Dots, editor.Grid.GridVisualisation);
                // Setting CurrentColor on the picker, with no click, is enough for the grid colour
                // to follow it.
                gridColor.CurrentColor = Color.Green;
                Assert.Equal(Color.Green, editor.Grid.GridColor);
                FormTestHelper.ClickItem(form, "Show Grid");
                Assert.False(editor.Grid.GridVisible);
                Assert.False(gridColor.Enabled);

                FormTestHelper.ClickItem(form, "Absolute Positioning");
                Assert.True(editor.AbsolutePositioningEnabled);
                FormTestHelper.ClickItem(form, "Move Element to Front");
                Assert.Equal(ZOrder.Front, editor.ElementZOrder);
                // Front and Back act as a pair, so choosing Back clears the check on the Front
                // item.
                FormTestHelper.ClickItem(form, "Move Element to Back");
                Assert.Equal(ZOrder.Back, editor.ElementZOrder);
                Assert.False(Item(form, "Move Element to Front").Checked);
                FormTestHelper.ClickItem(form, "Multiple Selection");
                Assert.True(editor.MultipleSelectionEnabled);
                // Turning absolute positioning off also disables the Multiple Selection item.
                FormTestHelper.ClickItem(form, "Absolute Positioning");
                Assert.False(editor.AbsolutePositioningEnabled);
                Assert.False(Item(form, "Multiple Selection").Enabled);

                // Each arrow scrolls by one step. Two Rights and one Left give x = 1, and one Down
                // and two Ups give y = -1, hence (1, -1).
                foreach (string arrow in new[] { "Right", "Right", "Down", "Left", "Up", "Up" })
                {
                    FormTestHelper.ClickItem(form, arrow);
                }
                Assert.Equal(new Point(1, -1), editor.Window.ScrollOffset);
            });
        }

        [Fact]
        public void HelpLineTabShowsTheLinesWithTheirWidthPositionColourAndSnappingAndTheGridPositioningAndRuler()
        {
            FormTestHelper.WithMainForm(form =>
            {
                HtmlEditor editor = FormTestHelper.Editor(form);
                DocumentWindow window = (DocumentWindow)editor.Parent;
                FormTestHelper.SelectTab(form, "HelpLine Options");
                ColorPickerUserControl lineColor = FormTestHelper.Named<ColorPickerUserControl>(form, "cmdHelpLineColorA");

                FormTestHelper.ClickItem(form, "Help Line A");
                Assert.True(window.HelpLineA.LineVisible);
                Assert.True(lineColor.Enabled);
                lineColor.CurrentColor = Color.Orange;
                Assert.Equal(Color.Orange, window.HelpLineA.LineColor);
                // Single throws unless each PixelEditor holds exactly one NumericUpDown. As the
                // next two asserts show, pixelEditor1 drives the line width and pixelEditor2
                // drives the Y position.
                FormTestHelper.Controls(FormTestHelper.Named<PixelEditor>(form, "pixelEditor1")).OfType<NumericUpDown>().Single().Value = 3;
                FormTestHelper.Controls(FormTestHelper.Named<PixelEditor>(form, "pixelEditor2")).OfType<NumericUpDown>().Single().Value = 40;
                Assert.Equal(3, window.HelpLineA.LineWidth);
                Assert.Equal(40, window.HelpLineA.Y);
                FormTestHelper.ClickItem(form, "Help Line A");
                // Help Line B has not been turned on yet, so after A is switched off both lines
                // are hidden; B is then turned on by itself.
                Assert.False(window.HelpLineA.LineVisible);
                Assert.False(window.HelpLineB.LineVisible);
                FormTestHelper.ClickItem(form, "Help Line B");
                Assert.True(window.HelpLineB.LineVisible);

                // Snap and Snap to Grid each apply to both help lines at once.
                FormTestHelper.ClickItem(form, "Snap");
                FormTestHelper.ClickItem(form, "Snap to Grid");
                Assert.True(window.HelpLineA.SnapEnabled && window.HelpLineB.SnapEnabled);
                Assert.True(window.HelpLineA.SnapToGrid && window.HelpLineB.SnapToGrid);

                // This tab also carries Show Grid and Absolute Positioning, which act on the
                // editor just as they do on the Display tab.
                FormTestHelper.ClickItem(form, "Show Grid");
                Assert.True(editor.Grid.GridVisible);
                FormTestHelper.ClickItem(form, "Absolute Positioning");
                Assert.True(editor.AbsolutePositioningEnabled);
                // One Show Ruler item toggles the horizontal and vertical rulers together.
                FormTestHelper.ClickItem(form, "Show Ruler");
                Assert.True(editor.ShowHorizontalRuler && editor.ShowVerticalRuler);
                FormTestHelper.ClickItem(form, "Show Ruler");
                Assert.False(editor.ShowHorizontalRuler || editor.ShowVerticalRuler);
            });
        }

        [Fact]
        public void SwitchingTabsShowsEachTabsExtraControlsBesideTheirItemsAndHidesTheOthers()
        {
            // Every extra control the ribbon places beside its items. For each tab, only the names
            // in its row of shown may be visible.
            string[] extras = { "colorPickerUserControl1", "txtSearch", "cmdHelpLineColorA", "pixelEditor1", "pixelEditor2", "colorPickerforspellchecker" };
            // The expected names follow the order of extras, because the Where below keeps that
            // order and Assert.Equal compares sequences.
            Tuple<string, string[]>[] shown =
            {
                Tuple.Create("HelpLine Options", new[] { "cmdHelpLineColorA", "pixelEditor1", "pixelEditor2" }),
                Tuple.Create("Display", new[] { "colorPickerUserControl1" }),
                Tuple.Create("Spell Checker", new[] { "colorPickerforspellchecker" }),
                Tuple.Create("Text", new[] { "txtSearch" }),
                Tuple.Create("Control", new string[0]),
            };
            FormTestHelper.WithMainForm(form =>
            {
                foreach (Tuple<string, string[]> tab in shown)
                {
                    FormTestHelper.SelectTab(form, tab.Item1);
                    Assert.Equal(tab.Item2, extras.Where(name => FormTestHelper.Named<Control>(form, name).Visible).ToArray());
                    foreach (string name in tab.Item2)
                    {
                        Rectangle extra = form.RectangleToScreen(FormTestHelper.Named<Control>(form, name).Bounds);
                        // A ribbon button is recognised as a visible Button whose Tag is a
                        // RibbonItem. None may overlap the extra's screen rectangle, and the
                        // failure message names the first one that does.
                        Control covered = FormTestHelper.Controls(form).FirstOrDefault(c => c.Visible && c is Button && c.Tag is RibbonItem
                            && c.RectangleToScreen(c.ClientRectangle).IntersectsWith(extra));
                        Assert.True(covered == null, name + " covers " + (covered == null ? "" : covered.Text));
                    }
                }
            });
        }

        // ---- Control ----

        [Fact]
        public void OutlineWindowShowsTheElementTreeAndStaysInStepWithItsButton()
        {
            FormTestHelper.WithMainForm(form =>
            {
                HtmlEditor editor = FormTestHelper.Editor(form);
                FormTestHelper.Type(editor, "<p>One <b>two</b></p>");
                FormTestHelper.SelectTab(form, "Control");

                FormTestHelper.ClickItem(form, "Document Outline Window");
                OutlineWindow outline = Application.OpenForms.OfType<OutlineWindow>().Single();
                Assert.True(Item(form, "Document Outline Window").Checked);
                // Tree renders the outline as text, so a p node with one b child gives p(b).
                Assert.Equal("p(b)", Tree(outline));
                // Typing into the editor updates the open outline without reopening it, and the
                // new hr appears as a second root.
                FormTestHelper.Type(editor, "<hr>");
                Assert.Equal("p(b) hr", Tree(outline));

                // Clicking the checked item closes the window and clears the check.
                FormTestHelper.ClickItem(form, "Document Outline Window");
                Assert.Empty(Application.OpenForms.OfType<OutlineWindow>());
                Assert.False(Item(form, "Document Outline Window").Checked);

                FormTestHelper.ClickItem(form, "Document Outline Window");
                // Closing the window directly, rather than through the ribbon, must also clear the
                // check, and the item must still reopen it afterwards.
                Application.OpenForms.OfType<OutlineWindow>().Single().Close();
                Assert.False(Item(form, "Document Outline Window").Checked);
                FormTestHelper.ClickItem(form, "Document Outline Window");
                // This last Close leaves no outline window open when the form shuts.
                Application.OpenForms.OfType<OutlineWindow>().Single().Close();
            });
        }

        [Fact]
        public void EventWindowListsTheEditorsEventsAndThoseOfTheAttachedElementTypes()
        {
            FormTestHelper.WithMainForm(form =>
            {
                HtmlEditor editor = FormTestHelper.Editor(form);
                FormTestHelper.Type(editor, "<a href=\"x\">link</a> and <img src=\"y\">");
                FormTestHelper.SelectTab(form, "Control");

                FormTestHelper.ClickItem(form, "Document Event Window");
                EventWindow events = Application.OpenForms.OfType<EventWindow>().Single();
                // Typing after the window opens must be logged as ContentChanged.
                FormTestHelper.Type(editor, "!");
                Assert.Contains("ContentChanged", Events(events));

                // Before Image IMG is checked, moving the caret into the link logs focus <a>.
                // Moving it to the image then logs only blur <a>, with no focus <img>.
                FormTestHelper.ClickItem(form, "Attach Event");
                FormTestHelper.Select(editor, editor.GetHtmlSource().IndexOf("link"), 0);
                Assert.Equal("focus <a>", Events(events).Last());
                FormTestHelper.Select(editor, editor.GetHtmlSource().IndexOf("src"), 0);
                Assert.DoesNotContain("focus <img>", Events(events));
                Assert.Equal("blur <a>", Events(events).Last());

                FormTestHelper.ClickItem(form, "Document Event Window");
                Assert.Empty(Application.OpenForms.OfType<EventWindow>());
                // Checking Image IMG while the event window is closed opens the window again and
                // also checks Document Event Window.
                FormTestHelper.ClickItem(form, "Image IMG");
                Assert.True(Item(form, "Image IMG").Checked);
                events = Application.OpenForms.OfType<EventWindow>().Single();
                Assert.True(Item(form, "Document Event Window").Checked);
                FormTestHelper.ClickItem(form, "Attach Event");
                // The caret first returns to the start, so that the move onto the image after
                // re-attaching is a fresh change of element.
                FormTestHelper.Select(editor, 0, 0);
                FormTestHelper.Select(editor, editor.GetHtmlSource().IndexOf("src"), 0);
                Assert.Equal("focus <img>", Events(events).Last());
            });
        }

        // ---- Text ----

        [Fact]
        public void TextTabSelectsTheWordSentenceParagraphOrAllAndShowsTheSelection()
        {
            FormTestHelper.WithMainForm(form =>
            {
                HtmlEditor editor = FormTestHelper.Editor(form);
                FormTestHelper.Type(editor, "<p>First one. Second sentence here.</p><p>Next</p>");
                FormTestHelper.SelectTab(form, "Text");
                // This places the caret inside Second, at its cond.
                FormTestHelper.Select(editor, editor.GetHtmlSource().IndexOf("cond"), 0);

                FormTestHelper.ClickItem(form, "Select Word");
                Assert.Equal("Second", editor.Selection.Text);
                FormTestHelper.ClickItem(form, "Select Sentence");
                Assert.Equal("Second sentence here.", editor.Selection.Text);
                // Select Paragraph takes the whole first paragraph but not the following Next.
                FormTestHelper.ClickItem(form, "Select Paragraph");
                Assert.Equal("First one. Second sentence here.", editor.Selection.Text);

                string message = null;
                // The handler is registered before the click, so the Selection box has its text
                // copied and is closed as soon as it is shown.
                FormTestHelper.WhenShown(f => f.Text == "Selection", f => { message = Message(f); f.Close(); });
                FormTestHelper.ClickItem(form, "Show Selection");
                Assert.Contains("First one. Second sentence here.", message);

                // Select All joins the text of both paragraphs with no separator between them.
                FormTestHelper.ClickItem(form, "Select All");
                Assert.Equal("First one. Second sentence here.Next", editor.Selection.Text);
            });
        }

        [Fact]
        public void CaseCommandsChangeTheWordAtTheCaretOnly()
        {
            FormTestHelper.WithMainForm(form =>
            {
                HtmlEditor editor = FormTestHelper.Editor(form);
                FormTestHelper.Type(editor, "make tHis word big");
                FormTestHelper.SelectTab(form, "Text");
                // Offset 6 lies inside tHis (characters 5 to 8), so only that word changes.
                FormTestHelper.Select(editor, 6, 0);

                FormTestHelper.ClickItem(form, "Word Upper Case");
                Assert.Equal("make THIS word big", editor.InnerHtml);
                FormTestHelper.ClickItem(form, "Word Lower Case");
                Assert.Equal("make this word big", editor.InnerHtml);
                FormTestHelper.ClickItem(form, "Word Title Case");
                Assert.Equal("make This word big", editor.InnerHtml);

                // Offsets 12 and 11 both fall inside word (characters 10 to 13). All three
                // commands therefore act on the same word, and the last one, Title Case, decides
                // the result.
                FormTestHelper.Select(editor, 12, 0);
                FormTestHelper.ClickItem(form, "Word Upper Case");
                FormTestHelper.Select(editor, 11, 0);
                FormTestHelper.ClickItem(form, "Word Lower Case");
                FormTestHelper.ClickItem(form, "Word Title Case");
                Assert.Equal("make This Word big", editor.InnerHtml);
            });
        }

        [Fact]
        public void TitleCaseLowersTheRestOfTheWord()
        {
            FormTestHelper.WithMainForm(form =>
            {
                HtmlEditor editor = FormTestHelper.Editor(form);
                FormTestHelper.Type(editor, "hello wORLD again");
                FormTestHelper.SelectTab(form, "Text");
                // Offset 7 lies inside wORLD, and Title Case turns it into World, lowering ORLD
                // rather than keeping its case.
                FormTestHelper.Select(editor, 7, 0);
                FormTestHelper.ClickItem(form, "Word Title Case");
                Assert.Equal("hello World again", editor.InnerHtml);
            });
        }

        [Fact]
        public void HighlightMarksEveryOccurrenceInTheChosenStyleAndRemoveTakesAllMarksAway()
        {
            FormTestHelper.WithMainForm(form =>
            {
                HtmlEditor editor = FormTestHelper.Editor(form);
                FormTestHelper.Type(editor, "cat dog <b>Cat</b> category cart");
                FormTestHelper.SelectTab(form, "Text");
                TextBox search = FormTestHelper.Named<TextBox>(form, "txtSearch");
                RichTextBox box = FormTestHelper.Box(editor);

                string error = null;
                // With the search box empty, the command shows this error box instead of
                // highlighting anything.
                FormTestHelper.WhenShown(f => f.Text == "Error Using Function", f => { error = Message(f); f.Close(); });
                FormTestHelper.ClickItem(form, "Highlight Text");
                Assert.Equal("You cannot invoke this method because there is no text to look for.", error);

                search.Text = "cat";
                FormTestHelper.ClickItem(form, "Highlight Text");
                // The box text includes the tags: cat is at 0, Cat at 11 (after cat dog <b>) and
                // category at 19. Matching ignores case, and cart is not a match.
                Assert.Equal(new[] { 0, 11, 19 }, Marked(box, Color.Yellow));

                // Line Pattern opens the LineHighLightStyle dialog. Apply restyles the marks
                // already present, which are then drawn with a navy background and white text.
                FormTestHelper.ClickItem(form, "Line Pattern");
                LineHighLightStyle style = Application.OpenForms.OfType<LineHighLightStyle>().Single();
                FormTestHelper.Named<ColorPickerUserControl>(style, "pickerTextColor").CurrentColor = Color.White;
                FormTestHelper.Named<ColorPickerUserControl>(style, "pickerLineBackColor").CurrentColor = Color.Navy;
                FormTestHelper.Named<Button>(style, "btnApply").PerformClick();
                FormTestHelper.DoEvents();
                Assert.Equal(new[] { 0, 11, 19 }, Marked(box, Color.Navy));
                Assert.Equal(Color.White.ToArgb(), TextColor(box, 11).ToArgb());
                FormTestHelper.Named<Button>(style, "btnClose").PerformClick();

                // Remove Highlight clears the navy marks and returns the text colour at 11 to the
                // box's own ForeColor.
                FormTestHelper.ClickItem(form, "Remove Highlight");
                Assert.Empty(Marked(box, Color.Navy));
                Assert.Equal(box.ForeColor.ToArgb(), TextColor(box, 11).ToArgb());
            });
        }

        // ---- Spell Checker ----

        [Fact]
        public void SpellCheckerMarksMisspeltWordsInTheBackgroundOrFindsThemWordByWord()
        {
            FormTestHelper.WithMainForm(form =>
            {
                HtmlEditor editor = FormTestHelper.Editor(form);
                FormTestHelper.Type(editor, "This sentnce has <b>one</b> speling error");
                RichTextBox box = FormTestHelper.Box(editor);
                FormTestHelper.SelectTab(form, "Spell Checker");

                FormTestHelper.ClickItem(form, "Background Checking");
                // Counting the <b> and </b> tags, sentnce starts at 5 and speling at 28. Both are
                // drawn in red.
                Assert.Equal(new[] { 5, 28 }, Underlined(box));
                Assert.Equal(Color.Red.ToArgb(), TextColor(box, 5).ToArgb());
                // Word-by-word checking is disabled while background checking runs.
                Assert.False(Item(form, "Start Word by Word").Enabled);
                // Changing the spell checker's colour recolours marks that already exist, as
                // checked here at speling.
                FormTestHelper.Named<ColorPickerUserControl>(form, "colorPickerforspellchecker").CurrentColor = Color.Blue;
                Assert.Equal(Color.Blue.ToArgb(), TextColor(box, 28).ToArgb());
                // Switching the underline style to Double keeps the same words marked.
                FormTestHelper.ClickItem(form, "Double");
                Assert.Equal(UnderlineStyle.Double, editor.SpellChecker.HighLightStyle.UnderlineStyle);
                Assert.Equal(new[] { 5, 28 }, Underlined(box));

                FormTestHelper.ClickItem(form, "Remove Highlight");
                Assert.Empty(Underlined(box));
                // After Remove Highlight and Clear Buffer, the second Background Checking click
                // brings no underlines back.
                FormTestHelper.ClickItem(form, "Clear Buffer");
                FormTestHelper.ClickItem(form, "Background Checking");
                Assert.Empty(Underlined(box));

                // Starting from the caret at the beginning, each Start Word by Word click selects
                // the next misspelt word in order.
                FormTestHelper.Select(editor, 0, 0);
                FormTestHelper.ClickItem(form, "Start Word by Word");
                Assert.Equal("sentnce", editor.Selection.Text);
                FormTestHelper.ClickItem(form, "Start Word by Word");
                Assert.Equal("speling", editor.Selection.Text);
                Assert.True(editor.SpellChecker.WordByWord);
                FormTestHelper.ClickItem(form, "Stop Word by Word");
                Assert.False(editor.SpellChecker.WordByWord);
            });
        }

        [Fact]
        public void SpellCheckerOptionsSuggestionTypesStylesAndLanguagesApply()
        {
            FormTestHelper.WithMainForm(form =>
            {
                HtmlEditor editor = FormTestHelper.Editor(form);
                FormTestHelper.Type(editor, "<blockquote>colour bonjour</blockquote>");
                RichTextBox box = FormTestHelper.Box(editor);
                FormTestHelper.SelectTab(form, "Spell Checker");
                FormTestHelper.ClickItem(form, "Background Checking");
                // In the default language both colour (at 12) and bonjour (at 19) are flagged;
                // both come after the 12-character <blockquote> tag.
                Assert.Equal(new[] { 12, 19 }, Underlined(box));

                // With Ignore Html off, tag names are checked too. This flags blockquote at 1 in
                // the opening tag and at 28 in </blockquote>, which begins at 26.
                FormTestHelper.ClickItem(form, "Ignore Html");
                Assert.Equal(new[] { 1, 12, 19, 28 }, Underlined(box));
                // The second click turns Ignore Html back on before the language checks.
                FormTestHelper.ClickItem(form, "Ignore Html");
                // en-GB and en-AU accept colour and leave bonjour flagged. fr-FR accepts bonjour
                // and leaves colour flagged. en-US flags both again, and for it-IT only the
                // Language property is checked.
                FormTestHelper.ClickItem(form, "en-GB");
                Assert.Equal(new[] { 19 }, Underlined(box));
                FormTestHelper.ClickItem(form, "fr-FR");
                Assert.Equal(new[] { 12 }, Underlined(box));
                FormTestHelper.ClickItem(form, "it-IT");
                Assert.Equal("it-IT", editor.SpellChecker.Language);
                FormTestHelper.ClickItem(form, "en-AU");
                Assert.Equal(new[] { 19 }, Underlined(box));
                FormTestHelper.ClickItem(form, "en-US");
                Assert.Equal(new[] { 12, 19 }, Underlined(box));

                foreach (UnderlineStyle style in new[] { UnderlineStyle.Words, UnderlineStyle.Dotted, UnderlineStyle.Thick, UnderlineStyle.Wave, UnderlineStyle.ThickDash })
                {
                    // Dotted has its own caption; every other style is clicked by its enum name.
                    FormTestHelper.ClickItem(form, style == UnderlineStyle.Dotted ? "Dotted" : style.ToString());
                    Assert.Equal(style, editor.SpellChecker.HighLightStyle.UnderlineStyle);
                }
                foreach (SuggestionType type in new[] { SuggestionType.Phonetic, SuggestionType.NearMiss, SuggestionType.PhoneticNearMiss })
                {
                    FormTestHelper.ClickItem(form, type.ToString());
                    Assert.Equal(type, editor.SpellChecker.SuggestionType);
                }
            });
        }

        [Fact]
        public void MisspeltWordsAreFoundAndCorrectOnesPassedWithOrWithoutWordsWithDigits()
        {
            FormTestHelper.WithMainForm(form =>
            {
                HtmlEditor editor = FormTestHelper.Editor(form);
                FormTestHelper.Type(editor, "good wrod wrod2 room4");
                RichTextBox box = FormTestHelper.Box(editor);
                FormTestHelper.SelectTab(form, "Spell Checker");

                FormTestHelper.ClickItem(form, "Background Checking");
                Assert.False(Item(form, "Ignore Words with Digits").Checked);
                // While words with digits are checked, wrod (at 5), wrod2 (at 10) and room4 (at
                // 16) are all flagged. room4 shows that a digit alone is enough to flag an
                // otherwise correct word.
                Assert.Equal(new[] { 5, 10, 16 }, Underlined(box));
                FormTestHelper.ClickItem(form, "Ignore Words with Digits");
                // Ignoring words with digits leaves only wrod flagged.
                Assert.Equal(new[] { 5 }, Underlined(box));
            });
        }

        // ---- Help and About ----

        [Fact]
        public void EachTabsInfoButtonLoadsItsHelpPageAndAboutUsShowsTheAboutBox()
        {
            // Maps each tab caption to the h1 heading its Info page must contain. Fromat, Styles,
            // HelpLine Options and Spell Checker all show the page headed Help.
            Dictionary<string, string> pages = new Dictionary<string, string>
            {
                { "Edit", "Edit" }, { "Fromat", "Help" }, { "Insert", "Insert" }, { "Display", "Display" }, { "Control", "Control" },
                { "Text", "Text" }, { "Styles", "Help" }, { "HelpLine Options", "Help" }, { "Spell Checker", "Help" },
            };
            FormTestHelper.WithMainForm(form =>
            {
                HtmlEditor editor = FormTestHelper.Editor(form);
                foreach (KeyValuePair<string, string> page in pages)
                {
                    // The editor is cleared before each Info click, so the assertion sees only the
                    // page just loaded.
                    editor.LoadHtml("");
                    FormTestHelper.SelectTab(form, page.Key);
                    FormTestHelper.ClickItem(form, "Info");
                    Assert.Contains("<h1>" + page.Value + "</h1>", editor.GetHtmlSource());
                }

                string product = null;
                // The handler reads the product label and presses OK, which is why no AboutBox is
                // left open when the click returns.
                FormTestHelper.WhenShown(f => f is AboutBox, f => { product = FormTestHelper.Named<Label>(f, "lblProduct").Text; FormTestHelper.Named<Button>(f, "btnOK").PerformClick(); });
                FormTestHelper.SelectTab(form, "About Us");
                FormTestHelper.ClickItem(form, "About Us");
                Assert.Equal("GarvaRex Editor Demo", product);
                Assert.Empty(Application.OpenForms.OfType<AboutBox>());
            });
        }

        // ---- helpers ----

        /// <summary>The ribbon item with this text on the chosen tab (or in a drop-down there).</summary>
        private static RibbonItem Item(MainFormXP form, string text)
        {
            // Looks first at the Tags of visible controls, then at the Tags of every context menu
            // item on any control, because drop-down items are found there. First throws if no
            // RibbonItem has this text, which fails the test.
            return FormTestHelper.Controls(form).Where(c => c.Visible).Select(c => c.Tag as RibbonItem)
                .Concat(FormTestHelper.Controls(form).Where(c => c.ContextMenuStrip != null).SelectMany(c => c.ContextMenuStrip.Items.Cast<ToolStripItem>()).Select(i => i.Tag as RibbonItem))
                .First(i => i != null && i.Text == text);
        }

        /// <summary>The text a message box shows (Mono's message box keeps it in a field).</summary>
        private static string Message(Form box)
        {
            // Reads the instance's non-public string fields by reflection and returns the first
            // one that is set and differs from the caption, so the caption's own field is passed
            // over. First throws if no such field exists.
            return box.GetType().GetFields(BindingFlags.Instance | BindingFlags.NonPublic).Where(f => f.FieldType == typeof(string))
                .Select(f => (string)f.GetValue(box)).First(s => s != null && s != box.Text);
        }

        /// <summary>
        /// Joins the root nodes with spaces, rendering each one through Node. For example, a p with
        /// a b child followed by an hr root gives p(b) hr.
        /// </summary>
        private static string Tree(OutlineWindow outline)
        {
            return string.Join(" ", FormTestHelper.Controls(outline).OfType<TreeView>().Single().Nodes.Cast<TreeNode>().Select(Node));
        }

        /// <summary>
        /// Works recursively: a leaf is just its text, and a node with children is followed by them
        /// in brackets. So a p holding b and i gives p(b i).
        /// </summary>
        private static string Node(TreeNode node)
        {
            return node.Text + (node.Nodes.Count == 0 ? "" : "(" + string.Join(" ", node.Nodes.Cast<TreeNode>().Select(Node)) + ")");
        }

        private static string[] Events(EventWindow events)
        {
            // The event window's single ListBox holds one string per event, and the tests read the
            // newest event as the last item.
            return FormTestHelper.Controls(events).OfType<ListBox>().Single().Items.Cast<string>().ToArray();
        }

        /// <summary>Whether the character's place on the screen shows the colour.</summary>
        private static bool Shows(RichTextBox box, int index, Color color)
        {
            // Refresh repaints the box first, so the capture shows the marks as they are now.
            box.Refresh();
            Point at = box.PointToScreen(box.GetPositionFromCharIndex(index));
            using (Bitmap shot = new Bitmap(4, box.Font.Height))
            {
                using (Graphics g = Graphics.FromImage(shot))
                {
                    // Copies a strip 4 pixels wide and one font height tall, starting one pixel
                    // right of the character's top-left corner on the screen.
                    g.CopyFromScreen(at.X + 1, at.Y, 0, 0, shot.Size);
                }
                // Only column 1 of the strip, two pixels right of the character's left edge, is
                // tested. Any pixel in it with exactly the colour's ARGB value counts.
                return Enumerable.Range(0, shot.Height).Any(y => shot.GetPixel(1, y).ToArgb() == color.ToArgb());
            }
        }

        private static Color TextColor(RichTextBox box, int index)
        {
            // Selecting one character changes the box's selection and leaves it that way. Starts
            // resets the selection afterwards, but TextColor alone does not.
            box.Select(index, 1);
            return box.SelectionColor;
        }

        /// <summary>Where stretches shown on a background of this colour begin.</summary>
        private static int[] Marked(RichTextBox box, Color color)
        {
            // Judges a background mark by what is drawn on the screen rather than by any selection
            // property.
            return Starts(box, i => Shows(box, i, color));
        }

        /// <summary>Where underlined stretches begin.</summary>
        private static int[] Underlined(RichTextBox box)
        {
            // Selects each character in turn and reads the Underline flag of its font.
            return Starts(box, i => { box.Select(i, 1); return box.SelectionFont.Underline; });
        }

        /// <summary>
        /// Returns every index where marked turns true after being false, or is true at index 0.
        /// For example, marks on 5 to 11 and 28 to 34 give {5, 28}.
        /// </summary>
        private static int[] Starts(RichTextBox box, Func<int, bool> marked)
        {
            List<int> starts = new List<int>();
            bool before = false;
            for (int i = 0; i < box.TextLength; i++)
            {
                bool now = marked(i);
                if (now && !before)
                {
                    starts.Add(i);
                }
                before = now;
            }
            // The per-character tests move the selection, so it is collapsed to the start before
            // returning.
            box.Select(0, 0);
            return starts.ToArray();
        }
    }
}
