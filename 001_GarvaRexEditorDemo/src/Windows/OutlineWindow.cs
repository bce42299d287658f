/*
 * Mirrors the document's element tree in a tree view. SetEditor subscribes ContentChanged and
 * fills the tree at once, and every later change rebuilds the whole tree from a fresh parse of the
 * document. Closing the form removes the handler again.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using GarvaRex.Netrix;
using HtmlAgilityPack;

namespace NetrixHtmlEditorDemo.Windows
{
    /// <summary>
    /// Shows the tree of the document's elements; it follows the document as it changes.
    /// </summary>
    public partial class OutlineWindow : Form
    {
        private HtmlEditor editor;

        public OutlineWindow()
        {
            InitializeComponent();
            // It opens at the right of the screen, over the document rather than over the ribbon.
            Rectangle area = Screen.PrimaryScreen.WorkingArea;
            Location = new Point(area.Right - Width - 8, area.Top + area.Height / 4);
        }

        public void SetEditor(HtmlEditor editor)
        {
            Detach();
            this.editor = editor;
            editor.ContentChanged += new EventHandler(editor_ContentChanged);
            // Filled here so the tree shows the document before its first change arrives.
            FillTree();
        }

        protected override void OnFormClosed(FormClosedEventArgs e)
        {
            Detach();
            base.OnFormClosed(e);
        }

        private void Detach()
        {
            if (editor != null)
            {
                editor.ContentChanged -= new EventHandler(editor_ContentChanged);
            }
        }

        void editor_ContentChanged(object sender, EventArgs e)
        {
            FillTree();
        }

        private void FillTree()
        {
            // BeginUpdate holds back repainting while all nodes are cleared and added again;
            // EndUpdate then draws the finished tree once.
            treeOutline.BeginUpdate();
            treeOutline.Nodes.Clear();
            AddElements(treeOutline.Nodes, editor.ParseDocument().DocumentNode);
            treeOutline.ExpandAll();
            treeOutline.EndUpdate();
        }

        private static void AddElements(TreeNodeCollection nodes, HtmlNode parent)
        {
            foreach (HtmlNode child in parent.ChildNodes)
            {
                // Only element nodes become tree nodes, and text and comment nodes are skipped, so
                // "<p>Hi <b>x</b></p>" gives a p node with one b child.
                if (child.NodeType == HtmlNodeType.Element)
                {
                    TreeNode node = nodes.Add(child.Name);
                    // Each tree node keeps its HtmlNode in Tag, so a node can be traced back to
                    // the parsed element it came from.
                    node.Tag = child;
                    AddElements(node.Nodes, child);
                }
            }
        }
    }
}
