// Stand-in for the HTML editing engine: highlighting. A segment marks a range of the editor's text
// box in a style's colours (an underlined mark's text takes the line colour when no text colour is
// given).
using System.Drawing;

namespace GarvaRex.Netrix.WebEditing.HighLighting
{
    public enum ColorType { Auto, TrueColor }
    public enum UnderlineStyle { None, Single, Words, Double, Dotted, SmallDotted, Thick, Wave, ThickDash }

    public class HighlightColor
    {
        public HighlightColor(Color color, ColorType type) { Color = color; Type = type; }
        public Color Color { get; private set; }
        public ColorType Type { get; private set; }
    }

    public class HighLightStyle
    {
        public HighlightColor TextColor { get; set; }
        public HighlightColor TextBackgroundColor { get; set; }
        public HighlightColor LineColor { get; set; }
        public UnderlineStyle UnderlineStyle { get; set; }
    }

    public interface IHighLightSegment
    {
        int Start { get; }
        int Length { get; }
        void RemoveSegment();
    }

    public class HighLightSegment : IHighLightSegment
    {
        readonly HtmlEditor editor;
        readonly HighLightStyle style;

        internal HighLightSegment(HtmlEditor editor, int start, int length, HighLightStyle style, object owner)
        {
            this.editor = editor; this.style = style; Start = start; Length = length; Owner = owner;
        }

        public int Start { get; internal set; }
        public int Length { get; private set; }
        internal object Owner { get; private set; }

        public void RemoveSegment() { editor.RemoveSegments(s => s == this); }

        internal bool Underline { get { return style.UnderlineStyle != UnderlineStyle.None; } }
        internal Color Fore(Color plain) { return Pick(style.TextColor) ?? (Underline ? Pick(style.LineColor) : null) ?? plain; }
        internal Color Back(Color plain) { return Pick(style.TextBackgroundColor) ?? plain; }
        static Color? Pick(HighlightColor color) { return color == null || color.Type == ColorType.Auto || color.Color.IsEmpty ? (Color?)null : color.Color; }
    }
}
