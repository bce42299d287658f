// Stand-in for the HTML editing engine: text formatting. Each member wraps the selection (or the
// block around the caret) in the matching HTML tags of the editor's text, or removes them.
using System;
using System.Drawing;
using System.Linq;
using System.Text.RegularExpressions;
using HtmlAgilityPack;
using GarvaRex.Netrix.WebEditing;

namespace GarvaRex.Netrix
{
    public enum HtmlFormat { Normal, Formatted, Address, Heading1, Heading2, Heading3, Heading4, Heading5, Heading6, NumberedList, BulletedList, MenuList, Paragraph, Header1 }
    public enum Alignment { Left, Center, Right, Justify }
    public enum BlockDefaultType { Paragraph, Div }

    public class TextFormatting
    {
        static readonly string[] Blocks = { "p", "div", "h1", "h2", "h3", "h4", "h5", "h6", "pre", "address" };
        static readonly string[] Lists = { "ol", "ul", "menu" };
        static readonly string[] Inline = { "b", "i", "u", "s", "strike", "sub", "sup", "font", "span", "code", "em", "strong", "tt" };
        static readonly Regex InlineTag = new Regex(@"</?(" + string.Join("|", Inline) + @")\b[^>]*>", RegexOptions.IgnoreCase);
        readonly HtmlEditor editor;
        string fontName;
        FontUnit fontSize;
        Color foreColor, backColor;

        internal TextFormatting(HtmlEditor editor) { this.editor = editor; }

        public void SelectAll() { editor.SelectAllText(); }
        public void ToggleBold() { ToggleInline("b"); }
        public void ToggleItalics() { ToggleInline("i"); }
        public void ToggleUnderline() { ToggleInline("u"); }
        public void ToggleStrikethrough() { ToggleInline("strike"); }
        public void ToggleSubscript() { ToggleInline("sub"); }
        public void ToggleSuperscript() { ToggleInline("sup"); }
        /// <summary>The CODE inline element.</summary>
        public void ToggleCode() { ToggleInline("code"); }

        public string FontName
        {
            get { return fontName; }
            set { fontName = value; Wrap("<font face=\"" + value + "\">", "</font>"); }
        }

        /// <summary>A size in points (the FontUnit members are 8 to 48 pt).</summary>
        public FontUnit FontSize
        {
            get { return fontSize; }
            set { fontSize = value; Wrap("<span style=\"font-size:" + (int)value + "pt\">", "</span>"); }
        }

        public Color ForeColor
        {
            get { return foreColor; }
            set { foreColor = value; Wrap("<font color=\"" + HtmlColor(value) + "\">", "</font>"); }
        }

        public Color BackColor
        {
            get { return backColor; }
            set { backColor = value; Wrap("<span style=\"background-color:" + HtmlColor(value) + "\">", "</span>"); }
        }

        /// <summary>Turns the block around the caret into the format, or wraps the selection (or line) in it.</summary>
        public void SetHtmlFormat(HtmlFormat format)
        {
            string tag = TagOf(format);
            HtmlDocument doc = editor.ParseDocument();
            if (Lists.Contains(tag))
            {
                HtmlNode list = At(doc, Lists);
                if (list != null) { Rename(list, tag); return; }
                HtmlNode block = At(doc, Blocks);
                string items = string.Concat((block != null ? editor.Inner(block) : Text(Target())).Split('\n').Where(l => l.Trim() != "").Select(l => "<li>" + l + "</li>"));
                Put(block != null ? Outer(block) : Target(), "<" + tag + ">" + items + "</" + tag + ">", tag.Length + 6);
                return;
            }
            HtmlNode current = At(doc, Blocks);
            if (current != null) Rename(current, tag);
            else Put(Target(), "<" + tag + ">", "</" + tag + ">");
        }

        /// <summary>The format of the block around the caret; Normal when there is none.</summary>
        public HtmlFormat GetHtmlFormat()
        {
            HtmlNode block = At(editor.ParseDocument(), Blocks.Concat(Lists).ToArray());
            switch (block == null ? "" : block.Name)
            {
                case "p": return HtmlFormat.Paragraph;
                case "pre": return HtmlFormat.Formatted;
                case "address": return HtmlFormat.Address;
                case "ol": return HtmlFormat.NumberedList;
                case "ul": return HtmlFormat.BulletedList;
                case "menu": return HtmlFormat.MenuList;
                case "h1": case "h2": case "h3": case "h4": case "h5": case "h6":
                    return HtmlFormat.Heading1 + (block.Name[1] - '1');
                default: return HtmlFormat.Normal;
            }
        }

        /// <summary>Sets the align attribute of the block around the caret, or wraps the selection in a div.</summary>
        public void SetAlignment(Alignment alignment)
        {
            string value = alignment.ToString().ToLowerInvariant();
            HtmlNode block = At(editor.ParseDocument(), Blocks);
            if (block == null) { Put(Target(), "<div align=\"" + value + "\">", "</div>"); return; }
            editor.SetStartTag(block, StartTag(block.Name, block, "align", value));
        }

        /// <summary>Wraps the block around the caret (or the selection) in a blockquote.</summary>
        public void Indent()
        {
            HtmlNode block = At(editor.ParseDocument(), Blocks.Concat(Lists).ToArray());
            Put(block != null ? Outer(block) : Target(), "<blockquote>", "</blockquote>");
        }

        /// <summary>Removes the innermost blockquote around the caret.</summary>
        public void UnIndent() { Unwrap(At(editor.ParseDocument(), new[] { "blockquote" })); }

        /// <summary>Removes the block element (p, div, h1-h6, pre, address) around the caret, keeping its content.</summary>
        public void RemoveBlockFormat() { Unwrap(At(editor.ParseDocument(), Blocks)); }

        /// <summary>Removes the inline tags (b, i, u, font, span...) inside the selection, or the one around the caret.</summary>
        public void RemoveInlineFormat()
        {
            int start = editor.SelStart, length = editor.SelLength;
            if (length == 0) { Unwrap(At(editor.ParseDocument(), Inline)); return; }
            string plain = InlineTag.Replace(editor.SelectedText, "");
            editor.Replace(start, length, plain);
            editor.Select(start, plain.Length);
        }

        // ---- helpers ----
        struct Range
        {
            public readonly int Start, Length;
            public Range(int start, int length) { Start = start; Length = length; }
        }

        string TagOf(HtmlFormat format)
        {
            switch (format)
            {
                case HtmlFormat.Normal: return editor.BlockDefault == BlockDefaultType.Div ? "div" : "p";
                case HtmlFormat.Formatted: return "pre";
                case HtmlFormat.Address: return "address";
                case HtmlFormat.NumberedList: return "ol";
                case HtmlFormat.BulletedList: return "ul";
                case HtmlFormat.MenuList: return "menu";
                case HtmlFormat.Paragraph: return "p";
                case HtmlFormat.Header1: return "h1";
                default: return "h" + (format - HtmlFormat.Heading1 + 1);
            }
        }

        HtmlNode At(HtmlDocument doc, string[] tags) { return editor.NodeAt(doc, editor.SelStart, n => tags.Contains(n.Name)); }

        /// <summary>The lines the selection (or the caret) is on.</summary>
        Range Target()
        {
            string text = editor.Html;
            int from = editor.SelStart, to = from + editor.SelLength;
            int start = from == 0 ? 0 : text.LastIndexOf('\n', from - 1) + 1, end = text.IndexOf('\n', to);
            if (end < 0) end = text.Length;
            return new Range(start, end - start);
        }

        Range Outer(HtmlNode node) { Place place = editor.PlaceOf(node); return new Range(place.Start, place.End - place.Start); }
        string Text(Range range) { return editor.Html.Substring(range.Start, range.Length); }
        void Put(Range range, string open, string close)
        {
            int start = editor.SelStart, length = editor.SelLength;
            editor.Replace(range.Start, range.Length, open + Text(range) + close);
            editor.Select(start + open.Length, length);
        }

        void Put(Range range, string html, int caretOffset)
        {
            editor.Replace(range.Start, range.Length, html);
            editor.Select(range.Start + caretOffset, 0);
        }

        void Wrap(string open, string close)
        {
            int start = editor.SelStart, length = editor.SelLength;
            editor.Replace(start, length, open + editor.SelectedText + close);
            editor.Select(start + open.Length, length);
        }

        void ToggleInline(string tag)
        {
            string text = editor.Html, open = "<" + tag + ">", close = "</" + tag + ">", selected = editor.SelectedText;
            int start = editor.SelStart, length = selected.Length;
            StringComparison ic = StringComparison.OrdinalIgnoreCase;
            if (start >= open.Length && string.Compare(text, start - open.Length, open, 0, open.Length, ic) == 0
                && string.Compare(text, start + length, close, 0, close.Length, ic) == 0)
            {
                editor.Replace(start - open.Length, length + open.Length + close.Length, selected);
                editor.Select(start - open.Length, length);
            }
            else if (length >= open.Length + close.Length && selected.StartsWith(open, ic) && selected.EndsWith(close, ic))
            {
                string inner = selected.Substring(open.Length, length - open.Length - close.Length);
                editor.Replace(start, length, inner);
                editor.Select(start, inner.Length);
            }
            else Wrap(open, close);
        }

        void Rename(HtmlNode node, string tag)
        {
            Place place = editor.PlaceOf(node);
            int caret = editor.SelStart - place.InnerStart;
            string open = StartTag(tag, node, null, null);
            editor.Splice(node, open + editor.Inner(node) + "</" + tag + ">");
            editor.Select(place.Start + open.Length + caret, 0);
        }

        void Unwrap(HtmlNode node)
        {
            if (node == null) return;
            Place place = editor.PlaceOf(node);
            int caret = editor.SelStart - place.InnerStart;
            editor.Splice(node, editor.Inner(node));
            editor.Select(place.Start + caret, 0);
        }

        /// <summary>A start tag with the node's attributes, one of them set to a new value.</summary>
        internal static string StartTag(string tag, HtmlNode node, string name, string value)
        {
            string attributes = string.Concat(node.Attributes.Where(a => a.Name != name).Select(a => " " + a.OriginalName + "=\"" + a.Value + "\""));
            return "<" + tag + attributes + (name == null ? "" : " " + name + "=\"" + value + "\"") + ">";
        }

        internal static string HtmlColor(Color color) { return string.Format("#{0:X2}{1:X2}{2:X2}", color.R, color.G, color.B); }
    }
}
