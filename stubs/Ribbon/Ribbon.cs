// Stand-in for the Ribbon control library: a small working replacement built from ordinary
// WinForms controls. The Ribbon is a Control: a strip at its top holds the orb Button, the
// QuickAcessToolbar's item Buttons and one header Button per tab; below it the selected tab's
// panels are GroupBoxes (captioned with the panel's Text) holding one control per item.
//
// Finding what is shown (as a user would click it): every rendered control's Tag is what it shows.
// A tab header Button's Tag is its RibbonTab; the orb Button's Tag is the Ribbon's OrbDropDown;
// an item's Button (ComboBox for a RibbonComboBox, Panel for a RibbonItemGroup, Label for a
// RibbonSeparator) has the RibbonItem as Tag; a drop-down entry (a ToolStripItem in the Items of
// the Button's ContextMenuStrip; for the orb, of the orb Button's ContextMenuStrip) has its
// RibbonItem as Tag. To select a tab, PerformClick its header Button; to click an item,
// PerformClick its Button (a button with DropDownItems opens its ContextMenuStrip; PerformClick
// an entry there). The controls exist once the ribbon's handle is created (the form is shown);
// a tab's controls are made when it is chosen. Enabled/Checked/Color changes show at once; items
// added or re-texted while shown appear on the next turn of the message loop (Application.DoEvents).
using System.Collections.Generic;
using System.Drawing;

namespace System.Windows.Forms
{
    /// <summary>
    /// Keeps ordinary controls in step with a ribbon model. Adding a part calls Touch, which walks
    /// Owner links up to the Ribbon and calls MarkDirty. MarkDirty makes sure some tab is selected,
    /// then posts at most one Rebuild through BeginInvoke; the pending flag folds repeated changes
    /// into that one call. Before the handle exists nothing is posted, and OnHandleCreated builds
    /// the controls instead. Rebuild disposes the strip's controls and their menus, makes them
    /// anew, then lets RebuildBody do the same for the selected tab's panels. A property change
    /// calls Changed, which reapplies the part's state to its View through Apply. Only text or
    /// image changes also mark the ribbon dirty, and choosing a tab rebuilds just the body.
    /// </summary>
    public class Ribbon : Control, IRibbonNode
    {
        private readonly Panel strip = new Panel();
        private readonly Panel body = new Panel();
        private readonly List<ContextMenuStrip> menus = new List<ContextMenuStrip>();
        private readonly List<ContextMenuStrip> bodyMenus = new List<ContextMenuStrip>();
        private bool dirty = true;
        private bool pending;
        private bool minimized;
        private Image orbImage;

        public Ribbon()
        {
            Tabs = new RibbonCollection<RibbonTab>(this);
            OrbDropDown = new RibbonOrbDropDown();
            QuickAcessToolbar = new RibbonItemGroup();
            ((IRibbonNode)OrbDropDown).Owner = this;
            ((IRibbonNode)QuickAcessToolbar).Owner = this;
            Dock = DockStyle.Top;
            strip.Dock = DockStyle.Top;
            strip.Height = 28;
            body.Dock = DockStyle.Fill;
            body.AutoScroll = true;
            strip.ForeColor = body.ForeColor = SystemColors.ControlText;
            Controls.Add(body);
            Controls.Add(strip);
        }

        IRibbonNode IRibbonNode.Owner { get { return null; } set { } }
        object IRibbonNode.View { get { return null; } set { } }

        public event EventHandler ActiveTabChanged;

        public RibbonCollection<RibbonTab> Tabs { get; private set; }
        public RibbonOrbDropDown OrbDropDown { get; private set; }
        public RibbonItemGroup QuickAcessToolbar { get; private set; }
        public int TabSpacing { get; set; }

        public bool Minimized
        {
            get { return minimized; }
            set { minimized = value; MarkDirty(); }
        }

        public Image OrbImage
        {
            get { return orbImage; }
            set { orbImage = value; MarkDirty(); }
        }

        // Something was added to or removed from a part: the ribbon holding it shows it anew.
        internal static void Touch(IRibbonNode node)
        {
            while (node != null && !(node is Ribbon))
                node = node.Owner;
            if (node != null)
                ((Ribbon)node).MarkDirty();
        }

        // A property of a shown part changed: its control shows it now; text or images lay out anew.
        internal static void Changed(IRibbonNode node, bool relayout)
        {
            object view = node.View;
            Control control = view as Control;
            ToolStripItem entry = view as ToolStripItem;
            if ((control == null || control.IsDisposed) && (entry == null || entry.IsDisposed))
                return;
            Apply(node, view);
            if (relayout)
                Touch(node);
        }

        private void MarkDirty()
        {
            bool selected = false;
            foreach (RibbonTab tab in Tabs)
                selected |= tab.Selected;
            if (!selected && Tabs.Count > 0)
                Tabs[0].Selected = true;
            dirty = true;
            if (IsHandleCreated && !pending && !IsDisposed && !Disposing)
            {
                pending = true;
                BeginInvoke((MethodInvoker)delegate
                {
                    pending = false;
                    if (dirty && !IsDisposed)
                        Rebuild();
                });
            }
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                Clear(strip, menus);
                Clear(body, bodyMenus);
            }
            base.Dispose(disposing);
        }

        protected override void OnHandleCreated(EventArgs e)
        {
            base.OnHandleCreated(e);
            Rebuild();
        }

        private void Rebuild()
        {
            dirty = false;
            Clear(strip, menus);
            int x = 2;
            Button orb = new Button();
            orb.Tag = OrbDropDown;
            orb.Image = orbImage;
            orb.Text = orbImage == null ? "File" : "";
            orb.FlatStyle = FlatStyle.Flat;
            orb.ContextMenuStrip = NewMenu(menus, OrbDropDown.MenuItems);
            if (OrbDropDown.RecentItems.Count > 0)
            {
                orb.ContextMenuStrip.Items.Add(new ToolStripSeparator());
                Fill(orb.ContextMenuStrip.Items, OrbDropDown.RecentItems);
            }
            orb.Click += delegate { orb.ContextMenuStrip.Show(orb, 0, orb.Height); };
            Place(strip, orb, ref x, 8);
            foreach (RibbonItem item in QuickAcessToolbar.Items)
                Place(strip, Render(item, menus), ref x, 2);
            x += 8;
            foreach (RibbonTab tab in Tabs)
            {
                RibbonTab shown = tab;
                Button header = NewButton(shown);
                header.Click += delegate { Choose(shown); };
                Place(strip, header, ref x, TabSpacing);
            }
            strip.ResumeLayout();
            RebuildBody();
            PerformLayout();
        }

        private void Choose(RibbonTab chosen)
        {
            if (chosen.Selected)
                return;
            foreach (RibbonTab tab in Tabs)
            {
                tab.Selected = tab == chosen;
                Changed(tab, false);
            }
            RebuildBody();
            if (ActiveTabChanged != null)
                ActiveTabChanged(this, EventArgs.Empty);
        }

        private void RebuildBody()
        {
            Clear(body, bodyMenus);
            body.AutoScrollPosition = Point.Empty;
            body.Visible = !minimized;
            int x = 2;
            int height = Math.Max(Height - strip.Height - 18, 44);
            foreach (RibbonTab tab in Tabs)
            {
                if (!tab.Selected)
                    continue;
                foreach (RibbonPanel panel in tab.Panels)
                {
                    GroupBox box = new GroupBox();
                    box.Tag = panel;
                    ((IRibbonNode)panel).View = box;
                    Apply(panel, box);
                    int right = Arrange(box, panel.Items, 6, 18, height - 22, bodyMenus);
                    box.Size = new Size(Math.Max(right + 6, TextRenderer.MeasureText(panel.Text ?? "", Font).Width + 16), height);
                    Place(body, box, ref x, 4);
                }
            }
            body.ResumeLayout();
        }

        private static void Clear(Control host, List<ContextMenuStrip> owned)
        {
            host.SuspendLayout();
            for (int i = host.Controls.Count - 1; i >= 0; i--)
                host.Controls[i].Dispose();
            foreach (ContextMenuStrip menu in owned)
                menu.Dispose();
            owned.Clear();
        }

        private static void Place(Control host, Control control, ref int x, int gap)
        {
            control.Location = new Point(x, 2);
            host.Controls.Add(control);
            x += control.Width + gap;
        }

        // Lays items out in columns as high as the panel allows; a separator starts a new column.
        private int Arrange(Control host, IEnumerable<RibbonItem> items, int left, int top, int maxHeight, List<ContextMenuStrip> owned)
        {
            int x = left, y = top, column = 0;
            foreach (RibbonItem item in items)
            {
                Control control = Render(item, owned);
                bool separator = item is RibbonSeparator;
                if (separator || (y > top && y + control.Height > top + maxHeight))
                {
                    x += column + 2;
                    y = top;
                    column = 0;
                }
                control.Location = new Point(x, y);
                host.Controls.Add(control);
                if (separator)
                {
                    x += control.Width + 2;
                    continue;
                }
                y += control.Height + 1;
                column = Math.Max(column, control.Width);
            }
            return x + column;
        }

        private Control Render(RibbonItem item, List<ContextMenuStrip> owned)
        {
            RibbonButton button = item as RibbonButton;
            RibbonItemGroup group = item as RibbonItemGroup;
            RibbonComboBox combo = item as RibbonComboBox;
            if (button != null)
            {
                Button shown = NewButton(item);
                if (button.DropDownItems.Count > 0)
                    shown.ContextMenuStrip = NewMenu(owned, button.DropDownItems);
                shown.Click += delegate
                {
                    if (!shown.Enabled)
                        return;
                    bool dropDown = button.DropDownItems.Count > 0;
                    if (!dropDown || button.Style != RibbonButtonStyle.DropDown)
                        button.DoClick();
                    if (dropDown && shown.ContextMenuStrip != null && !shown.IsDisposed)
                        shown.ContextMenuStrip.Show(shown, 0, shown.Height);
                };
                return shown;
            }
            Control control = new Panel();
            Control view = control;
            if (group != null)
            {
                int x = 0, height = 22;
                foreach (RibbonItem part in group.Items)
                {
                    Control shownPart = Render(part, owned);
                    shownPart.Location = new Point(x, 0);
                    control.Controls.Add(shownPart);
                    x += shownPart.Width;
                    height = Math.Max(height, shownPart.Height);
                }
                control.Size = new Size(x, height);
            }
            else if (combo != null)
            {
                Label label = new Label();
                label.Text = item.Text;
                label.AutoSize = true;
                label.Location = new Point(0, 4);
                ComboBox box = new ComboBox();
                box.Location = new Point(TextRenderer.MeasureText(item.Text ?? "", Font).Width + 4, 0);
                box.Width = 120;
                box.TextChanged += delegate { combo.textBoxText = box.Text; };
                control.Size = new Size(box.Right, Math.Max(box.Height, 22));
                control.Controls.Add(label);
                control.Controls.Add(box);
                view = box;
            }
            else
            {
                control = view = new Label();
                control.Size = new Size(6, 22);
            }
            control.Tag = view.Tag = item;
            ((IRibbonNode)item).View = view;
            Apply(item, view);
            return control;
        }

        private Button NewButton(IRibbonNode node)
        {
            Button button = new Button();
            button.Tag = node;
            button.FlatStyle = FlatStyle.Flat;
            button.TextImageRelation = TextImageRelation.ImageBeforeText;
            button.UseMnemonic = false;
            node.View = button;
            Apply(node, button);
            Size text = TextRenderer.MeasureText(button.Text ?? "", Font);
            int width = text.Width + 12, height = text.Height + 6;
            if (button.Image != null)
            {
                width += button.Image.Width + 4;
                height = Math.Max(height, button.Image.Height + 6);
            }
            button.Size = new Size(width, Math.Max(height, 22));
            return button;
        }

        private ContextMenuStrip NewMenu(List<ContextMenuStrip> owned, IEnumerable<RibbonItem> items)
        {
            ContextMenuStrip menu = new ContextMenuStrip();
            owned.Add(menu);
            Fill(menu.Items, items);
            return menu;
        }

        private static void Fill(ToolStripItemCollection entries, IEnumerable<RibbonItem> items)
        {
            foreach (RibbonItem item in items)
            {
                ToolStripMenuItem entry = new ToolStripMenuItem();
                entry.Click += delegate { item.DoClick(); };
                entry.Tag = item;
                ((IRibbonNode)item).View = entry;
                Apply(item, entry);
                entries.Add(entry);
            }
        }

        // Shows a part's current state on its control or menu entry.
        private static void Apply(IRibbonNode node, object view)
        {
            RibbonItem item = node as RibbonItem;
            ToolStripItem entry = view as ToolStripItem;
            if (entry != null)
            {
                entry.Text = item.Text;
                entry.Image = ImageOf(item);
                entry.Enabled = item.Enabled;
                ToolStripMenuItem menuItem = entry as ToolStripMenuItem;
                if (menuItem != null)
                    menuItem.Checked = item.Checked;
                return;
            }
            Control control = (Control)view;
            RibbonTab tab = node as RibbonTab;
            RibbonPanel panel = node as RibbonPanel;
            if (tab != null)
            {
                control.Text = tab.Text;
                Mark((Button)control, tab.Selected);
            }
            else if (panel != null)
            {
                control.Text = panel.Text;
                control.Enabled = panel.Enabled;
            }
            else
            {
                control.Enabled = item.Enabled;
                Button button = control as Button;
                RibbonButton ribbonButton = item as RibbonButton;
                if (control is ComboBox && control.Text != (((RibbonComboBox)item).TextBoxText ?? ""))
                    control.Text = ((RibbonComboBox)item).TextBoxText ?? "";
                if (button != null)
                {
                    bool dropDown = ribbonButton != null && ribbonButton.DropDownItems.Count > 0;
                    button.Text = item.Text + (dropDown ? " \u25BC" : "");
                    button.Image = ImageOf(item);
                    Mark(button, item.Checked);
                }
            }
        }

        private static void Mark(Button button, bool on)
        {
            button.FlatAppearance.BorderSize = on ? 1 : 0;
            button.BackColor = on ? Color.LightSteelBlue : SystemColors.Control;
        }

        private static Image ImageOf(RibbonItem item)
        {
            RibbonButton button = item as RibbonButton;
            Image image = button != null && button.SmallImage != null ? button.SmallImage : item.Image;
            RibbonColorChooser chooser = item as RibbonColorChooser;
            if (chooser == null)
                return image;
            Bitmap swatch = new Bitmap(16, 16);
            using (Graphics g = Graphics.FromImage(swatch))
            {
                if (image != null)
                    g.DrawImage(image, 0, 0, 16, 12);
                using (Brush brush = new SolidBrush(chooser.Color))
                    g.FillRectangle(brush, 0, 12, 16, 4);
                g.DrawRectangle(Pens.Gray, 0, 12, 15, 3);
            }
            return swatch;
        }
    }
}
