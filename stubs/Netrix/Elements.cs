// Stand-in for the HTML editing engine: document elements and the editor's document, grid and
// window parts. An element is found again in the editor's HTML text (by tag and position among
// the elements of that tag) each time; its attribute setters rewrite its markup there.
using System.Drawing;
using System.Linq;
using System.Text;
using HtmlAgilityPack;
using GarvaRex.Netrix.WebEditing.Elements;

namespace GarvaRex.Netrix.WebEditing
{
    public enum GridType { Dots, Lines, Pixels }
    public enum GlyphVariant { None, Standard, Colored }
    public enum GlyphKind { None, TableTags, WordPara, WordParaDivBr, AlignedSite, ScriptTags, CommandTags, AreaTags, AllTags }
    public enum ZOrder { None, Front, Back }
    /// <summary>Font sizes in points.</summary>
    public enum FontUnit { Smallest = 8, Small = 10, Medium = 12, Large = 14, Larger = 18, Larges = 24, Largest = 36, Huge = 48 }

    /// <summary>The editor's Document part.</summary>
    public class EditorContent
    {
        readonly HtmlEditor editor;
        internal EditorContent(HtmlEditor editor) { this.editor = editor; }

        /// <summary>Inserts a table at the caret (caption left out when empty) and returns it as a TableElement.</summary>
        public Element InsertTable(int rows, int columns, string caption, int border)
        {
            int caret = editor.SelStart;
            int index = editor.ParseDocument().DocumentNode.Descendants("table").Count(t => t.OuterStartIndex < caret);
            var html = new StringBuilder("<table border=\"" + border + "\">");
            if (!string.IsNullOrEmpty(caption)) html.Append("<caption>" + caption + "</caption>");
            for (int r = 0; r < rows; r++)
                html.Append("\n<tr>" + string.Concat(Enumerable.Repeat("<td></td>", columns)) + "</tr>");
            html.Append("\n</table>");
            editor.Replace(caret, editor.SelLength, html.ToString());
            editor.Select(editor.Html.IndexOf("<td>", caret) + 4, 0);
            return new TableElement(editor, index);
        }
    }

    /// <summary>The editor's grid settings (kept; the text box shows no grid).</summary>
    public class EditorGrid
    {
        public bool GridVisible { get; set; }
        public Color GridColor { get; set; }
        public GridType GridVisualisation { get; set; }
    }

    /// <summary>The editor's window: ScrollBy adds to ScrollOffset (x right, y down).</summary>
    public class EditorWindow
    {
        public Point ScrollOffset { get; private set; }
        public void ScrollBy(int x, int y) { ScrollOffset = new Point(ScrollOffset.X + x, ScrollOffset.Y + y); }
    }
}

namespace GarvaRex.Netrix.WebEditing.Elements
{
    public class Element
    {
        internal readonly HtmlEditor Editor;
        internal Element(HtmlEditor editor, string tagName, int index) { Editor = editor; TagName = tagName; Index = index; }

        internal int Index { get; private set; }

        public string TagName { get; private set; }

        public string GetAttribute(string name)
        {
            HtmlNode node = Find(Editor.ParseDocument());
            return node == null ? null : node.GetAttributeValue(name, null);
        }

        public void SetAttribute(string name, string value)
        {
            HtmlNode node = Find(Editor.ParseDocument());
            if (node != null) Editor.SetStartTag(node, TextFormatting.StartTag(node.Name, node, name, value));
        }

        internal HtmlNode Find(HtmlDocument doc) { return doc.DocumentNode.Descendants(TagName).ElementAtOrDefault(Index); }

        internal int GetInt(string name) { int value; return int.TryParse(GetAttribute(name), out value) ? value : 0; }
    }

    public class TableElement : Element
    {
        internal TableElement(HtmlEditor editor, int index) : base(editor, "table", index) { }
        public int cellPadding { get { return GetInt("cellpadding"); } set { SetAttribute("cellpadding", value.ToString()); } }
        public int cellSpacing { get { return GetInt("cellspacing"); } set { SetAttribute("cellspacing", value.ToString()); } }
        public int border { get { return GetInt("border"); } set { SetAttribute("border", value.ToString()); } }
    }

    public class BodyElement : Element
    {
        internal BodyElement(HtmlEditor editor) : base(editor, "body", 0) { }

        /// <summary>Sets an attribute of the body (a document always has one: without a body tag the text is wrapped in one).</summary>
        public new void SetAttribute(string name, string value)
        {
            if (Find(Editor.ParseDocument()) == null) Editor.Replace(0, Editor.Html.Length, "<body>" + Editor.Html + "</body>");
            base.SetAttribute(name, value);
        }

        /// <summary>The body's bgcolor; setting it on a document without a body tag wraps the text in one.</summary>
        public Color bgColor
        {
            get { string value = GetAttribute("bgcolor"); return string.IsNullOrEmpty(value) ? Color.Empty : ColorTranslator.FromHtml(value); }
            set { SetAttribute("bgcolor", TextFormatting.HtmlColor(value)); }
        }
    }
}
