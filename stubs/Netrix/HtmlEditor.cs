// Stand-in for the HTML editing engine: the editor control. Its editing surface is a multi-line
// RichTextBox that holds the document's HTML text; every member acts on that text.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Printing;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using HtmlAgilityPack;
using HtmlDocument = HtmlAgilityPack.HtmlDocument;
using GarvaRex.Netrix.Events;
using GarvaRex.Netrix.PlugIns.SpellChecker;
using GarvaRex.Netrix.WebEditing;
using GarvaRex.Netrix.WebEditing.Elements;
using GarvaRex.Netrix.WebEditing.HighLighting;
using GarvaRex.Netrix.WebEditing.TextMarkup;

namespace GarvaRex.Netrix
{
    /// <summary>A command that a plug-in hands to HtmlEditor.InvokeCommand.</summary>
    public sealed class EditorCommand
    {
        internal readonly Action<HtmlEditor> Execute;
        internal EditorCommand(string name, Action<HtmlEditor> execute) { Name = name; Execute = execute; }
        public string Name { get; private set; }
        public override string ToString() { return Name; }
    }

    /// <summary>An element's place in the text: start, content start and end, end.</summary>
    internal struct Place { public int Start, InnerStart, InnerEnd, End; }

    public class HtmlEditor : UserControl
    {
        const int MaxUndo = 200;
        readonly RichTextBox box;
        readonly List<string> undo = new List<string>(), redo = new List<string>();
        readonly List<HighLightSegment> segments = new List<HighLightSegment>();
        readonly HashSet<string> eventTags = new HashSet<string>(StringComparer.OrdinalIgnoreCase);
        string lastText = "", fileName;
        int packMark, quiet;
        bool pendingReady, designMode = true, border3d = true;
        HtmlNode lastEventElement;
        PageSettings pageSettings;

        public HtmlEditor()
        {
            box = new MarkedTextBox { Dock = DockStyle.Fill, AcceptsTab = true, DetectUrls = false, HideSelection = false, BorderStyle = BorderStyle.Fixed3D };
            box.TextChanged += BoxTextChanged;
            box.SelectionChanged += BoxSelectionChanged;
            box.MouseUp += (s, e) => RaiseElementEvent("click", ElementAt(box.SelectionStart));
            box.LostFocus += (s, e) => OnLostFocus(e);
            Controls.Add(box);
            TextFormatting = new TextFormatting(this);
            TextSelector = new TextSelector(this);
            Selection = new Selection(this);
            Document = new EditorContent(this);
            Grid = new EditorGrid();
            Window = new EditorWindow();
            SpellChecker = new Speller(this);
            NewDocument();
        }

        // ---- events ----
        /// <summary>Raised (after the handle exists) once a document has been loaded.</summary>
        public event EventHandler ReadyStateComplete;
        /// <summary>Raised whenever the document's HTML changes.</summary>
        public event EventHandler ContentChanged;
        /// <summary>Raised when the user moves the caret or a command selects text.</summary>
        public event EventHandler SelectionChanged;
        /// <summary>Raised for elements whose tag was given to AttachElementEvents: "click", "focus" (caret enters), "blur" (caret leaves).</summary>
        public event EventHandler<ElementEventArgs> ElementEvent;

        public bool IsReady { get; private set; }

        // ---- parts ----
        public TextFormatting TextFormatting { get; private set; }
        public ITextSelector TextSelector { get; private set; }
        public Selection Selection { get; private set; }
        public EditorContent Document { get; private set; }
        public EditorGrid Grid { get; private set; }
        public EditorWindow Window { get; private set; }
        public Speller SpellChecker { get; private set; }

        // ---- engine settings with no effect on the text: kept, readable back ----
        /// <summary>False makes the document read-only (browse mode).</summary>
        public bool DesignModeEnabled { get { return designMode; } set { designMode = value; box.ReadOnly = !value; } }
        public bool AbsolutePositioningEnabled { get; set; }
        public bool MultipleSelectionEnabled { get; set; }
        public ZOrder ElementZOrder { get; set; }
        public GlyphVariant GlyphVariant { get; set; }
        public GlyphKind GlyphKind { get; set; }
        public bool ShowHorizontalRuler { get; set; }
        public bool ShowVerticalRuler { get; set; }
        public bool SnapEnabled { get; set; }
        public bool ScriptEnabled { get; set; }
        public bool IsFileBasedDocument { get; set; }
        public object ChangeManager { get; set; }
        public object Proxy { get; set; }
        /// <summary>The block SetHtmlFormat(Normal) makes: p or div.</summary>
        public BlockDefaultType BlockDefault { get; set; }
        public bool Border3d { get { return border3d; } set { border3d = value; box.BorderStyle = value ? BorderStyle.Fixed3D : BorderStyle.FixedSingle; } }

        // ---- document ----
        /// <summary>
        /// The body's inner HTML, or the whole text when there is no body tag. A whole document
        /// (with an html or body tag) given to it replaces the whole text.
        /// </summary>
        public string InnerHtml
        {
            get { HtmlNode body = Body(ParseDocument()); return body == null ? box.Text : Inner(body); }
            set
            {
                HtmlNode body = Body(ParseDocument());
                HtmlDocument given = new HtmlDocument();
                given.LoadHtml(value ?? "");
                bool whole = given.DocumentNode.Descendants().Any(n => n.Name == "html" || n.Name == "body");
                Place place = body == null || whole ? new Place { InnerEnd = box.Text.Length } : PlaceOf(body);
                Replace(place.InnerStart, place.InnerEnd - place.InnerStart, value);
            }
        }

        /// <summary>The document's text without tags, entities decoded.</summary>
        public string InnerText
        {
            get { HtmlDocument doc = ParseDocument(); return HtmlEntity.DeEntitize((Body(doc) ?? doc.DocumentNode).InnerText); }
        }

        /// <summary>The whole HTML text of the document (for a source view).</summary>
        public string GetHtmlSource() { return box.Text; }

        /// <summary>The text of the title element; setting it adds one (in the head, else the html element, else at the start) when there is none.</summary>
        public string DocumentTitle
        {
            get { HtmlNode title = ParseDocument().DocumentNode.Descendants("title").FirstOrDefault(); return title == null ? "" : HtmlEntity.DeEntitize(Inner(title)); }
            set
            {
                HtmlDocument doc = ParseDocument();
                string text = (value ?? "").Replace("&", "&amp;").Replace("<", "&lt;").Replace(">", "&gt;");
                HtmlNode title = doc.DocumentNode.Descendants("title").FirstOrDefault();
                if (title != null) { Place place = PlaceOf(title); Replace(place.InnerStart, place.InnerEnd - place.InnerStart, text); return; }
                HtmlNode parent = doc.DocumentNode.Descendants("head").FirstOrDefault() ?? doc.DocumentNode.Descendants("html").FirstOrDefault();
                Replace(parent == null ? 0 : PlaceOf(parent).InnerStart, 0, "<title>" + text + "</title>");
            }
        }

        /// <summary>The document parsed; the root is DocumentNode (for an outline of the elements).</summary>
        public HtmlDocument ParseDocument()
        {
            var doc = new HtmlDocument();
            doc.LoadHtml(box.Text);
            return doc;
        }

        public void LoadHtml(string html)
        {
            quiet++;
            box.Text = Normalize(html);
            quiet--;
            lastText = box.Text;
            undo.Clear(); redo.Clear(); packMark = 0;
            segments.Clear();
            box.Select(0, 0);
            OnContentChanged();
            IsReady = true;
            pendingReady = true;
            if (IsHandleCreated) BeginInvoke(new MethodInvoker(RaiseReady));
        }

        public void LoadFile(string path) { LoadHtml(File.ReadAllText(path)); fileName = path; }
        public void SaveFile() { File.WriteAllText(fileName, box.Text); }
        public void SaveFile(string path) { File.WriteAllText(path, box.Text); fileName = path; }
        public void NewDocument() { LoadHtml(""); fileName = null; }

        public Element GetBodyElement() { return new BodyElement(this); }

        public void InvokeCommand(EditorCommand command) { command.Execute(this); }

        /// <summary>Element events ("click", "focus", "blur") are raised for elements with this tag.</summary>
        public void AttachElementEvents(string tagName) { eventTags.Add(tagName); }

        // ---- editing ----
        public void Undo()
        {
            if (undo.Count == 0) return;
            redo.Add(box.Text);
            Restore(Pop(undo));
            packMark = Math.Min(packMark, undo.Count);
        }

        public void Redo()
        {
            if (redo.Count == 0) return;
            undo.Add(box.Text);
            Restore(Pop(redo));
        }

        /// <summary>Makes every step since the last packing (or the load) one undo step.</summary>
        public void PackUndoSteps()
        {
            if (undo.Count > packMark + 1) undo.RemoveRange(packMark + 1, undo.Count - packMark - 1);
            packMark = undo.Count;
        }

        public void Cut() { Copy(); Replace(box.SelectionStart, SelLength, ""); }
        public void Copy() { if (SelLength > 0) Clipboard.SetText(box.SelectedText); }
        public void Paste() { if (Clipboard.ContainsText()) Replace(box.SelectionStart, SelLength, Clipboard.GetText()); }

        /// <summary>
        /// Inserts the clipboard's image as an img element with the picture inline (data URI); when the
        /// clipboard holds the path of an image file instead (Mono's clipboard keeps no images), an img element for that file.
        /// </summary>
        public void PasteImage()
        {
            Image image = Clipboard.GetImage();
            string path = Clipboard.ContainsText() ? Clipboard.GetText().Trim() : "";
            if (image != null)
                using (var stream = new MemoryStream())
                {
                    image.Save(stream, System.Drawing.Imaging.ImageFormat.Png);
                    InsertElementAtCaret("<img src=\"data:image/png;base64," + Convert.ToBase64String(stream.ToArray()) + "\">");
                }
            else if (File.Exists(path)) InsertElementAtCaret("<img src=\"" + path + "\">");
        }

        /// <summary>Deletes the selection, or the character after the caret.</summary>
        public void Delete()
        {
            int start = box.SelectionStart, length = SelLength;
            if (length == 0 && start < box.Text.Length) length = 1;
            Replace(start, length, "");
        }

        /// <summary>Inserts markup, or an element given by its tag name ("hr"), at the caret.</summary>
        public void InsertElementAtCaret(string element)
        {
            element = element.Trim();
            Replace(box.SelectionStart, SelLength, element.StartsWith("<") ? element : "<" + element + ">");
        }

        /// <summary>Inserts text (encoded as HTML) at the caret.</summary>
        public void InsertTextAtCaret(string text)
        {
            Replace(box.SelectionStart, SelLength, text.Replace("&", "&amp;").Replace("<", "&lt;").Replace(">", "&gt;"));
        }

        /// <summary>Selects the next (or previous) occurrence outside the tags; false when there is none.</summary>
        public bool Find(string text, bool matchCase, bool wholeWord, bool backwards)
        {
            int at = FindIn(box.Text, text, backwards ? box.SelectionStart - 1 : box.SelectionStart + SelLength, matchCase, wholeWord, backwards);
            if (at >= 0) Select(at, text.Length);
            return at >= 0;
        }

        // ---- printing: the document's text ----
        /// <summary>Prints the text on the default printer (Mono throws InvalidPrinterException when none is installed).</summary>
        public void PrintImmediately()
        {
            using (var doc = new PrintDocument { DefaultPageSettings = PageSettings, DocumentName = fileName ?? "Document" })
            {
                string rest = null;
                doc.BeginPrint += (s, e) => rest = InnerText;
                doc.PrintPage += (s, e) => e.HasMorePages = (rest = PrintText(e.Graphics, e.MarginBounds, rest)).Length > 0;
                doc.Print();
            }
        }

        /// <summary>Shows the printed pages (drawn here, so no printer is needed) in a modal "Print preview" window with a Print button.</summary>
        public void PrintWithPreview()
        {
            bool printer = PrinterSettings.InstalledPrinters.Count > 0;
            Rectangle paper = printer ? PageSettings.Bounds : new Rectangle(0, 0, 850, 1100);
            Margins margins = printer ? PageSettings.Margins : new Margins(100, 100, 100, 100);
            Rectangle area = Rectangle.FromLTRB(margins.Left, margins.Top, paper.Width - margins.Right, paper.Height - margins.Bottom);
            var pages = new List<Bitmap>();
            string rest = InnerText;
            do
            {
                var page = new Bitmap(paper.Width, paper.Height);
                using (Graphics g = Graphics.FromImage(page)) { g.Clear(Color.White); rest = PrintText(g, area, rest); }
                pages.Add(page);
            } while (rest.Length > 0);
            using (var preview = new Form { Text = "Print preview", Width = paper.Width + 60, Height = 700, StartPosition = FormStartPosition.CenterParent })
            {
                var flow = new FlowLayoutPanel { Dock = DockStyle.Fill, AutoScroll = true, FlowDirection = FlowDirection.TopDown, WrapContents = false, BackColor = Color.Gray };
                foreach (Bitmap page in pages) flow.Controls.Add(new PictureBox { Image = page, SizeMode = PictureBoxSizeMode.AutoSize });
                var print = new Button { Text = "Print", Dock = DockStyle.Top };
                print.Click += (s, e) => PrintImmediately();
                preview.Controls.Add(flow);
                preview.Controls.Add(print);
                preview.ShowDialog(this);
            }
            pages.ForEach(p => p.Dispose());
        }

        public void PrintPageSetup()
        {
            using (var setup = new PageSetupDialog { PageSettings = PageSettings })
                setup.ShowDialog(this);
        }

        PageSettings PageSettings { get { return pageSettings ?? (pageSettings = new PageSettings()); } }

        /// <summary>Draws as much of the text as fits into the area; returns the rest ("" when nothing more fits).</summary>
        string PrintText(Graphics g, Rectangle area, string text)
        {
            int chars, lines;
            g.MeasureString(text, Font, area.Size, StringFormat.GenericTypographic, out chars, out lines);
            g.DrawString(text.Substring(0, chars), Font, Brushes.Black, area, StringFormat.GenericTypographic);
            return chars == 0 ? "" : text.Substring(chars);
        }

        // ---- control plumbing ----
        protected override void OnHandleCreated(EventArgs e)
        {
            base.OnHandleCreated(e);
            if (pendingReady) BeginInvoke(new MethodInvoker(RaiseReady));
        }

        protected override void OnBackColorChanged(EventArgs e) { base.OnBackColorChanged(e); box.BackColor = BackColor; }
        protected override void OnContextMenuChanged(EventArgs e) { base.OnContextMenuChanged(e); box.ContextMenu = ContextMenu; }
        protected override void OnGotFocus(EventArgs e) { base.OnGotFocus(e); box.Focus(); }

        void RaiseReady()
        {
            if (!pendingReady) return;
            pendingReady = false;
            if (ReadyStateComplete != null) ReadyStateComplete(this, EventArgs.Empty);
        }

        void OnContentChanged() { if (ContentChanged != null) ContentChanged(this, EventArgs.Empty); }

        void BoxTextChanged(object sender, EventArgs e)
        {
            if (quiet > 0) return;
            string before = lastText;
            PushUndo(before);
            lastText = box.Text;
            ShiftSegments(before, lastText);
            OnContentChanged();
        }

        void BoxSelectionChanged(object sender, EventArgs e)
        {
            if (quiet > 0) return;
            if (SelectionChanged != null) SelectionChanged(this, EventArgs.Empty);
            if (eventTags.Count == 0) return;
            HtmlNode element = ElementAt(box.SelectionStart);
            if (SameNode(element, lastEventElement)) return;
            RaiseElementEvent("blur", lastEventElement);
            RaiseElementEvent("focus", element);
            lastEventElement = element;
        }

        HtmlNode ElementAt(int position)
        {
            return eventTags.Count == 0 ? null : NodeAt(ParseDocument(), position, n => eventTags.Contains(n.Name));
        }

        static bool SameNode(HtmlNode a, HtmlNode b)
        {
            return a == null ? b == null : b != null && a.OuterStartIndex == b.OuterStartIndex && a.Name == b.Name;
        }

        void RaiseElementEvent(string name, HtmlNode element)
        {
            if (element != null && ElementEvent != null) ElementEvent(this, new ElementEventArgs(name, element));
        }

        // ---- helpers used by the parts ----
        internal string Html { get { return box.Text; } }
        internal int SelStart { get { return box.SelectionStart; } }
        // Mono's SelectionLength miscounts line ends; the selected text does not.
        internal int SelLength { get { return box.SelectedText.Length; } }
        internal string SelectedText { get { return box.SelectedText; } }
        internal void SelectAllText() { box.Select(0, box.TextLength); }
        internal void ScrollToCaret() { box.ScrollToCaret(); }

        internal void Select(int start, int length)
        {
            start = Math.Max(0, Math.Min(start, box.Text.Length));
            box.Select(start, Math.Max(0, Math.Min(length, box.Text.Length - start)));
        }

        /// <summary>Replaces a range of the text as one undo step; the caret goes after the new text (no SelectionChanged).</summary>
        internal void Replace(int start, int length, string text)
        {
            text = Normalize(text);
            string before = box.Text;
            quiet++;
            box.Select(start, length);
            box.SelectionColor = box.ForeColor;
            box.SelectionBackColor = box.BackColor;
            box.SelectionFont = box.Font;
            box.SelectedText = text;
            lastText = box.Text;
            PushUndo(before);
            ShiftSegments(before, lastText);
            Select(start + text.Length, 0);
            quiet--;
            OnContentChanged();
        }

        internal static HtmlNode Body(HtmlDocument doc) { return doc.DocumentNode.Descendants("body").FirstOrDefault(); }

        /// <summary>The innermost element around the position that matches.</summary>
        internal HtmlNode NodeAt(HtmlDocument doc, int position, Func<HtmlNode, bool> match)
        {
            return doc.DocumentNode.Descendants().LastOrDefault(n => n.NodeType == HtmlNodeType.Element && match(n)
                && n.OuterStartIndex < position && position < PlaceOf(n).End);
        }

        /// <summary>Where a parsed element lies in the text (the parser's lengths are unreliable for elements closed implicitly).</summary>
        internal Place PlaceOf(HtmlNode node)
        {
            var place = new Place { Start = node.OuterStartIndex };
            place.InnerStart = place.End = place.InnerEnd = box.Text.IndexOf('>', place.Start) + 1;
            if (HtmlNode.IsEmptyElement(node.Name)) return place;
            HtmlNode end = node.EndNode;
            if (end != null && end != node && end.OuterStartIndex >= 0) { place.InnerEnd = end.OuterStartIndex; place.End = place.InnerEnd + end.OuterLength; return place; }
            place.InnerEnd = place.End = node.NextSibling != null ? node.NextSibling.OuterStartIndex
                : node.ParentNode != null && node.ParentNode.NodeType == HtmlNodeType.Element ? PlaceOf(node.ParentNode).InnerEnd : box.Text.Length;
            return place;
        }

        /// <summary>An element's content as it stands in the text.</summary>
        internal string Inner(HtmlNode node)
        {
            Place place = PlaceOf(node);
            return box.Text.Substring(place.InnerStart, place.InnerEnd - place.InnerStart);
        }

        internal void Splice(HtmlNode node, string html)
        {
            Place place = PlaceOf(node);
            Replace(place.Start, place.End - place.Start, html);
        }

        /// <summary>Rewrites an element's start tag, the caret kept where it was in the text.</summary>
        internal void SetStartTag(HtmlNode node, string tag)
        {
            Place place = PlaceOf(node);
            int caret = box.SelectionStart, shift = tag.Length - (place.InnerStart - place.Start);
            Replace(place.Start, place.InnerStart - place.Start, tag);
            Select(caret > place.Start ? caret + shift : caret, 0);
        }

        /// <summary>Index of a match outside the tags, searching from a position forwards or backwards; -1 if none.</summary>
        internal static int FindIn(string text, string what, int from, bool matchCase, bool wholeWord, bool backwards)
        {
            if (string.IsNullOrEmpty(what)) return -1;
            StringComparison how = matchCase ? StringComparison.Ordinal : StringComparison.OrdinalIgnoreCase;
            while (true)
            {
                if (backwards ? from < 0 : from > text.Length) return -1;
                int at = backwards ? text.LastIndexOf(what, Math.Min(from + what.Length - 1, text.Length - 1), how) : text.IndexOf(what, from, how);
                if (at < 0) return -1;
                bool inTag = text.LastIndexOf('<', at) > (at == 0 ? -1 : text.LastIndexOf('>', at - 1));
                bool word = !wholeWord || ((at == 0 || !char.IsLetterOrDigit(text[at - 1])) && (at + what.Length == text.Length || !char.IsLetterOrDigit(text[at + what.Length])));
                if (!inTag && word) return at;
                from = backwards ? at - 1 : at + 1;
            }
        }

        // ---- marks (highlights and misspellings) shown in the text box ----
        internal void AddSegment(HighLightSegment segment) { segments.Add(segment); PaintSegment(segment); }

        internal void RemoveSegments(Func<HighLightSegment, bool> which)
        {
            List<HighLightSegment> gone = segments.Where(which).ToList();
            if (gone.Count == 0) return;
            segments.RemoveAll(s => gone.Contains(s));
            quiet++;
            int start = box.SelectionStart, length = SelLength;
            foreach (HighLightSegment s in gone) Format(s.Start, s.Length, box.ForeColor, box.BackColor, false);
            foreach (HighLightSegment s in segments) Format(s.Start, s.Length, s.Fore(box.ForeColor), s.Back(box.BackColor), s.Underline);
            box.Select(start, length);
            quiet--;
        }

        void PaintSegment(HighLightSegment s)
        {
            quiet++;
            int start = box.SelectionStart, length = SelLength;
            Format(s.Start, s.Length, s.Fore(box.ForeColor), s.Back(box.BackColor), s.Underline);
            box.Select(start, length);
            quiet--;
        }

        void Format(int start, int length, Color fore, Color back, bool underline)
        {
            if (start < 0 || start + length > box.Text.Length) return;
            box.Select(start, length);
            box.SelectionColor = fore;
            box.SelectionBackColor = back;
            box.SelectionFont = new Font(box.Font, underline ? FontStyle.Underline : FontStyle.Regular);
            box.Invalidate();
        }

        /// <summary>
        /// The text box: Mono's RichTextBox paints neither a text background nor an underline, so after
        /// each paint the marks' backgrounds (with their text) and underlines are painted over it.
        /// </summary>
        sealed class MarkedTextBox : RichTextBox
        {
            protected override void WndProc(ref Message m)
            {
                base.WndProc(ref m);
                HtmlEditor editor = Parent as HtmlEditor;
                if (m.Msg == 0x000F && editor != null && editor.segments.Count > 0) editor.PaintMarks();
            }
        }

        void PaintMarks()
        {
            using (Graphics g = box.CreateGraphics())
            using (var format = new StringFormat(StringFormat.GenericTypographic))
            {
                string text = box.Text;
                format.FormatFlags |= StringFormatFlags.MeasureTrailingSpaces;
                foreach (HighLightSegment s in segments.Where(s => s.Start + s.Length <= text.Length))
                    for (int start = s.Start, end; start < s.Start + s.Length; start = end + 1)
                    {
                        end = text.IndexOf('\n', start, s.Start + s.Length - start);
                        if (end < 0) end = s.Start + s.Length;
                        string piece = text.Substring(start, end - start);
                        Point at = box.GetPositionFromCharIndex(start);
                        var area = new RectangleF(at.X, at.Y, g.MeasureString(piece, box.Font, PointF.Empty, format).Width, box.Font.Height);
                        Color fore = s.Fore(box.ForeColor), back = s.Back(Color.Empty);
                        if (!back.IsEmpty)
                        {
                            using (var brush = new SolidBrush(back)) g.FillRectangle(brush, area);
                            using (var brush = new SolidBrush(fore)) g.DrawString(piece, box.Font, brush, area.Location, format);
                        }
                        if (s.Underline) using (var pen = new Pen(fore)) g.DrawLine(pen, area.Left, area.Bottom - 1, area.Right, area.Bottom - 1);
                    }
            }
        }

        /// <summary>Keeps the marks on their words when text is inserted or removed elsewhere; new text is unmarked.</summary>
        void ShiftSegments(string before, string after)
        {
            if (segments.Count == 0) return;
            int prefix = 0, suffix = 0;
            while (prefix < before.Length && prefix < after.Length && before[prefix] == after[prefix]) prefix++;
            while (suffix < before.Length - prefix && suffix < after.Length - prefix && before[before.Length - 1 - suffix] == after[after.Length - 1 - suffix]) suffix++;
            int changedEnd = before.Length - suffix, delta = after.Length - before.Length;
            segments.RemoveAll(s => s.Start < changedEnd && s.Start + s.Length > prefix);
            foreach (HighLightSegment s in segments.Where(s => s.Start >= changedEnd)) s.Start += delta;
            if (changedEnd + delta <= prefix) return;
            quiet++;
            int start = box.SelectionStart, length = SelLength;
            Format(prefix, changedEnd + delta - prefix, box.ForeColor, box.BackColor, false);
            box.Select(start, length);
            quiet--;
        }

        // ---- undo ----
        void PushUndo(string before)
        {
            undo.Add(before);
            if (undo.Count > MaxUndo) { undo.RemoveAt(0); packMark = Math.Max(0, packMark - 1); }
            redo.Clear();
        }

        static string Pop(List<string> stack)
        {
            string text = stack[stack.Count - 1];
            stack.RemoveAt(stack.Count - 1);
            return text;
        }

        void Restore(string text)
        {
            string current = box.Text;
            int caret = 0;
            while (caret < text.Length && caret < current.Length && text[caret] == current[caret]) caret++;
            quiet++;
            box.Text = text;
            quiet--;
            lastText = box.Text;
            segments.Clear();
            Select(caret, 0);
            OnContentChanged();
        }

        static string Normalize(string text) { return (text ?? "").Replace("\r\n", "\n").Replace('\r', '\n'); }
    }
}
