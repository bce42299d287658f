using System;
using System.Drawing;
using System.Windows.Forms;
using WeifenLuo.WinFormsUI.Docking;
using GarvaRex.Netrix.WebEditing.HighLighting;

namespace GarvaRex.EditorDemo
{
    partial class MainFormXP
    {
        private DocumentWindow m_docWindow;
        private NetrixHtmlEditorDemo.Windows.OutlineWindow m_outlineWindow;
        private HighLightStyle currentStyle;
        private GarvaRex.EditorDemo.Dialogs.LineHighLightStyle LineHighLightStyleDialog;
        private GarvaRex.EditorDemo.Dialogs.Properties PropertiesDialog;
        private GarvaRex.EditorDemo.Dialogs.ColorSelector ColorSelectorDialog;
        private GarvaRex.EditorDemo.Dialogs.FontPicker FontPickerDialog;
        private GarvaRex.EditorDemo.Dialogs.ColorPicker ForeColorDialog;

        public MainFormXP()
        {
            InitializeComponent();
        }

        /// <summary>
        /// The document window the commands work on. When there is none (at the start, after New
        /// has closed it, or after the user closed it) a new one is made and docked, its table
        /// designer's events are joined, and the Design Mode button, outline and event windows follow it.
        /// </summary>
        private DocumentWindow EditorDocument
        {
            get
            {
                if (m_docWindow == null)
                {
                    DocumentWindow window = new DocumentWindow();
                    window.FormClosed += delegate(object o, FormClosedEventArgs ea)
                    {
                        if (m_docWindow == window)
                        {
                            m_docWindow = null;
                        }
                    };
                    window.TableDesigner.TableBecomesActive += new GarvaRex.Netrix.TableDesigner.TableEventHandler(tableDesigner1_TableBecomesActive);
                    window.TableDesigner.TableBecomesInactive += new GarvaRex.Netrix.TableDesigner.TableEventHandler(tableDesigner1_TableBecomesInactive);
                    m_docWindow = window;
                    window.Show(dockPanel, DockState.Document);
                    // The Design Mode button and the open outline and event windows follow the new editor.
                    DesignMode.Checked = window.HtmlEditor.DesignModeEnabled;
                    if (m_outlineWindow != null)
                    {
                        m_outlineWindow.SetEditor(window.HtmlEditor);
                    }
                    if (m_eventWindow != null)
                    {
                        m_eventWindow.SetEditor(window.HtmlEditor);
                    }
                }
                return m_docWindow;
            }
        }

        private void Form1_Load(object sender, EventArgs e)
        {
            // Found text is marked on a yellow background until Line Pattern chooses other colours.
            currentStyle = new HighLightStyle();
            currentStyle.TextBackgroundColor = new HighlightColor(Color.Yellow, ColorType.TrueColor);
            // The first document window; EditorDocument joins its table designer's events.
            EditorDocument.Activate();
        }
    }
}
