// Stand-in for the HTML editing engine under its second name (Comzept.Genesis.NetRix), as the mail
// client uses it: the same editor, and the enums it names, with the same values as the
// GarvaRex.Netrix ones (Visual Basic, Option Strict Off, converts one to the other by value).
namespace Comzept.Genesis.NetRix
{
    public class HtmlEditor : GarvaRex.Netrix.HtmlEditor { }

    public enum HtmlFormat { Normal, Formatted, Address, Heading1, Heading2, Heading3, Heading4, Heading5, Heading6, NumberedList, BulletedList, MenuList, Paragraph, Header1 }
    public enum Alignment { Left, Center, Right, Justify }
    public enum BlockDefaultType { Paragraph, Div }
}

namespace Comzept.Genesis.NetRix.WebEditing
{
    /// <summary>Font sizes in points.</summary>
    public enum FontUnit { Smallest = 8, Small = 10, Medium = 12, Large = 14, Larger = 18, Larges = 24, Largest = 36, Huge = 48 }
}

namespace Comzept.Genesis.NetRix.WebEditing.HighLighting
{
    public enum UnderlineStyle { None, Single, Words, Double, Dotted, SmallDotted, Thick, Wave, ThickDash }
}
