// Stand-in for the Ribbon control library: the ribbon's parts (tabs, panels, items, collections),
// a small replacement whose items are shown by Ribbon (Ribbon.cs) with ordinary WinForms controls.
// Only the members the demo uses. Style-only properties are plain properties.
using System.Collections.ObjectModel;
using System.Drawing;

namespace System.Windows.Forms
{
    /// <summary>
    /// Holds the ribbon's model as a tree. Adding a part to a RibbonCollection sets the part's
    /// Owner to the node holding that collection and calls Ribbon.Touch, so the Ribbon above it
    /// rebuilds its controls. Setters of shown state (text, images, enabled, checked, color, combo
    /// text) store the value and call Ribbon.Changed, which updates the part's View only while it
    /// is shown. DoClick carries out a user's click for the rendered controls, toggling a
    /// CheckOnClick button before raising Click.
    /// </summary>
    public enum RibbonArrowDirection { Left, Down, Right }

    public enum RibbonElementSizeMode { Compact, Medium, Large }

    public enum RibbonButtonStyle { Normal, DropDown, SplitDropDown }

    public enum RibbonPanelFlowDirection { Right }

    // A part of a ribbon: knows what holds it and the control (or menu entry) that shows it.
    internal interface IRibbonNode
    {
        IRibbonNode Owner { get; set; }
        object View { get; set; }
    }

    public class RibbonCollection<T> : Collection<T> where T : class
    {
        private readonly IRibbonNode owner;

        internal RibbonCollection(IRibbonNode owner)
        {
            this.owner = owner;
        }

        public void AddRange(T[] items)
        {
            foreach (T item in items)
                Add(item);
        }

        protected override void InsertItem(int index, T item)
        {
            base.InsertItem(index, item);
            Adopt(item);
        }

        private void Adopt(T item)
        {
            IRibbonNode node = item as IRibbonNode;
            if (node != null)
                node.Owner = owner;
            Ribbon.Touch(owner);
        }
    }

    public class RibbonTab : IRibbonNode
    {
        private string text;

        public RibbonTab()
        {
            Panels = new RibbonCollection<RibbonPanel>(this);
        }

        IRibbonNode IRibbonNode.Owner { get; set; }
        object IRibbonNode.View { get; set; }

        public RibbonCollection<RibbonPanel> Panels { get; private set; }
        public object Tag { get; set; }
        public bool Selected { get; internal set; }

        public string Text
        {
            get { return text; }
            set { text = value; Ribbon.Changed(this, true); }
        }
    }

    public class RibbonPanel : IRibbonNode
    {
        private string text;
        private bool enabled = true;

        public RibbonPanel()
        {
            Items = new RibbonCollection<RibbonItem>(this);
        }

        IRibbonNode IRibbonNode.Owner { get; set; }
        object IRibbonNode.View { get; set; }

        public RibbonCollection<RibbonItem> Items { get; private set; }
        public object Tag { get; set; }
        public RibbonPanelFlowDirection FlowsTo { get; set; }

        public string Text
        {
            get { return text; }
            set { text = value; Ribbon.Changed(this, true); }
        }

        public bool Enabled
        {
            get { return enabled; }
            set { enabled = value; Ribbon.Changed(this, false); }
        }
    }

    public abstract class RibbonItem : IRibbonNode
    {
        private string text;
        private Image image;
        private bool enabled = true;
        private bool isChecked;

        IRibbonNode IRibbonNode.Owner { get; set; }
        object IRibbonNode.View { get; set; }

        public object Tag { get; set; }
        public string AltKey { get; set; }
        public string ToolTip { get; set; }
        public string ToolTipTitle { get; set; }
        public Image ToolTipImage { get; set; }
        public RibbonElementSizeMode MaxSizeMode { get; set; }
        public RibbonElementSizeMode MinSizeMode { get; set; }

        public event EventHandler Click;

        public string Text
        {
            get { return text; }
            set { text = value; Ribbon.Changed(this, true); }
        }

        public Image Image
        {
            get { return image; }
            set { image = value; Ribbon.Changed(this, true); }
        }

        public bool Enabled
        {
            get { return enabled; }
            set { enabled = value; Ribbon.Changed(this, false); }
        }

        public bool Checked
        {
            get { return isChecked; }
            set { isChecked = value; Ribbon.Changed(this, false); }
        }

        // What a user's click on the item does: a CheckOnClick button toggles Checked, then Click.
        internal void DoClick()
        {
            if (!Enabled)
                return;
            RibbonButton button = this as RibbonButton;
            if (button != null && button.CheckOnClick)
                Checked = !Checked;
            if (Click != null)
                Click(this, EventArgs.Empty);
        }
    }

    public class RibbonButton : RibbonItem
    {
        private Image smallImage;

        public RibbonButton()
        {
            DropDownItems = new RibbonCollection<RibbonItem>(this);
        }

        public RibbonCollection<RibbonItem> DropDownItems { get; private set; }
        public RibbonButtonStyle Style { get; set; }
        public RibbonArrowDirection DropDownArrowDirection { get; set; }
        public Size DropDownArrowSize { get; set; }
        public bool DropDownResizable { get; set; }
        public bool CheckOnClick { get; set; }

        public Image SmallImage
        {
            get { return smallImage; }
            set { smallImage = value; Ribbon.Changed(this, true); }
        }
    }

    public class RibbonOrbMenuItem : RibbonButton
    {
    }

    public class RibbonOrbRecentItem : RibbonButton
    {
    }

    public class RibbonColorChooser : RibbonButton
    {
        private Color color;

        public Color Color
        {
            get { return color; }
            set { color = value; Ribbon.Changed(this, false); }
        }
    }

    public class RibbonSeparator : RibbonItem
    {
    }

    public class RibbonItemGroup : RibbonItem
    {
        public RibbonItemGroup()
        {
            Items = new RibbonCollection<RibbonItem>(this);
        }

        public RibbonCollection<RibbonItem> Items { get; private set; }
    }

    public class RibbonComboBox : RibbonItem
    {
        internal string textBoxText;

        public bool DropDownResizable { get; set; }

        public string TextBoxText
        {
            get { return textBoxText; }
            set { textBoxText = value; Ribbon.Changed(this, false); }
        }
    }

    // The orb's menu: its entries; the ribbon shows them in a ContextMenuStrip of the orb button.
    public class RibbonOrbDropDown : Control, IRibbonNode
    {
        internal RibbonOrbDropDown()
        {
            MenuItems = new RibbonCollection<RibbonItem>(this);
            RecentItems = new RibbonCollection<RibbonItem>(this);
        }

        IRibbonNode IRibbonNode.Owner { get; set; }
        object IRibbonNode.View { get; set; }

        public RibbonCollection<RibbonItem> MenuItems { get; private set; }
        public RibbonCollection<RibbonItem> RecentItems { get; private set; }
        public int BorderRoundness { get; set; }
    }
}
