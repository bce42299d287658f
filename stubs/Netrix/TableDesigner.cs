// Stand-in for the HTML editing engine: the table designer plug-in. Its commands (run through
// HtmlEditor.InvokeCommand) edit the table around the caret in the editor's HTML text; it raises
// TableBecomesActive/TableBecomesInactive when the caret enters or leaves a table.
using System;
using System.Collections.Generic;
using System.Linq;
using HtmlAgilityPack;
using GarvaRex.Netrix.WebEditing.Elements;

namespace GarvaRex.Netrix.TableDesigner
{
    public delegate void TableEventHandler(TableEventArgs e);

    public class TableEventArgs : EventArgs
    {
        public TableEventArgs(TableElement table) { Table = table; }
        public TableElement Table { get; private set; }
    }

    public class TableDesignerPlugin
    {
        static readonly TableCommands commands = new TableCommands();
        TableElement active;

        public TableDesignerPlugin(HtmlEditor editor)
        {
            editor.SelectionChanged += (s, e) => Follow(editor);
        }

        public event TableEventHandler TableBecomesActive;
        public event TableEventHandler TableBecomesInactive;

        public TableCommands Commands { get { return commands; } }

        void Follow(HtmlEditor editor)
        {
            string before = editor.Html.Substring(0, editor.SelStart).ToLowerInvariant();
            int open = before.Split(new[] { "<table" }, StringSplitOptions.None).Length, close = before.Split(new[] { "</table" }, StringSplitOptions.None).Length;
            TableElement table = null;
            if (open > close)
            {
                HtmlDocument doc = editor.ParseDocument();
                HtmlNode node = editor.NodeAt(doc, editor.SelStart, n => n.Name == "table");
                if (node != null) table = new TableElement(editor, doc.DocumentNode.Descendants("table").ToList().IndexOf(node));
            }
            if (table == null ? active == null : active != null && table.Index == active.Index) return;
            if (active != null && TableBecomesInactive != null) TableBecomesInactive(new TableEventArgs(active));
            active = table;
            if (active != null && TableBecomesActive != null) TableBecomesActive(new TableEventArgs(active));
        }
    }

    public class TableCommands
    {
        internal TableCommands() { }
        public readonly EditorCommand InsertTableRow = Command("InsertTableRow", (c, t) =>
        {
            HtmlNode row = c.ParentNode;
            row.ParentNode.InsertAfter(HtmlNode.CreateNode("<tr>" + string.Concat(Enumerable.Repeat("<td></td>", Cells(row).Sum(x => Span(x, "colspan")))) + "</tr>"), row);
            row.ParentNode.InsertAfter(row.OwnerDocument.CreateTextNode("\n"), row);
        });
        public readonly EditorCommand InsertTableColumn = Command("InsertTableColumn", (c, t) =>
        {
            int column = Cells(c.ParentNode).IndexOf(c);
            foreach (HtmlNode row in Rows(t))
            {
                List<HtmlNode> cells = Cells(row);
                if (column < cells.Count) row.InsertAfter(NewCell(), cells[column]); else row.AppendChild(NewCell());
            }
        });
        public readonly EditorCommand DeleteTableRow = Command("DeleteTableRow", (c, t) =>
        {
            HtmlNode gap = c.ParentNode.PreviousSibling;
            if (gap != null && gap.NodeType == HtmlNodeType.Text && gap.InnerHtml.Trim() == "") gap.Remove();
            c.ParentNode.Remove();
        });
        public readonly EditorCommand DeleteTableColumn = Command("DeleteTableColumn", (c, t) =>
        {
            int column = Cells(c.ParentNode).IndexOf(c);
            foreach (HtmlNode row in Rows(t)) { List<HtmlNode> cells = Cells(row); if (column < cells.Count) cells[column].Remove(); }
        });
        public readonly EditorCommand MergeRight = Command("MergeRight", (c, t) => Merge(c, Neighbour(c, 1), "colspan"));
        public readonly EditorCommand MergeLeft = Command("MergeLeft", (c, t) => Merge(Neighbour(c, -1), c, "colspan"));
        public readonly EditorCommand MergeDown = Command("MergeDown", (c, t) => Merge(c, Below(t, c, Span(c, "rowspan")), "rowspan"));
        public readonly EditorCommand MergeUp = Command("MergeUp", (c, t) => Merge(Below(t, c, -1), c, "rowspan"));
        /// <summary>Merges the cells of the caret's row that the selection touches into the first of them.</summary>
        public readonly EditorCommand MergeCells = new EditorCommand("MergeCells", editor => Edit(editor, (c, t) =>
        {
            int end = editor.SelStart + editor.SelLength;
            foreach (HtmlNode next in Cells(c.ParentNode).Where(x => x.OuterStartIndex > c.OuterStartIndex && x.OuterStartIndex < end).ToList()) Merge(c, next, "colspan");
        }));
        /// <summary>Splits the cell into a left and a right cell.</summary>
        public readonly EditorCommand SplitVertical = Command("SplitVertical", (c, t) =>
        {
            int span = Span(c, "colspan"), column = Cells(c.ParentNode).IndexOf(c);
            if (span == 1)
                foreach (HtmlNode row in Rows(t).Where(r => r != c.ParentNode)) { List<HtmlNode> cells = Cells(row); if (column < cells.Count) SetSpan(cells[column], "colspan", Span(cells[column], "colspan") + 1); }
            else SetSpan(c, "colspan", span - 1);
            c.ParentNode.InsertAfter(NewCell(), c);
        });
        /// <summary>Splits the cell into an upper and a lower cell.</summary>
        public readonly EditorCommand SplitHorizontal = Command("SplitHorizontal", (c, t) =>
        {
            int span = Span(c, "rowspan"), column = Cells(c.ParentNode).IndexOf(c);
            HtmlNode row = c.ParentNode;
            if (span == 1)
            {
                foreach (HtmlNode other in Cells(row).Where(x => x != c)) SetSpan(other, "rowspan", Span(other, "rowspan") + 1);
                row.ParentNode.InsertAfter(HtmlNode.CreateNode("<tr><td></td></tr>"), row);
                row.ParentNode.InsertAfter(row.OwnerDocument.CreateTextNode("\n"), row);
                return;
            }
            SetSpan(c, "rowspan", span - 1);
            List<HtmlNode> rows = Rows(t);
            HtmlNode target = rows[Math.Min(rows.IndexOf(row) + span - 1, rows.Count - 1)];
            List<HtmlNode> cells = Cells(target);
            if (column < cells.Count) target.InsertBefore(NewCell(), cells[column]); else target.AppendChild(NewCell());
        });

        static EditorCommand Command(string name, Action<HtmlNode, HtmlNode> change)
        {
            return new EditorCommand(name, editor => Edit(editor, change));
        }

        /// <summary>Changes the parsed table around the caret's cell and writes it back over the old markup.</summary>
        static void Edit(HtmlEditor editor, Action<HtmlNode, HtmlNode> change)
        {
            HtmlNode cell = editor.NodeAt(editor.ParseDocument(), editor.SelStart, n => n.Name == "td" || n.Name == "th");
            HtmlNode table = cell == null ? null : cell.Ancestors("table").FirstOrDefault();
            if (table == null) return;
            Place place = editor.PlaceOf(table);
            int start = place.Start, caret = editor.SelStart;
            change(cell, table);
            string html = Rows(table).Count == 0 ? "" : table.OuterHtml;
            editor.Replace(start, place.End - start, html);
            editor.Select(Math.Min(caret, start + html.Length), 0);
        }

        static List<HtmlNode> Rows(HtmlNode table) { return table.Descendants("tr").Where(r => r.Ancestors("table").First() == table).ToList(); }
        static List<HtmlNode> Cells(HtmlNode row) { return row.ChildNodes.Where(n => n.Name == "td" || n.Name == "th").ToList(); }
        static HtmlNode NewCell() { return HtmlNode.CreateNode("<td></td>"); }
        static int Span(HtmlNode cell, string name) { return Math.Max(1, cell.GetAttributeValue(name, 1)); }

        static void SetSpan(HtmlNode cell, string name, int value)
        {
            if (value > 1) cell.SetAttributeValue(name, value.ToString()); else cell.Attributes.Remove(name);
        }

        static HtmlNode Neighbour(HtmlNode cell, int step)
        {
            List<HtmlNode> cells = Cells(cell.ParentNode);
            int at = cells.IndexOf(cell) + step;
            return at >= 0 && at < cells.Count ? cells[at] : null;
        }

        /// <summary>The cell in the same column, rows rows down (negative: up).</summary>
        static HtmlNode Below(HtmlNode table, HtmlNode cell, int rows)
        {
            List<HtmlNode> all = Rows(table);
            int at = all.IndexOf(cell.ParentNode) + rows, column = Cells(cell.ParentNode).IndexOf(cell);
            if (at < 0 || at >= all.Count) return null;
            List<HtmlNode> cells = Cells(all[at]);
            return column < cells.Count ? cells[column] : null;
        }

        /// <summary>Joins the second cell into the first (spans added, contents joined).</summary>
        static void Merge(HtmlNode into, HtmlNode other, string span)
        {
            if (into == null || other == null) return;
            SetSpan(into, span, Span(into, span) + Span(other, span));
            into.InnerHtml = into.InnerHtml + other.InnerHtml;
            other.Remove();
        }
    }
}
