// Stand-in for the HTML editing engine: element events, the help line plug-in, the code editor's
// syntax document, and the namespaces that callers import but take nothing from (each holds only
// an internal marker so that the import resolves).
using System;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using HtmlAgilityPack;

namespace GarvaRex.Netrix.Events
{
    /// <summary>An event of a document element (HtmlEditor.ElementEvent).</summary>
    public class ElementEventArgs : EventArgs
    {
        public ElementEventArgs(string eventName, HtmlNode element) { EventName = eventName; Element = element; }
        /// <summary>"click", "focus" or "blur".</summary>
        public string EventName { get; private set; }
        public HtmlNode Element { get; private set; }
        public string TagName { get { return Element.Name; } }
    }
}

namespace GarvaRex.Netrix.PlugIns.HelpLine
{
    /// <summary>A help line: its settings are kept (the text box draws no help lines).</summary>
    public class HelpLinePlugin
    {
        public HelpLinePlugin() { LineVisible = true; LineWidth = 1; LineColor = Color.Blue; }
        public bool LineVisible { get; set; }
        public int LineWidth { get; set; }
        public int X { get; set; }
        public int Y { get; set; }
        public Color LineColor { get; set; }
        public DashStyle LineDashStyle { get; set; }
        public bool SnapEnabled { get; set; }
        public bool SnapToGrid { get; set; }
    }
}

namespace GarvaRex.CodeEditor.CodeEditor.Syntax
{
    /// <summary>The text of a code editor, line by line, with its undo settings.</summary>
    public class SyntaxDocument : Component
    {
        public SyntaxDocument(IContainer container) { container.Add(this); Lines = new string[0]; }
        public string[] Lines { get; set; }
        public int MaxUndoBufferSize { get; set; }
        public bool Modified { get; set; }
        public int UndoStep { get; set; }
    }
}

namespace GarvaRex.Netrix.HtmlFormatter { internal static class NamespaceMarker { } }
namespace GarvaRex.Netrix.Plugin.HtmlFormatter { internal static class NamespaceMarker { } }
namespace GarvaRex.Netrix.Plugin.SpellChecker { internal static class NamespaceMarker { } }
namespace GarvaRex.Netrix.Plugin.TableDesigner { internal static class NamespaceMarker { } }
namespace GarvaRex.Netrix.PlugIns.HtmlFormatter { internal static class NamespaceMarker { } }
namespace GarvaRex.Netrix.Professional.Events { internal static class NamespaceMarker { } }
namespace GarvaRex.Netrix.Professional.Events.EventArguments { internal static class NamespaceMarker { } }
namespace GarvaRex.Netrix.Professional.HelpLine { internal static class NamespaceMarker { } }
namespace GarvaRex.Netrix.Professional.Layout { internal static class NamespaceMarker { } }
namespace GarvaRex.Netrix.Professional.SpellChecker { internal static class NamespaceMarker { } }
namespace GarvaRex.Netrix.Professional.UserInteraction { internal static class NamespaceMarker { } }
namespace GarvaRex.Netrix.SpellChecking { internal static class NamespaceMarker { } }
namespace GarvaRex.Netrix.TableEditing { internal static class NamespaceMarker { } }
namespace GarvaRex.Netrix.FileManagement { internal static class NamespaceMarker { } }
namespace GarvaRex.Netrix.UserInterface.Dialogs { internal static class NamespaceMarker { } }
namespace GarvaRex.Netrix.UserInterface.MessageBox { internal static class NamespaceMarker { } }
namespace GarvaRex.Netrix.WebEditing.Behaviors { internal static class NamespaceMarker { } }
namespace GarvaRex.Netrix.WebEditing.Enumerations { internal static class NamespaceMarker { } }
namespace GarvaRex.Netrix.WebEditing.Events { internal static class NamespaceMarker { } }
namespace GarvaRex.Netrix.WebEditing.Highlighter { internal static class NamespaceMarker { } }
namespace GarvaRex.Netrix.WebEditing.Interfaces { internal static class NamespaceMarker { } }
namespace GarvaRex.Netrix.WebEditing.Parsing { internal static class NamespaceMarker { } }
namespace GarvaRex.Netrix.WebEditing.Styles { internal static class NamespaceMarker { } }
namespace GarvaRex.Netrix.WebEditing.Usercontrol { internal static class NamespaceMarker { } }
namespace GarvaRex.CodeEditor.Demo { internal static class NamespaceMarker { } }
