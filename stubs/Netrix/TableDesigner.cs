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
        public readonly EditorCommand InsertTableRow = Command("InsertTableRow", (c, grid) =>
        {
            HtmlNode row = c.ParentNode;
            int r = grid.Row(c);
            // Cells that reach on past the caret's row grow over the new row; it gets cells for the other columns.
            List<HtmlNode> through = grid.Cells(r).Where(x => grid.Cell(r + 1, grid.Column(x)) == x).ToList();
            foreach (HtmlNode x in through) SetSpan(x, "rowspan", Span(x, "rowspan") + 1);
            row.ParentNode.InsertAfter(HtmlNode.CreateNode("<tr>" + string.Concat(Enumerable.Repeat("<td></td>", grid.Width - through.Sum(x => Span(x, "colspan")))) + "</tr>"), row);
            row.ParentNode.InsertAfter(row.OwnerDocument.CreateTextNode("\n"), row);
        });
        public readonly EditorCommand InsertTableColumn = Command("InsertTableColumn", (c, grid) =>
        {
            int last = grid.Column(c) + Span(c, "colspan") - 1;
            // A cell that reaches across the new column's place grows over it; every other row gets a new cell there.
            List<HtmlNode> across = grid.Rows.Select((r, i) => grid.Cell(i, last)).Where(x => x != null && x == grid.Cell(grid.Row(x), last + 1)).Distinct().ToList();
            foreach (HtmlNode x in across) SetSpan(x, "colspan", Span(x, "colspan") + 1);
            for (int i = 0; i < grid.Rows.Count; i++) if (!across.Contains(grid.Cell(i, last))) grid.Insert(NewCell(), i, last);
        });
        public readonly EditorCommand DeleteTableRow = Command("DeleteTableRow", (c, grid) =>
        {
            HtmlNode row = c.ParentNode;
            int r = grid.Row(c);
            // Cells from rows above lose the row; cells of this row that reach further move down to the next row.
            foreach (HtmlNode x in grid.Cells(r).Where(x => grid.Row(x) < r || grid.Cell(r + 1, grid.Column(x)) == x).ToList())
            {
                SetSpan(x, "rowspan", Span(x, "rowspan") - 1);
                if (x.ParentNode == row) { int column = grid.Column(x); x.Remove(); grid.Insert(x, r + 1, column - 1); }
            }
            HtmlNode gap = row.PreviousSibling;
            if (gap != null && gap.NodeType == HtmlNodeType.Text && gap.InnerHtml.Trim() == "") gap.Remove();
            row.Remove();
        });
        public readonly EditorCommand DeleteTableColumn = Command("DeleteTableColumn", (c, grid) =>
        {
            int first = grid.Column(c), count = Span(c, "colspan");
            // Every cell over the caret cell's columns loses them; one that has no other column goes.
            foreach (HtmlNode x in grid.Rows.SelectMany((r, i) => Enumerable.Range(first, count).Select(j => grid.Cell(i, j))).Where(x => x != null).Distinct().ToList())
            {
                int column = grid.Column(x), span = Span(x, "colspan");
                int kept = span - (Math.Min(column + span, first + count) - Math.Max(column, first));
                if (kept > 0) SetSpan(x, "colspan", kept); else x.Remove();
            }
        });
        public readonly EditorCommand MergeRight = Command("MergeRight", (c, grid) => Merge(c, grid.Cell(grid.Row(c), grid.Column(c) + Span(c, "colspan")), "colspan", grid));
        public readonly EditorCommand MergeLeft = Command("MergeLeft", (c, grid) => Merge(grid.Cell(grid.Row(c), grid.Column(c) - 1), c, "colspan", grid));
        public readonly EditorCommand MergeDown = Command("MergeDown", (c, grid) => Merge(c, grid.Cell(grid.Row(c) + Span(c, "rowspan"), grid.Column(c)), "rowspan", grid));
        public readonly EditorCommand MergeUp = Command("MergeUp", (c, grid) => Merge(grid.Cell(grid.Row(c) - 1, grid.Column(c)), c, "rowspan", grid));
        /// <summary>Merges the cells of the caret's row that the selection touches into the first of them.</summary>
        public readonly EditorCommand MergeCells = new EditorCommand("MergeCells", editor => Edit(editor, (c, grid) =>
        {
            int end = editor.SelStart + editor.SelLength;
            foreach (HtmlNode next in Cells(c.ParentNode).Where(x => x.OuterStartIndex > c.OuterStartIndex && x.OuterStartIndex < end).ToList()) Merge(c, next, "colspan", grid);
        }));
        /// <summary>Splits the cell into a left and a right cell.</summary>
        public readonly EditorCommand SplitVertical = Command("SplitVertical", (c, grid) =>
        {
            int span = Span(c, "colspan"), column = grid.Column(c);
            if (span == 1)
                foreach (HtmlNode x in grid.Rows.Select((r, i) => grid.Cell(i, column)).Where(x => x != null && x != c).Distinct().ToList()) SetSpan(x, "colspan", Span(x, "colspan") + 1);
            else SetSpan(c, "colspan", span - 1);
            HtmlNode cell = NewCell();
            SetSpan(cell, "rowspan", Span(c, "rowspan"));
            c.ParentNode.InsertAfter(cell, c);
        });
        /// <summary>Splits the cell into an upper and a lower cell.</summary>
        public readonly EditorCommand SplitHorizontal = Command("SplitHorizontal", (c, grid) =>
        {
            int span = Span(c, "rowspan"), r = grid.Row(c), column = grid.Column(c);
            HtmlNode row = c.ParentNode, cell = NewCell();
            SetSpan(cell, "colspan", Span(c, "colspan"));
            if (span == 1)
            {
                foreach (HtmlNode other in grid.Cells(r).Where(x => x != c)) SetSpan(other, "rowspan", Span(other, "rowspan") + 1);
                row.ParentNode.InsertAfter(HtmlNode.CreateNode("<tr></tr>"), row).AppendChild(cell);
                row.ParentNode.InsertAfter(row.OwnerDocument.CreateTextNode("\n"), row);
                return;
            }
            SetSpan(c, "rowspan", span - 1);
            grid.Insert(cell, Math.Min(r + span - 1, grid.Rows.Count - 1), column - 1);
        });

        static EditorCommand Command(string name, Action<HtmlNode, Grid> change)
        {
            return new EditorCommand(name, editor => Edit(editor, change));
        }

        /// <summary>Changes the parsed table around the caret's cell and writes it back over the old markup.</summary>
        static void Edit(HtmlEditor editor, Action<HtmlNode, Grid> change)
        {
            HtmlNode cell = editor.NodeAt(editor.ParseDocument(), editor.SelStart, n => n.Name == "td" || n.Name == "th");
            HtmlNode table = cell == null ? null : cell.Ancestors("table").FirstOrDefault();
            if (table == null) return;
            Place place = editor.PlaceOf(table);
            int start = place.Start, caret = editor.SelStart;
            change(cell, new Grid(table));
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

        /// <summary>
        /// Joins the second cell into the first (spans added, contents joined) when the two together
        /// make a rectangle: side by side with the same rows, or one above the other with the same columns.
        /// </summary>
        static void Merge(HtmlNode into, HtmlNode other, string span, Grid grid)
        {
            string across = span == "colspan" ? "rowspan" : "colspan";
            if (into == null || other == null || into == other || Span(into, across) != Span(other, across)) return;
            if (span == "colspan" ? grid.Row(into) != grid.Row(other) : grid.Column(into) != grid.Column(other)) return;
            SetSpan(into, span, Span(into, span) + Span(other, span));
            into.InnerHtml = into.InnerHtml + other.InnerHtml;
            other.Remove();
        }

        /// <summary>The table's grid: the cell that covers each row and column, as its colspan and rowspan place it.</summary>
        class Grid
        {
            public readonly List<HtmlNode> Rows;
            readonly List<List<HtmlNode>> at = new List<List<HtmlNode>>();

            public Grid(HtmlNode table)
            {
                Rows = TableCommands.Rows(table);
                foreach (HtmlNode row in Rows) at.Add(new List<HtmlNode>());
                for (int r = 0; r < Rows.Count; r++)
                {
                    int column = 0;
                    foreach (HtmlNode cell in TableCommands.Cells(Rows[r]))
                    {
                        while (Cell(r, column) != null) column++;
                        for (int i = r; i < Math.Min(r + Span(cell, "rowspan"), Rows.Count); i++)
                            for (int j = column; j < column + Span(cell, "colspan"); j++)
                            {
                                while (at[i].Count <= j) at[i].Add(null);
                                at[i][j] = cell;
                            }
                    }
                }
            }

            public int Width { get { return at.Count == 0 ? 0 : at.Max(r => r.Count); } }
            public HtmlNode Cell(int row, int column) { return row >= 0 && row < at.Count && column >= 0 && column < at[row].Count ? at[row][column] : null; }
            /// <summary>The cells that cover the row, left to right.</summary>
            public List<HtmlNode> Cells(int row) { return at[row].Where(x => x != null).Distinct().ToList(); }
            public int Row(HtmlNode cell) { return Rows.IndexOf(cell.ParentNode); }
            /// <summary>The first column the cell covers.</summary>
            public int Column(HtmlNode cell) { return at[Row(cell)].IndexOf(cell); }

            /// <summary>Puts a cell into the row's own cells, after those that begin at or left of the column.</summary>
            public void Insert(HtmlNode cell, int row, int column)
            {
                HtmlNode next = TableCommands.Cells(Rows[row]).FirstOrDefault(n => at[row].IndexOf(n) > column);
                if (next != null) Rows[row].InsertBefore(cell, next); else Rows[row].AppendChild(cell);
            }
        }
    }
}
