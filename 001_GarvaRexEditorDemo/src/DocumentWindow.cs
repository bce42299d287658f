using WeifenLuo.WinFormsUI.Docking;
using GarvaRex.Netrix;
using GarvaRex.Netrix.PlugIns.HelpLine;
using GarvaRex.Netrix.PlugIns.SpellChecker;
using GarvaRex.Netrix.TableDesigner;

namespace GarvaRex.EditorDemo
{
    /// <summary>
    /// A document docked in the main window: the editor and the plug-ins that work on it.
    /// </summary>
    public partial class DocumentWindow : DockContent
    {
        private readonly TableDesignerPlugin tableDesigner;
        private readonly SpellCheckerPlugin spellChecker = new SpellCheckerPlugin();
        private readonly HelpLinePlugin helpLineA = new HelpLinePlugin();
        private readonly HelpLinePlugin helpLineB = new HelpLinePlugin();

        public DocumentWindow()
        {
            InitializeComponent();
            tableDesigner = new TableDesignerPlugin(htmlEditor);
            // The help lines start hidden, as their ribbon toggles start unchecked.
            helpLineA.LineVisible = false;
            helpLineB.LineVisible = false;
        }

        public HtmlEditor HtmlEditor
        {
            get { return htmlEditor; }
        }

        /// <summary>
        /// The file the document was opened from or saved to; empty for a new document.
        /// </summary>
        public string FileName { get; set; }

        public TableDesignerPlugin TableDesigner
        {
            get { return tableDesigner; }
        }

        public SpellCheckerPlugin SpellChecker
        {
            get { return spellChecker; }
        }

        public HelpLinePlugin HelpLineA
        {
            get { return helpLineA; }
        }

        public HelpLinePlugin HelpLineB
        {
            get { return helpLineB; }
        }
    }
}
