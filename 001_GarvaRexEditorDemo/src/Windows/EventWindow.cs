/*
 * Records editor activity as lines in a list box, oldest first. SetEditor subscribes four editor
 * events, and each handler turns its event into one line that AddEvent appends and scrolls to.
 * Closing the form unsubscribes them through the same Detach that SetEditor calls first, so the
 * window never listens to one editor twice.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using GarvaRex.Netrix;
using GarvaRex.Netrix.Events;

namespace NetrixHtmlEditorDemo.Windows
{
    /// <summary>
    /// Lists the events the editor raises, the newest last: document changes, selection changes,
    /// loads, and the events of the element types attached with Attach Event.
    /// </summary>
    public partial class EventWindow : Form
    {
        private HtmlEditor editor;

        public EventWindow()
        {
            InitializeComponent();
            // It opens at the bottom left of the screen, over the document rather than over the ribbon.
            Rectangle area = Screen.PrimaryScreen.WorkingArea;
            // Height is read after InitializeComponent has set the size, and StartPosition is
            // Manual, so this position holds; e.g. a working area ending at y 1040 and a Height of
            // 330 put the top at 702.
            Location = new Point(area.Left + 8, area.Bottom - Height - 8);
        }

        public void SetEditor(HtmlEditor editor)
        {
            // Drops the handlers of an editor set earlier, so a second call does not leave two
            // editors feeding the list.
            Detach();
            this.editor = editor;
            editor.ContentChanged += new EventHandler(editor_ContentChanged);
            editor.SelectionChanged += new EventHandler(editor_SelectionChanged);
            editor.ReadyStateComplete += new EventHandler(editor_ReadyStateComplete);
            editor.ElementEvent += new EventHandler<ElementEventArgs>(editor_ElementEvent);
        }

        protected override void OnFormClosed(FormClosedEventArgs e)
        {
            // Without this the editor would keep the closed form's handlers and go on calling
            // AddEvent on it.
            Detach();
            base.OnFormClosed(e);
        }

        private void Detach()
        {
            if (editor != null)
            {
                editor.ContentChanged -= new EventHandler(editor_ContentChanged);
                editor.SelectionChanged -= new EventHandler(editor_SelectionChanged);
                editor.ReadyStateComplete -= new EventHandler(editor_ReadyStateComplete);
                editor.ElementEvent -= new EventHandler<ElementEventArgs>(editor_ElementEvent);
            }
        }

        void editor_ContentChanged(object sender, EventArgs e)
        {
            AddEvent("ContentChanged");
        }

        void editor_SelectionChanged(object sender, EventArgs e)
        {
            AddEvent("SelectionChanged");
        }

        void editor_ReadyStateComplete(object sender, EventArgs e)
        {
            AddEvent("ReadyStateComplete");
        }

        void editor_ElementEvent(object sender, ElementEventArgs e)
        {
            // An event named click on an img element becomes the line "click <img>".
            AddEvent(String.Format("{0} <{1}>", e.EventName, e.TagName));
        }

        private void AddEvent(string text)
        {
            listEvents.Items.Add(text);
            // With five entries TopIndex becomes 4, which scrolls the list so the newest entry is
            // in view.
            listEvents.TopIndex = listEvents.Items.Count - 1;
        }
    }
}
