/*
 * Starts the demo's main form and checks its ribbon tab captions in order, that the editor sits in
 * a DocumentWindow docked as a document, and that typed text comes back unchanged from InnerHtml.
 */
using GarvaRex.EditorDemo;
using GarvaRex.Netrix;
using WeifenLuo.WinFormsUI.Docking;
using Xunit;

namespace GarvaRex.Tests
{
    [Collection(FormTestHelper.Collection)]
    public class EditorDemoStartTests
    {
        [Fact]
        public void MainFormShowsItsRibbonAndADocumentInWhichTypedTextBecomesTheHtml()
        {
            FormTestHelper.WithMainForm(form =>
            {
                Assert.Equal(new[] { "Edit", "Fromat", "Insert", "Display", "Control", "Text", "Styles", "HelpLine Options", "Spell Checker", "About Us" },
                    FormTestHelper.TabCaptions(form));

                HtmlEditor editor = FormTestHelper.Editor(form);
                // The cast throws, failing the test, if the editor's parent is not a
                // DocumentWindow.
                DocumentWindow window = (DocumentWindow)editor.Parent;
                Assert.Equal(DockState.Document, window.DockState);

                FormTestHelper.Type(editor, "Hello <b>world</b>");

                Assert.Equal("Hello <b>world</b>", editor.InnerHtml);
            });
        }
    }
}
