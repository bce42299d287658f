/*
 * Drives the demo's ribbon commands end to end. Each test runs on a MainFormXP from
 * FormTestHelper.WithMainForm and clicks ribbon controls. A handler registered with WhenShown
 * before the opening click answers any dialog, and the test then checks the editor's HTML or the
 * files written. The ribbon is reached through the rendered controls, whose Tag holds the part
 * they show: OrbItem clicks orb menu entries, and ClickField clicks text-less buttons found
 * through a private field of the form. Each test instance works in its own temporary folder,
 * removed in Dispose, and Shape turns a table into one comparable string.
 */
using System;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using GarvaRex.EditorDemo;
using GarvaRex.EditorDemo.Dialogs;
using GarvaRex.Netrix;
using GarvaRex.Netrix.WebEditing;
using Xunit;

namespace GarvaRex.Tests
{
    /// <summary>The File (orb), Edit, Format and Insert commands, clicked on a started MainFormXP.</summary>
    [Collection(FormTestHelper.Collection)]
    public class EditorCommandTests : IDisposable
    {
        /// <summary>
        /// xUnit makes a new instance for each test, so each test gets its own folder; the Guid in
        /// "N" form (32 hex digits, no hyphens) keeps runs from sharing files.
        /// </summary>
        private readonly string folder = Path.Combine(Path.GetTempPath(), "EditorCommandTests" + Guid.NewGuid().ToString("N"));

        public EditorCommandTests()
        {
            Directory.CreateDirectory(folder);
        }

        public void Dispose()
        {
            // The recursive delete removes whatever files the test saved or opened there.
            Directory.Delete(folder, true);
        }

        // ---- File ----

        [Fact]
        public void NewOpenAndSaveGoThroughTheFileDialogs()
        {
            // Typing "draft" first gives New something to replace; the assert below shows New
            // leaves an empty document.
            FormTestHelper.WithMainForm(form =>
            {
                FormTestHelper.Type(FormTestHelper.Editor(form), "draft");
                OrbItem(form, "New");
                // The editor is looked up after New so the checks run on the document New leaves.
                HtmlEditor editor = FormTestHelper.Editor(form);
                Assert.Equal("", editor.InnerHtml);

                FormTestHelper.Type(editor, "<p>one</p>");
                string one = Path.Combine(folder, "one.htm");
                // The dialog handler is registered before the orb click, because the click opens
                // the file dialog and the answer must come while it is shown.
                ChooseFile(one, null);
                OrbItem(form, "Save");
                Assert.Equal("<p>one</p>", File.ReadAllText(one));
                // After saving, the document window's title is the file name without its folder.
                Assert.Equal("one.htm", ((DocumentWindow)editor.Parent).Text);

                string two = Path.Combine(folder, "two.htm");
                File.WriteAllText(two, "<p>two</p>");
                ChooseFile(two, null);
                OrbItem(form, "Open");
                Assert.Equal("<p>two</p>", FormTestHelper.Editor(form).InnerHtml);
            });
        }

        [Fact]
        public void SaveWritesBackToTheOpenedFile()
        {
            FormTestHelper.WithMainForm(form =>
            {
                string path = Path.Combine(folder, "page.htm");
                File.WriteAllText(path, "<p>old</p>");
                ChooseFile(path, null);
                OrbItem(form, "Open");
                HtmlEditor editor = FormTestHelper.Editor(form);
                // Typing lands ahead of the loaded content, as the file check shows: "new" before
                // "<p>old</p>".
                FormTestHelper.Type(editor, "new");

                bool dialogShown = false;
                // Any file dialog this Save opens is closed and recorded, so the test neither
                // hangs nor misses it; the watch is disposed after the click.
                using (FormTestHelper.WhenShown(f => f.GetType().Name == "DialogForm", f => { dialogShown = true; f.Close(); }))
                {
                    FormTestHelper.ClickItem(form, "Save");
                }

                // A document opened from a file is saved back to that path without asking.
                Assert.False(dialogShown);
                Assert.Equal("new<p>old</p>", File.ReadAllText(path));
            });
        }

        [Fact]
        public void SaveAfterTheDocumentWindowWasClosedSavesANewDocumentThroughTheDialog()
        {
            FormTestHelper.WithMainForm(form =>
            {
                ((Form)FormTestHelper.Editor(form).Parent).Close();
                string path = Path.Combine(folder, "new.htm");
                ChooseFile(path, null);
                FormTestHelper.ClickItem(form, "Save");

                Assert.Equal("", File.ReadAllText(path));
                Assert.Equal("new.htm", ((Form)FormTestHelper.Editor(form).Parent).Text);
            });
        }

        [Fact]
        public void OpenSkipsAFileThatNoLongerExists()
        {
            FormTestHelper.WithMainForm(form =>
            {
                FormTestHelper.Type(FormTestHelper.Editor(form), "kept");
                string path = Path.Combine(folder, "gone.htm");
                File.WriteAllText(path, "<p>gone</p>");
                // The file is chosen in the dialog and then removed before the main window loads it.
                ChooseFile(path, () => File.Delete(path));
                OrbItem(form, "Open");

                // The main window keeps the old document when the chosen file is gone at load
                // time.
                Assert.Equal("kept", FormTestHelper.Editor(form).InnerHtml);
            });
        }

        [Fact]
        public void PrintShowsThePrintPreview()
        {
            FormTestHelper.WithMainForm(form =>
            {
                FormTestHelper.Type(FormTestHelper.Editor(form), "<p>printed text</p>");
                int pages = 0;
                FormTestHelper.WhenShown(f => f.Text == "Print preview", f =>
                {
                    // Each page of the preview is counted as one PictureBox; one short paragraph
                    // gives one.
                    pages = FormTestHelper.Controls(f).OfType<PictureBox>().Count();
                    f.Close();
                });
                OrbItem(form, "Print");

                Assert.Equal(1, pages);
            });
        }

        [Fact]
        public void PropertiesShowAndChangeTheDocumentProperties()
        {
            FormTestHelper.WithMainForm(form =>
            {
                FormTestHelper.WhenShown(f => f is Properties, f =>
                {
                    FormTestHelper.Named<TextBox>(f, "txtTitle").Text = "First";
                    FormTestHelper.Named<Button>(f, "btnOK").PerformClick();
                });
                OrbItem(form, "Properties");
                // On the starting document the title alone yields the whole source
                // "<title>First</title>".
                Assert.Equal("<title>First</title>", FormTestHelper.Editor(form).GetHtmlSource());

                // After New the dialog works on the new document.
                OrbItem(form, "New");
                HtmlEditor editor = FormTestHelper.Editor(form);
                // A full page with a yellow background lets the dialog's start values be checked:
                // #FFFF00 shows as "Yellow".
                FormTestHelper.Type(editor, "<html><head><title>Draft</title></head><body bgcolor=\"#FFFF00\"><p>x</p></body></html>");
                string shownTitle = null, shownBackColor = null;
                FormTestHelper.WhenShown(f => f is Properties, f =>
                {
                    shownTitle = FormTestHelper.Named<TextBox>(f, "txtTitle").Text;
                    shownBackColor = (string)FormTestHelper.Named<ComboBox>(f, "cboBackColor").SelectedItem;
                    FormTestHelper.Named<TextBox>(f, "txtTitle").Text = "Report";
                    FormTestHelper.Named<ComboBox>(f, "cboBackColor").SelectedItem = "White";
                    FormTestHelper.Named<ComboBox>(f, "cboTextColor").SelectedItem = "Navy";
                    FormTestHelper.Named<Button>(f, "btnOK").PerformClick();
                });
                OrbItem(form, "Properties");

                Assert.Equal("Draft", shownTitle);
                Assert.Equal("Yellow", shownBackColor);
                // White maps to #FFFFFF and Navy to #000080; the text attribute follows bgcolor,
                // and the title is replaced in place.
                Assert.Equal("<html><head><title>Report</title></head><body bgcolor=\"#FFFFFF\" text=\"#000080\"><p>x</p></body></html>", editor.GetHtmlSource());
            });
        }

        [Fact]
        public void DialogsClosedWithCancelChangeNothing()
        {
            FormTestHelper.WithMainForm(form =>
            {
                HtmlEditor editor = FormTestHelper.Editor(form);
                FormTestHelper.Type(editor, "<p>x</p>");
                FormTestHelper.WhenShown(f => f is Properties, f =>
                {
                    FormTestHelper.Named<TextBox>(f, "txtTitle").Text = "Report";
                    FormTestHelper.Named<ComboBox>(f, "cboBackColor").SelectedItem = "White";
                    FormTestHelper.Named<Button>(f, "btnCancel").PerformClick();
                });
                OrbItem(form, "Properties");
                FormTestHelper.SelectTab(form, "Insert");
                FormTestHelper.WhenShown(f => f is InsertTable, f => FormTestHelper.Named<Button>(f, "btnCancel").PerformClick());
                FormTestHelper.ClickItem(form, "Inset Table");

                // Neither the cancelled Properties dialog nor the cancelled table dialog alters
                // the source.
                Assert.Equal("<p>x</p>", editor.GetHtmlSource());
            });
        }

        [Fact]
        public void ExitClosesTheMainWindow()
        {
            FormTestHelper.WithMainForm(form =>
            {
                OrbItem(form, "Exit");

                // Exit disposes the main form itself.
                Assert.True(form.IsDisposed);
            });
        }

        // ---- Edit ----

        [Fact]
        public void UndoRedoAndPackedOperation()
        {
            FormTestHelper.WithMainForm(form =>
            {
                HtmlEditor editor = FormTestHelper.Editor(form);
                FormTestHelper.Type(editor, "a");
                FormTestHelper.Type(editor, "b");
                // "a" and "b" are typed as two steps, so one undo takes back only "b".
                FormTestHelper.ClickItem(form, "Undo Last Step");
                Assert.Equal("a", editor.InnerHtml);
                FormTestHelper.ClickItem(form, "Redo Last Step");
                Assert.Equal("ab", editor.InnerHtml);

                FormTestHelper.ClickItem(form, "Create Packed Operation");
                // After Create Packed Operation, one Undo takes back both typed steps at once and
                // one Redo brings both back.
                FormTestHelper.ClickItem(form, "Undo");
                Assert.Equal("", editor.InnerHtml);
                FormTestHelper.ClickItem(form, "Redo");
                Assert.Equal("ab", editor.InnerHtml);
            });
        }

        [Fact]
        public void CutCopyPasteAndPasteImageUseTheClipboard()
        {
            FormTestHelper.WithMainForm(form =>
            {
                HtmlEditor editor = FormTestHelper.Editor(form);
                FormTestHelper.Type(editor, "Hello world");
                // Trace: cutting 0..6 removes "Hello " and leaves "world". The caret at 5 pastes
                // it after, giving "worldHello ". Then "world" (0..5) is copied and pasted at 11,
                // the end of that 11-character text.
                FormTestHelper.Select(editor, 0, 6);
                FormTestHelper.ClickItem(form, "Cut");
                Assert.Equal("world", editor.InnerHtml);
                FormTestHelper.Select(editor, 5, 0);
                FormTestHelper.ClickItem(form, "Paste");
                Assert.Equal("worldHello ", editor.InnerHtml);
                FormTestHelper.Select(editor, 0, 5);
                FormTestHelper.ClickItem(form, "Copy");
                FormTestHelper.Select(editor, 11, 0);
                FormTestHelper.ClickItem(form, "Paste");
                Assert.Equal("worldHello world", editor.InnerHtml);

                string image = Path.Combine(folder, "dot.png");
                using (Bitmap dot = new Bitmap(1, 1))
                {
                    dot.Save(image);
                }
                // Paste Image reads a file path from the clipboard's text and inserts an img whose
                // src is that path, here at the start.
                Clipboard.SetText(image);
                FormTestHelper.Select(editor, 0, 0);
                FormTestHelper.ClickItem(form, "Paste Image");
                Assert.Equal("<img src=\"" + image + "\">worldHello world", editor.InnerHtml);
            });
        }

        [Fact]
        public void ViewSourceShowsTheHtmlSourceUntilUnchecked()
        {
            FormTestHelper.WithMainForm(form =>
            {
                HtmlEditor editor = FormTestHelper.Editor(form);
                FormTestHelper.Type(editor, "<p>one</p>");
                FormTestHelper.ClickItem(form, "View Source");
                // The source view is the one open form whose title starts with "Source"; Single
                // fails if it is missing or doubled.
                Form source = Application.OpenForms.Cast<Form>().Single(f => f.Text.StartsWith("Source"));
                TextBox text = FormTestHelper.Controls(source).OfType<TextBox>().Single();
                Assert.Equal("<p>one</p>", text.Text);
                FormTestHelper.Type(editor, "\n<p>two</p>");
                // The source view follows edits at once; the typed "\n" shows as
                // Environment.NewLine in the TextBox.
                Assert.Equal("<p>one</p>" + Environment.NewLine + "<p>two</p>", text.Text);

                // A second click on View Source unchecks it and disposes the view.
                FormTestHelper.ClickItem(form, "View Source");
                Assert.True(source.IsDisposed);

                // The source view goes with its document when New replaces it.
                FormTestHelper.ClickItem(form, "View Source");
                source = Application.OpenForms.Cast<Form>().Single(f => f.Text.StartsWith("Source"));
                FormTestHelper.ClickItem(form, "Create New File");
                Assert.True(source.IsDisposed);
                FormTestHelper.ClickItem(form, "View Source");
                // The reopened view shows the new, empty document.
                Assert.Equal("", FormTestHelper.Controls(Application.OpenForms.Cast<Form>().Single(f => f.Text.StartsWith("Source"))).OfType<TextBox>().Single().Text);
            });
        }

        [Fact]
        public void DesignModeTurnsEditingOnAndOff()
        {
            FormTestHelper.WithMainForm(form =>
            {
                HtmlEditor editor = FormTestHelper.Editor(form);
                RichTextBox box = FormTestHelper.Box(editor);
                // Each click toggles design mode, and the backing RichTextBox's ReadOnly follows
                // it inversely.
                FormTestHelper.ClickItem(form, "DesignMode");
                Assert.False(editor.DesignModeEnabled);
                Assert.True(box.ReadOnly);
                FormTestHelper.ClickItem(form, "DesignMode");
                Assert.True(editor.DesignModeEnabled);
                Assert.False(box.ReadOnly);
            });
        }

        [Fact]
        public void SearchAndReplaceFindReplaceAndReplaceAll()
        {
            FormTestHelper.WithMainForm(form =>
            {
                HtmlEditor editor = FormTestHelper.Editor(form);
                FormTestHelper.Type(editor, "cat dog Cat <b>cat</b>");
                // The caret starts at 0, so Find Next meets the first "cat" at the start.
                FormTestHelper.Select(editor, 0, 0);
                FormTestHelper.ClickItem(form, "Search");
                SearchReplace dialog = Application.OpenForms.OfType<SearchReplace>().Single();
                // Search opens the dialog without its replace box; Replace below shows the box on
                // this same dialog instance.
                Assert.False(FormTestHelper.Named<TextBox>(dialog, "txtReplace").Visible);
                FormTestHelper.Named<TextBox>(dialog, "txtFind").Text = "cat";
                FormTestHelper.Named<Button>(dialog, "btnFindNext").PerformClick();
                Assert.Equal("cat", editor.Selection.Text);

                FormTestHelper.ClickItem(form, "Replace");
                FormTestHelper.Named<TextBox>(dialog, "txtReplace").Text = "cow";
                FormTestHelper.Named<Button>(dialog, "btnReplace").PerformClick();
                // Replace swaps the selected "cat" for "cow" and selects the next match, "Cat", so
                // matching ignores case.
                Assert.Equal("cow dog Cat <b>cat</b>", editor.InnerHtml);
                Assert.Equal("Cat", editor.Selection.Text);
                FormTestHelper.Named<Button>(dialog, "btnReplaceAll").PerformClick();
                // Replace All changes the two matches left, "Cat" and the "cat" inside <b>, while
                // the b tag stays.
                Assert.Equal("cow dog cow <b>cow</b>", editor.InnerHtml);
                Assert.Equal("2 occurrence(s) replaced.", dialog.Status);
                FormTestHelper.Named<Button>(dialog, "btnFindNext").PerformClick();
                // With no "cat" left, Find Next reports it in Status.
                Assert.Equal("Cannot find \"cat\".", dialog.Status);
            });
        }

        [Fact]
        public void GlyphVariantsAndKindsAreSet()
        {
            FormTestHelper.WithMainForm(form =>
            {
                HtmlEditor editor = FormTestHelper.Editor(form);
                FormTestHelper.ClickItem(form, "Colored Glyphs");
                Assert.Equal(GlyphVariant.Colored, editor.GlyphVariant);
                FormTestHelper.ClickItem(form, "Standard Glyphs");
                Assert.Equal(GlyphVariant.Standard, editor.GlyphVariant);
                foreach (GlyphKind kind in new[] { GlyphKind.TableTags, GlyphKind.WordPara, GlyphKind.WordParaDivBr, GlyphKind.AlignedSite,
                    GlyphKind.ScriptTags, GlyphKind.CommandTags, GlyphKind.AreaTags, GlyphKind.AllTags, GlyphKind.None })
                {
                    // Each kind's item text is its enum name, so ToString finds the item.
                    FormTestHelper.ClickItem(form, kind.ToString());
                    Assert.Equal(kind, editor.GlyphKind);
                }
            });
        }

        // ---- Format ----

        [Fact]
        public void FontButtonsWrapTheSelection()
        {
            FormTestHelper.WithMainForm(form =>
            {
                HtmlEditor editor = FormTestHelper.Editor(form);
                FormTestHelper.Type(editor, "x");
                FormTestHelper.Select(editor, 0, 1);
                FormTestHelper.SelectTab(form, "Fromat");
                foreach (string button in new[] { "cmdButtonbold", "cmdButtonitalic", "cmdButtonunderline", "cmdButtonstrike", "cmdButtonSub", "cmdButtonSup" })
                {
                    // These buttons show no text, so ClickField finds them through the form's
                    // fields; the first one clicked ends up outermost in the expected nesting.
                    ClickField(form, button);
                }

                Assert.Equal("<b><i><u><strike><sub><sup>x</sup></sub></strike></u></i></b>", editor.InnerHtml);
            });
        }

        [Fact]
        public void FontFontColourAndBackgroundDialogsApplyTheChoice()
        {
            FormTestHelper.WithMainForm(form =>
            {
                HtmlEditor editor = FormTestHelper.Editor(form);
                FormTestHelper.Type(editor, "x");
                FormTestHelper.Select(editor, 0, 1);
                FormTestHelper.SelectTab(form, "Fromat");

                FormTestHelper.ClickItem(form, "Select Font");
                FontPicker fonts = Application.OpenForms.OfType<FontPicker>().Single();
                ListBox list = FormTestHelper.Named<ListBox>(fonts, "lstFonts");
                // Index 0 is used whatever fonts the machine has, and the assert reads the same
                // entry back.
                list.SelectedIndex = 0;
                FormTestHelper.Named<Button>(fonts, "btnApply").PerformClick();
                fonts.Close();
                Assert.Equal("<font face=\"" + list.Items[0] + "\">x</font>", editor.InnerHtml);

                FormTestHelper.ClickItem(form, "Font Picker");
                ColorPicker colours = Application.OpenForms.OfType<ColorPicker>().Single();
                // Swatch finds the color's button by its BackColor; red gives #FF0000, nested
                // inside the font face already set.
                Swatch(colours, Color.Red).PerformClick();
                colours.Close();
                Assert.Equal("<font face=\"" + list.Items[0] + "\"><font color=\"#FF0000\">x</font></font>", editor.InnerHtml);

                // This item is clicked by that exact text; its dialog sets the page background,
                // which lands on body as bgcolor #FFFF00.
                FormTestHelper.ClickItem(form, "ribbonColorChooser3");
                ColorSelector background = Application.OpenForms.OfType<ColorSelector>().Single();
                Swatch(background, Color.Yellow).PerformClick();
                background.Close();
                Assert.StartsWith("<body bgcolor=\"#FFFF00\"><font face=", editor.GetHtmlSource());
            });
        }

        [Fact]
        public void ParagraphAlignmentListsAndIndent()
        {
            FormTestHelper.WithMainForm(form =>
            {
                HtmlEditor editor = FormTestHelper.Editor(form);
                FormTestHelper.Type(editor, "<p>one</p>");
                // Source index 4 lies between "o" and "n" of "<p>one</p>", so the caret sits
                // inside the paragraph.
                FormTestHelper.Select(editor, 4, 0);
                FormTestHelper.SelectTab(form, "Fromat");
                foreach (string align in new[] { "Left", "Right", "Center", "Full" })
                {
                    FormTestHelper.ClickItem(form, align);
                }
                // Each alignment replaces the one before, so only Full's "justify" is left.
                Assert.Equal("<p align=\"justify\">one</p>", editor.InnerHtml);
                // UL turns the paragraph into a list item and OL switches the list type; Indent
                // then wraps the list in blockquote and Outdent removes it.
                FormTestHelper.ClickItem(form, "UL");
                Assert.Equal("<ul><li>one</li></ul>", editor.InnerHtml);
                FormTestHelper.ClickItem(form, "OL");
                Assert.Equal("<ol><li>one</li></ol>", editor.InnerHtml);
                FormTestHelper.ClickItem(form, "Indent");
                Assert.Equal("<blockquote><ol><li>one</li></ol></blockquote>", editor.InnerHtml);
                FormTestHelper.ClickItem(form, "Outdent");
                Assert.Equal("<ol><li>one</li></ol>", editor.InnerHtml);
            });
        }

        // ---- Insert ----

        [Fact]
        public void HeadingsPreCodeAndRemoveFormat()
        {
            FormTestHelper.WithMainForm(form =>
            {
                HtmlEditor editor = FormTestHelper.Editor(form);
                FormTestHelper.Type(editor, "title");
                // Index 2 lies inside "title"; each heading level replaces the previous block, so
                // one tag wraps the text at each check.
                FormTestHelper.Select(editor, 2, 0);
                FormTestHelper.SelectTab(form, "Insert");
                for (int level = 1; level <= 6; level++)
                {
                    FormTestHelper.ClickItem(form, "Heading" + level);
                    Assert.Equal("<h" + level + ">title</h" + level + ">", editor.InnerHtml);
                }
                FormTestHelper.ClickItem(form, "PRE Element (Block)");
                Assert.Equal("<pre>title</pre>", editor.InnerHtml);
                FormTestHelper.ClickItem(form, "Remove Block Format");
                Assert.Equal("title", editor.InnerHtml);

                FormTestHelper.Select(editor, 0, 5);
                FormTestHelper.ClickItem(form, "CODE Element (Inline)");
                Assert.Equal("<code>title</code>", editor.InnerHtml);
                // Index 8 is inside the text after "<code>" (six characters), so the caret is in
                // the code element that Remove Inline Format strips.
                FormTestHelper.Select(editor, 8, 0);
                FormTestHelper.ClickItem(form, "Remove Inline Format");
                Assert.Equal("title", editor.InnerHtml);
            });
        }

        [Fact]
        public void InsertTableTakesTheDialogValuesCutsTheBorderToAWholeNumberAndKeepsThem()
        {
            FormTestHelper.WithMainForm(form =>
            {
                HtmlEditor editor = FormTestHelper.Editor(form);
                FormTestHelper.SelectTab(form, "Insert");
                FormTestHelper.WhenShown(f => f is InsertTable, f =>
                {
                    FormTestHelper.Named<NumericUpDown>(f, "numRows").Value = 2;
                    FormTestHelper.Named<NumericUpDown>(f, "numColumns").Value = 3;
                    // 2.7 is expected as border "2", cut rather than rounded to 3, while the
                    // dialog keeps 2.7 for its next showing.
                    FormTestHelper.Named<NumericUpDown>(f, "numBorderWidth").Value = 2.7m;
                    FormTestHelper.Named<NumericUpDown>(f, "numCellPadding").Value = 4;
                    FormTestHelper.Named<NumericUpDown>(f, "numCellSpacing").Value = 5;
                    FormTestHelper.Named<Button>(f, "btnOK").PerformClick();
                });
                FormTestHelper.ClickItem(form, "Inset Table");
                Assert.Equal("<table border=\"2\" cellpadding=\"4\" cellspacing=\"5\">\n<tr><td></td><td></td><td></td></tr>\n<tr><td></td><td></td><td></td></tr>\n</table>",
                    editor.InnerHtml);

                decimal keptBorder = 0;
                FormTestHelper.WhenShown(f => f is InsertTable, f =>
                {
                    keptBorder = FormTestHelper.Named<NumericUpDown>(f, "numBorderWidth").Value;
                    FormTestHelper.Named<Button>(f, "btnOK").PerformClick();
                });
                FormTestHelper.ClickItem(form, "Inset Table");
                Assert.Equal(2.7m, keptBorder);
                // Splitting on the table's opening tag gives one more piece than there are tables,
                // so 2 means the second OK inserted an identical table.
                Assert.Equal(2, editor.InnerHtml.Split(new[] { "<table border=\"2\" cellpadding=\"4\" cellspacing=\"5\">" }, StringSplitOptions.None).Length - 1);
            });
        }

        [Fact]
        public void TableCommandsEditTheTableAroundTheCaret()
        {
            FormTestHelper.WithMainForm(form =>
            {
                HtmlEditor editor = FormTestHelper.Editor(form);
                FormTestHelper.SelectTab(form, "Insert");
                string[][] cases =
                {
                    new[] { "Insert Row", "a", "a,b|_,_|c,d" },
                    new[] { "Add Column", "a", "a,_,b|c,_,d" },
                    new[] { "Delete Row", "c", "a,b" },
                    new[] { "Delete Column", "b", "a|c" },
                    new[] { "Merge Right", "a", "ab-2|c,d" },
                    new[] { "Merge Left", "b", "ab-2|c,d" },
                    new[] { "Merge Down", "a", "ac^2,b|d" },
                    new[] { "Merge Up", "c", "ac^2,b|d" },
                    new[] { "Merge Cells", "a", "ab-2|c,d" },
                    new[] { "Split Cell Horizontally", "a", "a,b^2|_|c,d" },
                    new[] { "Split Cell Vertically", "a", "a,_,b|c-2,d" },
                };
                foreach (string[] test in cases)
                {
                    // Selecting the whole source and typing the table replaces what the last case
                    // left, so every case starts from the same 2x2 grid.
                    FormTestHelper.Select(editor, 0, editor.GetHtmlSource().Length);
                    FormTestHelper.Type(editor, "<table>\n<tr><td>a</td><td>b</td></tr>\n<tr><td>c</td><td>d</td></tr>\n</table>");
                    // A cell's letter followed by "<" matches only the text inside its td, and the
                    // caret goes just before that letter.
                    int at = editor.GetHtmlSource().IndexOf(test[1] + "<");
                    // Merge Cells works on the cells the selection touches: here from a into b.
                    FormTestHelper.Select(editor, at, test[0] == "Merge Cells" ? 13 : 0);
                    FormTestHelper.ClickItem(form, test[0]);
                    // The command name in both strings makes a failing case name itself in the
                    // message; for example Insert Row on a gives "a,b|_,_|c,d", an empty row after
                    // row a.
                    Assert.Equal(test[0] + ": " + test[2], test[0] + ": " + Shape(editor));
                }
            });
        }

        [Fact]
        public void TableCommandsWorkOnGridPositionsInATableWithMergedCells()
        {
            FormTestHelper.WithMainForm(form =>
            {
                HtmlEditor editor = FormTestHelper.Editor(form);
                FormTestHelper.SelectTab(form, "Insert");
                // Each case: command:cell steps on a 3x3 table (rows a, b, c; columns 1, 2, 3), then the shape.
                string[][] cases =
                {
                    new[] { "Merge Down:a1", "Merge Up:b2", "a1b1^2,a2b2^2,a3|b3|c1,c2,c3" },
                    new[] { "Merge Right:a1", "Merge Up:b3", "a1a2-2,a3b3^2|b1,b2|c1,c2,c3" },
                    new[] { "Merge Right:a1", "Delete Column:b3", "a1a2-2|b1,b2|c1,c2" },
                    new[] { "Merge Down:a2", "Merge Left:b3", "a1,a2b2^2,a3|b1,b3|c1,c2,c3" },
                    new[] { "Merge Down:a1", "Insert Row:b1", "a1b1^3,a2,a3|_,_|b2,b3|c1,c2,c3" },
                    new[] { "Merge Down:a1", "Add Column:b3", "a1b1^2,a2,a3,_|b2,b3,_|c1,c2,c3,_" },
                    new[] { "Merge Down:a1", "Delete Row:a2", "a1b1,b2,b3|c1,c2,c3" },
                    new[] { "Merge Down:a1", "Split Cell Vertically:b2", "a1b1^2,a2-2,a3|b2,_,b3|c1,c2-2,c3" },
                };
                // Worked case: Merge Down on a1 gives a1b1 a rowspan of 2, and Merge Up on b2
                // joins it into a2, leaving b3 alone in row b: "a1b1^2,a2b2^2,a3|b3|c1,c2,c3".
                foreach (string[] test in cases)
                {
                    FormTestHelper.Select(editor, 0, editor.GetHtmlSource().Length);
                    FormTestHelper.Type(editor, "<table>\n<tr><td>a1</td><td>a2</td><td>a3</td></tr>\n<tr><td>b1</td><td>b2</td><td>b3</td></tr>\n<tr><td>c1</td><td>c2</td><td>c3</td></tr>\n</table>");
                    // Every element but the last is a step; the last is the expected shape.
                    string steps = string.Join(", ", test.Take(test.Length - 1));
                    foreach (string[] step in test.Take(test.Length - 1).Select(x => x.Split(':')))
                    {
                        // The caret position is searched again at each step, because earlier steps
                        // change the source.
                        FormTestHelper.Select(editor, editor.GetHtmlSource().IndexOf(step[1] + "<"), 0);
                        FormTestHelper.ClickItem(form, step[0]);
                    }
                    Assert.Equal(steps + ": " + test[test.Length - 1], steps + ": " + Shape(editor));
                }
            });
        }

        // ---- helpers ----

        /// <summary>Clicks an entry of the orb's menu.</summary>
        private static void OrbItem(MainFormXP form, string text)
        {
            // The orb is the one Button whose Tag is the orb drop-down; entries are matched by
            // their RibbonItem's Text, and Single throws on none or several.
            Button orb = FormTestHelper.Controls(form).OfType<Button>().Single(b => b.Tag is RibbonOrbDropDown);
            orb.ContextMenuStrip.Items.Cast<ToolStripItem>().Single(i => i.Tag is RibbonItem && ((RibbonItem)i.Tag).Text == text).PerformClick();
            // DoEvents lets work posted by the click, such as the ribbon's rebuild, run before the
            // test checks anything.
            FormTestHelper.DoEvents();
        }

        /// <summary>Clicks a shown ribbon item that has no text (found by the form's field that holds it).</summary>
        private static void ClickField(MainFormXP form, string field)
        {
            // Reflection reads a private instance field of the form; the Button taken is the one
            // whose Tag is that very object.
            object item = typeof(MainFormXP).GetField(field, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
            FormTestHelper.Controls(form).OfType<Button>().Single(b => b.Tag == item).PerformClick();
            FormTestHelper.DoEvents();
        }

        /// <summary>
        /// Fills the file name of the next open or save dialog, clicks its Open or Save button, then runs after.
        /// The dialog starts in the file's folder: Mono's dialogs start in the folder their config keeps,
        /// and one that is gone (or the desktop, when there is none) first shows a message that waits for an answer.
        /// </summary>
        private static void ChooseFile(string path, Action after)
        {
            // The config type is looked up by name in the WinForms assembly and called through
            // reflection; where that type is absent, GetType gives null and this line throws.
            typeof(Form).Assembly.GetType("System.Windows.Forms.MWFConfig").GetMethod("SetValue", BindingFlags.Static | BindingFlags.Public)
                .Invoke(null, new object[] { "FileDialog", "LastFolder", Path.GetDirectoryName(path) });
            FormTestHelper.WhenShown(f => f.GetType().Name == "DialogForm", f =>
            {
                // Only a plain ComboBox (not a subclass) in DropDown style is taken as the file
                // name box.
                FormTestHelper.Controls(f).OfType<ComboBox>().Single(c => c.GetType() == typeof(ComboBox) && c.DropDownStyle == ComboBoxStyle.DropDown).Text = path;
                // Only the visible Open or Save button is clicked; the after action then runs
                // inside the same handler.
                FormTestHelper.Controls(f).OfType<Button>().Single(b => b.Visible && (b.Text == "Open" || b.Text == "Save")).PerformClick();
                if (after != null)
                {
                    after();
                }
            });
        }

        private static Button Swatch(Form dialog, Color color)
        {
            // Colors compare by ToArgb, because Color equality also weighs the name, so Color.Red
            // would not equal a button color made from ARGB values.
            return FormTestHelper.Controls(dialog).OfType<Button>().Single(b => b.BackColor.ToArgb() == color.ToArgb());
        }

        /// <summary>The table's cells row by row ("|" between rows): text ("_" if empty), "-n" colspan, "^n" rowspan.</summary>
        private static string Shape(HtmlEditor editor)
        {
            // GetAttributeValue's default of 1 means a cell without colspan or rowspan adds
            // nothing; for example a merged "ab" cell spanning two columns reads "ab-2", and an
            // empty cell reads "_".
            return string.Join("|", editor.ParseDocument().DocumentNode.Descendants("tr").Select(row => string.Join(",",
                row.Elements("td").Select(cell => (cell.InnerText == "" ? "_" : cell.InnerText)
                    + (cell.GetAttributeValue("colspan", 1) > 1 ? "-" + cell.GetAttributeValue("colspan", 1) : "")
                    + (cell.GetAttributeValue("rowspan", 1) > 1 ? "^" + cell.GetAttributeValue("rowspan", 1) : "")))));
        }
    }
}
