// Stand-in for the HTML editing engine: text pointers. A pointer is a position in the editor's
// HTML text; words, sentences and paragraphs are found in that text, markup skipped.
using System;
using System.Text.RegularExpressions;
using HtmlAgilityPack;
using GarvaRex.Netrix.WebEditing.HighLighting;

namespace GarvaRex.Netrix.WebEditing.TextMarkup
{
    public enum MoveTextPointer { Next, Previous, WordStart, WordEnd, NextWordStart, SentenceStart, SentenceEnd, ParagraphStart, ParagraphEnd, DocumentStart, DocumentEnd }

    public interface ITextSelector
    {
        void ResetRangePointers();
        void MovePointersToCaret();
        void MoveFirstPointer(MoveTextPointer move);
        void MoveSecondPointer(MoveTextPointer move);
        void SelectPointerRange(bool scrollIntoView);
        string GetTextBetweenPointers();
        void SetTextBetweenPointers(string text);
        void SetHighLightStyle(HighLightStyle style);
        bool FindTextBetweenPointers(string text, bool matchCase, bool wholeWord, bool forward);
        IHighLightSegment HighLightRange();
        IHighLightSegment LastSegment { get; }
    }

    public class TextSelector : ITextSelector
    {
        static readonly Regex ParagraphBreak = new Regex(@"\n|<(p|div|h[1-6]|li|td|th|tr|br|pre|blockquote|address|ul|ol|table|body)\b[^>]*>|</(p|div|h[1-6]|li|td|th|pre|blockquote|address)>", RegexOptions.IgnoreCase);
        readonly HtmlEditor editor;
        int first, second;
        bool searching;
        HighLightStyle style = new HighLightStyle { TextBackgroundColor = new HighlightColor(System.Drawing.Color.Yellow, ColorType.TrueColor) };

        internal TextSelector(HtmlEditor editor) { this.editor = editor; }

        public IHighLightSegment LastSegment { get; private set; }

        public void ResetRangePointers() { first = second = 0; searching = false; }
        public void MovePointersToCaret() { first = second = editor.SelStart; searching = false; }
        public void MoveFirstPointer(MoveTextPointer move) { first = Move(first, move); searching = false; }
        public void MoveSecondPointer(MoveTextPointer move) { second = Move(second, move); searching = false; }

        public void SelectPointerRange(bool scrollIntoView)
        {
            editor.Select(Math.Min(first, second), Math.Abs(second - first));
            if (scrollIntoView) editor.ScrollToCaret();
        }

        public string GetTextBetweenPointers()
        {
            Clamp();
            return editor.Html.Substring(Math.Min(first, second), Math.Abs(second - first));
        }

        public void SetTextBetweenPointers(string text)
        {
            Clamp();
            int start = Math.Min(first, second);
            editor.Replace(start, Math.Abs(second - first), text);
            first = start;
            second = start + text.Length;
        }

        public void SetHighLightStyle(HighLightStyle style) { this.style = style; }

        /// <summary>
        /// Finds the next occurrence outside the tags and puts the pointers around it. A search run
        /// starts at the document's start (or end, backwards) and goes on from the last match; a miss
        /// ends the run.
        /// </summary>
        public bool FindTextBetweenPointers(string text, bool matchCase, bool wholeWord, bool forward)
        {
            string html = editor.Html;
            int from = searching ? (forward ? Math.Max(first, second) : Math.Min(first, second) - 1) : (forward ? 0 : html.Length);
            int at = HtmlEditor.FindIn(html, text, from, matchCase, wholeWord, !forward);
            searching = at >= 0;
            if (searching) { first = at; second = at + text.Length; }
            return searching;
        }

        /// <summary>Marks the text between the pointers in the current style.</summary>
        public IHighLightSegment HighLightRange()
        {
            Clamp();
            var segment = new HighLightSegment(editor, Math.Min(first, second), Math.Abs(second - first), style, this);
            editor.AddSegment(segment);
            return LastSegment = segment;
        }

        void Clamp()
        {
            int length = editor.Html.Length;
            first = Math.Max(0, Math.Min(first, length));
            second = Math.Max(0, Math.Min(second, length));
        }

        int Move(int position, MoveTextPointer move)
        {
            string text = editor.Html;
            int p = Math.Max(0, Math.Min(position, text.Length));
            switch (move)
            {
                case MoveTextPointer.Next:
                    if (p < text.Length && text[p] == '<') p = TagEnd(text, p);
                    return Math.Min(p + 1, text.Length);
                case MoveTextPointer.Previous:
                    if (p > 0 && text[p - 1] == '>') p = TagStart(text, p);
                    p = Math.Max(p - 1, 0);
                    while (p > 0 && text[p - 1] == '>') p = TagStart(text, p);
                    return p;
                case MoveTextPointer.WordStart:
                    while (p > 0 && IsWordChar(text[p - 1])) p--;
                    return p;
                case MoveTextPointer.WordEnd:
                    while (p < text.Length && IsWordChar(text[p])) p++;
                    return p;
                case MoveTextPointer.NextWordStart:
                    while (p < text.Length && IsWordChar(text[p])) p++;
                    while (p < text.Length && !IsWordChar(text[p])) p = text[p] == '<' ? TagEnd(text, p) + 1 : p + 1;
                    return Math.Min(p, text.Length);
                case MoveTextPointer.SentenceStart:
                    {
                        int start = Move(p, MoveTextPointer.ParagraphStart);
                        for (int i = p - 1; i > start; i--)
                            if (".!?".IndexOf(text[i - 1]) >= 0 && char.IsWhiteSpace(text[i])) { start = i; break; }
                        while (start < p && char.IsWhiteSpace(text[start])) start++;
                        return start;
                    }
                case MoveTextPointer.SentenceEnd:
                    {
                        int end = Move(p, MoveTextPointer.ParagraphEnd);
                        for (int i = p; i < end; i++)
                            if (".!?".IndexOf(text[i]) >= 0 && (i + 1 == text.Length || char.IsWhiteSpace(text[i + 1]) || text[i + 1] == '<')) return i;
                        return end;
                    }
                case MoveTextPointer.ParagraphStart:
                    {
                        int start = 0;
                        for (Match m = ParagraphBreak.Match(text); m.Success && m.Index + m.Length <= p; m = m.NextMatch()) start = m.Index + m.Length;
                        return start;
                    }
                case MoveTextPointer.ParagraphEnd:
                    {
                        for (Match m = ParagraphBreak.Match(text); m.Success; m = m.NextMatch())
                            if (m.Index >= p) return m.Index;
                        return text.Length;
                    }
                case MoveTextPointer.DocumentStart: return 0;
                default: return text.Length;
            }
        }

        static bool IsWordChar(char c) { return char.IsLetterOrDigit(c) || c == '_' || c == '\''; }
        static int TagEnd(string text, int p) { int end = text.IndexOf('>', p); return end < 0 ? text.Length - 1 : end; }
        static int TagStart(string text, int p) { int start = text.LastIndexOf('<', p - 1); return start < 0 ? p - 1 : start; }
    }

    /// <summary>The editor's current selection.</summary>
    public class Selection
    {
        readonly HtmlEditor editor;
        internal Selection(HtmlEditor editor) { this.editor = editor; }
        public bool HasTextSelection { get { return editor.SelLength > 0; } }
        /// <summary>The selected text without tags, entities decoded.</summary>
        public string Text { get { return HtmlEntity.DeEntitize(Regex.Replace(editor.SelectedText, "<[^>]*>", "")); } }
    }
}
