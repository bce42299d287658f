/*
 * Builds the form's ribbon menus, toolbar and tabs, wires click handlers, then runs seven helper
 * initializers in sequence.
 */
namespace GarvaRex.EditorDemo
{
    partial class MainFormXP
    {
        /// <summary>
        /// Creates every control before setting any property, because items are added to menus and
        /// tabs before they are configured.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(MainFormXP));
            this.ribbon = new System.Windows.Forms.Ribbon();
            this.cmdButtonNew = new System.Windows.Forms.RibbonOrbMenuItem();
            this.cmdButtonOpen = new System.Windows.Forms.RibbonOrbMenuItem();
            this.cmdButtonSave = new System.Windows.Forms.RibbonOrbMenuItem();
            this.cmdButtonPrint = new System.Windows.Forms.RibbonOrbMenuItem();
            this.cmdButtonProperties = new System.Windows.Forms.RibbonOrbMenuItem();
            this.cmdButtonExit = new System.Windows.Forms.RibbonOrbMenuItem();
            this.ribbonOrbRecentItem1 = new System.Windows.Forms.RibbonOrbRecentItem();
            this.cmdNew = new System.Windows.Forms.RibbonButton();
            this.cmdSave = new System.Windows.Forms.RibbonButton();
            this.cmdButtonUndo = new System.Windows.Forms.RibbonButton();
            this.cmdButtonRedo = new System.Windows.Forms.RibbonButton();
            this.ribbonTab1 = new System.Windows.Forms.RibbonTab();
            this.ribbonPanel1 = new System.Windows.Forms.RibbonPanel();
            this.cmdbuttonHelpEdit = new System.Windows.Forms.RibbonButton();
            this.ribbonPanel2 = new System.Windows.Forms.RibbonPanel();
            this.DesignMode = new System.Windows.Forms.RibbonButton();
            this.ribbonPanel14 = new System.Windows.Forms.RibbonPanel();
            this.cmdbuttonCut = new System.Windows.Forms.RibbonButton();
            this.cmdButtonCopy = new System.Windows.Forms.RibbonButton();
            this.cmdButtonPaste = new System.Windows.Forms.RibbonButton();
            this.cmdButtonPasteImage = new System.Windows.Forms.RibbonButton();
            this.ribbonPanel3 = new System.Windows.Forms.RibbonPanel();
            this.cmdButtonViewSource = new System.Windows.Forms.RibbonButton();
            this.ribbonSeparator1 = new System.Windows.Forms.RibbonSeparator();
            this.cmdbuttonGlyphs = new System.Windows.Forms.RibbonButton();
            this.cmdGlyphVariantNone = new System.Windows.Forms.RibbonButton();
            this.cmdGlyphVariantStandard = new System.Windows.Forms.RibbonButton();
            this.cmdGlyphVariantColored = new System.Windows.Forms.RibbonButton();
            this.cmdGlyphsKind = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonGlyphsNone = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonGlyphsTableTag = new System.Windows.Forms.RibbonButton();
            this.cmdGlyphsWordPara = new System.Windows.Forms.RibbonButton();
            this.cmdGlyphsWordParaDivBr = new System.Windows.Forms.RibbonButton();
            this.cmdGlyphsAlignedSite = new System.Windows.Forms.RibbonButton();
            this.cmdGlyphsScriptTags = new System.Windows.Forms.RibbonButton();
            this.cmdGlyphsCommandTags = new System.Windows.Forms.RibbonButton();
            this.cmdGlyphsAreaTags = new System.Windows.Forms.RibbonButton();
            this.cmdGlyphsAllTags = new System.Windows.Forms.RibbonButton();
            this.ribbonPanel4 = new System.Windows.Forms.RibbonPanel();
            this.cmdButtonSearch = new System.Windows.Forms.RibbonButton();
            this.cmdButtonReplace = new System.Windows.Forms.RibbonButton();
            this.ribbonPanel5 = new System.Windows.Forms.RibbonPanel();
            this.cmdButtonUndoLast = new System.Windows.Forms.RibbonButton();
            this.cmdButtonRedoLast = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonUndoAddPackedStack = new System.Windows.Forms.RibbonButton();
            this.Format = new System.Windows.Forms.RibbonTab();
            this.ribbonPanel35 = new System.Windows.Forms.RibbonPanel();
            this.ribbonButton61 = new System.Windows.Forms.RibbonButton();
            this.FontTab = new System.Windows.Forms.RibbonPanel();
            this.ribbonItemGroup3 = new System.Windows.Forms.RibbonItemGroup();
            this.cmdButtonbold = new System.Windows.Forms.RibbonButton();
            this.cmdButtonitalic = new System.Windows.Forms.RibbonButton();
            this.cmdButtonunderline = new System.Windows.Forms.RibbonButton();
            this.cmdButtonstrike = new System.Windows.Forms.RibbonButton();
            this.cmdButtonSub = new System.Windows.Forms.RibbonButton();
            this.cmdButtonSup = new System.Windows.Forms.RibbonButton();
            this.ribbonColorChooser3 = new System.Windows.Forms.RibbonColorChooser();
            this.fontForeColor = new System.Windows.Forms.RibbonColorChooser();
            this.btnSelectFont = new System.Windows.Forms.RibbonButton();
            this.ribbonPanel21 = new System.Windows.Forms.RibbonPanel();
            this.ribbonItemGroup4 = new System.Windows.Forms.RibbonItemGroup();
            this.cmdButtonAlignLeft = new System.Windows.Forms.RibbonButton();
            this.cmdButtonAlignRight = new System.Windows.Forms.RibbonButton();
            this.cmdButtonAlignCenter = new System.Windows.Forms.RibbonButton();
            this.cmdButtonAlignFull = new System.Windows.Forms.RibbonButton();
            this.ribbonItemGroup5 = new System.Windows.Forms.RibbonItemGroup();
            this.cmdButtonInsertUL = new System.Windows.Forms.RibbonButton();
            this.cmdButtonInsertOL = new System.Windows.Forms.RibbonButton();
            this.cmdButtonInsertOutdent = new System.Windows.Forms.RibbonButton();
            this.cmdButtonInsertIndent = new System.Windows.Forms.RibbonButton();
            this.ribbonTab2 = new System.Windows.Forms.RibbonTab();
            this.ribbonPanel6 = new System.Windows.Forms.RibbonPanel();
            this.cmdbuttonHelpElement = new System.Windows.Forms.RibbonButton();
            this.ribbonPanel7 = new System.Windows.Forms.RibbonPanel();
            this.ribbonButton14 = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonHeading1 = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonHeading2 = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonHeading3 = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonHeading4 = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonHeading5 = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonHeading6 = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonPRE = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonCode = new System.Windows.Forms.RibbonButton();
            this.cmdButtonRemoveFormat = new System.Windows.Forms.RibbonButton();
            this.cmdButtonRemoveInlineFormat = new System.Windows.Forms.RibbonButton();
            this.ribbonPanel8 = new System.Windows.Forms.RibbonPanel();
            this.cmdButtonInsertTable = new System.Windows.Forms.RibbonButton();
            this.cmdribbonPanelTableOption = new System.Windows.Forms.RibbonPanel();
            this.cmdbuttonDeleteRow = new System.Windows.Forms.RibbonButton();
            this.cmdaddcolumn = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonDelete = new System.Windows.Forms.RibbonButton();
            this.cmdaddrow = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonMergeCells = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonMergeDown = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonMergeUp = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonMergeLeft = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonMergeRight = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonSplitCellHorizontal = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonSplitCellVertical = new System.Windows.Forms.RibbonButton();
            this.ribbonTab3 = new System.Windows.Forms.RibbonTab();
            this.ribbonPanel9 = new System.Windows.Forms.RibbonPanel();
            this.cmdbuttonHelpDisplay = new System.Windows.Forms.RibbonButton();
            this.ribbonPanel10 = new System.Windows.Forms.RibbonPanel();
            this.cmdButtonGrid = new System.Windows.Forms.RibbonButton();
            this.ribbonSeparator6 = new System.Windows.Forms.RibbonSeparator();
            this.ribbonItemGroup6 = new System.Windows.Forms.RibbonItemGroup();
            this.ribbonButton28 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton12 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton13 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton29 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton30 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton48 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton66 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton67 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton68 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton69 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton70 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton71 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton72 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton73 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton76 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton77 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton108 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton111 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton112 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton113 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton114 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton115 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton116 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton117 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton118 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton119 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton120 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton178 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton121 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton122 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton123 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton124 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton125 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton126 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton127 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton128 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton129 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton130 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton131 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton132 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton133 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton134 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton135 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton136 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton137 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton138 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton139 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton140 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton141 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton142 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton143 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton144 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton145 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton146 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton147 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton148 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton149 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton150 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton151 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton152 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton153 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton154 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton155 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton156 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton157 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton158 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton159 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton160 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton161 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton162 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton163 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton164 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton165 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton166 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton167 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton168 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton169 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton170 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton171 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton172 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton173 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton174 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton175 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton176 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton177 = new System.Windows.Forms.RibbonButton();
            this.cmdButtonGridStyle = new System.Windows.Forms.RibbonButton();
            this.cmdButtonstylePoint = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonstyleLine = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonstyleCross = new System.Windows.Forms.RibbonButton();
            this.ribbonPanel11 = new System.Windows.Forms.RibbonPanel();
            this.cmdbuttonAbsolutePosition = new System.Windows.Forms.RibbonButton();
            this.cmdPositionToFront = new System.Windows.Forms.RibbonButton();
            this.cmdPositionToBack = new System.Windows.Forms.RibbonButton();
            this.ribbonPanel12 = new System.Windows.Forms.RibbonPanel();
            this.cmdPositionMultipleSelection = new System.Windows.Forms.RibbonButton();
            this.ribbonPanel13 = new System.Windows.Forms.RibbonPanel();
            this.ribbonSeparator3 = new System.Windows.Forms.RibbonSeparator();
            this.cmdbuttonScrollbarUp = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonScrollbarLeft = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonScrollbarDown = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonScrollbarRight = new System.Windows.Forms.RibbonButton();
            this.ribbonTab4 = new System.Windows.Forms.RibbonTab();
            this.ribbonPanel15 = new System.Windows.Forms.RibbonPanel();
            this.cmdbuttonHelpControl = new System.Windows.Forms.RibbonButton();
            this.ribbonPanel16 = new System.Windows.Forms.RibbonPanel();
            this.cmdAttachEvent = new System.Windows.Forms.RibbonButton();
            this.cmdEventType = new System.Windows.Forms.RibbonButton();
            this.cmdAnchor = new System.Windows.Forms.RibbonButton();
            this.cmdIMG = new System.Windows.Forms.RibbonButton();
            this.cmdDIV = new System.Windows.Forms.RibbonButton();
            this.cmdButton = new System.Windows.Forms.RibbonButton();
            this.ribbonPanel17 = new System.Windows.Forms.RibbonPanel();
            this.cmdbuttonDocumentOutline = new System.Windows.Forms.RibbonButton();
            this.ribbonPanel18 = new System.Windows.Forms.RibbonPanel();
            this.cmdtogglebuttonControlShowEvent = new System.Windows.Forms.RibbonButton();
            this.ribbonTab5 = new System.Windows.Forms.RibbonTab();
            this.ribbonPanel22 = new System.Windows.Forms.RibbonPanel();
            this.cmdbuttonHelpText = new System.Windows.Forms.RibbonButton();
            this.ribbonPanel23 = new System.Windows.Forms.RibbonPanel();
            this.cmdbuttonTextHighLightInvoke = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonTextHighLightRemove = new System.Windows.Forms.RibbonButton();
            this.ribbonSeparator4 = new System.Windows.Forms.RibbonSeparator();
            this.cmdLineStyle = new System.Windows.Forms.RibbonButton();
            this.comboboxTextHighLightText = new System.Windows.Forms.RibbonComboBox();
            this.ribbonPanel24 = new System.Windows.Forms.RibbonPanel();
            this.cmdbuttonTextManipulationAllLowercase = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonTextManipulationAllUppercase = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonTextManipulationUppercase = new System.Windows.Forms.RibbonButton();
            this.ribbonPanel25 = new System.Windows.Forms.RibbonPanel();
            this.cmdbuttonGroupTextShowSelection = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonGroupTextSelectWord = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonGroupTextSelectSentence = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonGroupTextSelectParagraph = new System.Windows.Forms.RibbonButton();
            this.cmdButtonTextSelectAll = new System.Windows.Forms.RibbonButton();
            this.ribbonTab6 = new System.Windows.Forms.RibbonTab();
            this.ribbonPanel19 = new System.Windows.Forms.RibbonPanel();
            this.cmdbuttonHelpStyles = new System.Windows.Forms.RibbonButton();
            this.ribbonPanel20 = new System.Windows.Forms.RibbonPanel();
            this.cmdButtonEnableStyle = new System.Windows.Forms.RibbonButton();
            this.cmdButtonEditStyle = new System.Windows.Forms.RibbonButton();
            this.ribbonTab7 = new System.Windows.Forms.RibbonTab();
            this.ribbonPanel29 = new System.Windows.Forms.RibbonPanel();
            this.cmdbuttonHelpHelpline = new System.Windows.Forms.RibbonButton();
            this.ribbonPanel30 = new System.Windows.Forms.RibbonPanel();
            this.cmdtoggleHelpLineA = new System.Windows.Forms.RibbonButton();
            this.ribbonSeparator5 = new System.Windows.Forms.RibbonSeparator();
            this.cmdLineDashPattern = new System.Windows.Forms.RibbonButton();
            this.cmdSolidLineDashPattern = new System.Windows.Forms.RibbonButton();
            this.cmdDashLineDashPattern = new System.Windows.Forms.RibbonButton();
            this.cmdDashDotLineDashPattern = new System.Windows.Forms.RibbonButton();
            this.cmdDashDotDotLineDashPattern = new System.Windows.Forms.RibbonButton();
            this.cmdCustomLineDashPattern = new System.Windows.Forms.RibbonButton();
            this.ribbonButton1 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton11 = new System.Windows.Forms.RibbonButton();
            this.ribbonColorChooser2 = new System.Windows.Forms.RibbonColorChooser();
            this.cmdHelpLinePositionXA = new System.Windows.Forms.RibbonButton();
            this.cmdHelpLinePositionYA = new System.Windows.Forms.RibbonButton();
            this.cmdHelpLineSnap = new System.Windows.Forms.RibbonButton();
            this.cmdHelpLineSnapToGrid = new System.Windows.Forms.RibbonButton();
            this.ribbonSeparator9 = new System.Windows.Forms.RibbonSeparator();
            this.cmdtoggleHelpLineB = new System.Windows.Forms.RibbonButton();
            this.ribbonPanel31 = new System.Windows.Forms.RibbonPanel();
            this.cmdPositionAbsolute = new System.Windows.Forms.RibbonButton();
            this.cmdGrid = new System.Windows.Forms.RibbonButton();
            this.ribbonPanel32 = new System.Windows.Forms.RibbonPanel();
            this.cmdtoggleRuler = new System.Windows.Forms.RibbonButton();
            this.ribbonTab8 = new System.Windows.Forms.RibbonTab();
            this.ribbonPanel26 = new System.Windows.Forms.RibbonPanel();
            this.cmdHelpSpeller = new System.Windows.Forms.RibbonButton();
            this.ribbonPanel27 = new System.Windows.Forms.RibbonPanel();
            this.cmdbuttonSpellerCommandBackground = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonSpellerCommandCheckWordStart = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonSpellerCommandCheckWordStop = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonSpellerCommandRemoveHighlight = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonSpellerCommandClearBuffer = new System.Windows.Forms.RibbonButton();
            this.ribbonPanel28 = new System.Windows.Forms.RibbonPanel();
            this.cmdbuttonLanguage = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonLanguageDE = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonLanguageCA = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonLanguageAU = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonLanguageIT = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonLanguageFR = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonLanguageGB = new System.Windows.Forms.RibbonButton();
            this.cmdbuttonLanguageUS = new System.Windows.Forms.RibbonButton();
            this.ribbonPanel33 = new System.Windows.Forms.RibbonPanel();
            this.cmdtoggleSpellerIgnoreHtml = new System.Windows.Forms.RibbonButton();
            this.cmdtoggleSpellerIgnoreWordsWithDigits = new System.Windows.Forms.RibbonButton();
            this.cmdSuggestionType = new System.Windows.Forms.RibbonButton();
            this.cmdPhoneticNearMiss = new System.Windows.Forms.RibbonButton();
            this.cmdPhonetic = new System.Windows.Forms.RibbonButton();
            this.cmdNearMiss = new System.Windows.Forms.RibbonButton();
            this.ribbonPanel34 = new System.Windows.Forms.RibbonPanel();
            this.ribbonButton6 = new System.Windows.Forms.RibbonButton();
            this.cmdDouble = new System.Windows.Forms.RibbonButton();
            this.cmdWords = new System.Windows.Forms.RibbonButton();
            this.cmdDotted = new System.Windows.Forms.RibbonButton();
            this.cmdThick = new System.Windows.Forms.RibbonButton();
            this.cmdWave = new System.Windows.Forms.RibbonButton();
            this.cmdThickDash = new System.Windows.Forms.RibbonButton();
            this.ribbonButton9 = new System.Windows.Forms.RibbonButton();
            this.cmdTab = new System.Windows.Forms.RibbonTab();
            this.ribbonPanel36 = new System.Windows.Forms.RibbonPanel();
            this.cmdAboutUs1 = new System.Windows.Forms.RibbonButton();
            this.ribbonSeparator2 = new System.Windows.Forms.RibbonSeparator();
            this.backgroundWorker1 = new System.ComponentModel.BackgroundWorker();
            this.labelObject = new System.Windows.Forms.Label();
            this.openFileDialog1 = new System.Windows.Forms.OpenFileDialog();
            this.saveFileDialog1 = new System.Windows.Forms.SaveFileDialog();
            this.txtSearch = new System.Windows.Forms.TextBox();
            this.colorPickerforspellchecker = new GarvaRex.Netrix.UserInterface.ColorPicker.ColorPickerUserControl();
            this.pixelEditor2 = new GarvaRex.Netrix.UserInterface.PixelEditor();
            this.pixelEditor1 = new GarvaRex.Netrix.UserInterface.PixelEditor();
            this.cmdHelpLineColorA = new GarvaRex.Netrix.UserInterface.ColorPicker.ColorPickerUserControl();
            this.colorPickerUserControl1 = new GarvaRex.Netrix.UserInterface.ColorPicker.ColorPickerUserControl();
            this.dockPanel = new WeifenLuo.WinFormsUI.Docking.DockPanel();
            this.syntaxDocument3 = new GarvaRex.CodeEditor.CodeEditor.Syntax.SyntaxDocument(this.components);
            this.syntaxDocument2 = new GarvaRex.CodeEditor.CodeEditor.Syntax.SyntaxDocument(this.components);
            this.syntaxDocument1 = new GarvaRex.CodeEditor.CodeEditor.Syntax.SyntaxDocument(this.components);
            this.ribbonButton7 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton4 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton3 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton241 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton242 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton243 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton257 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton256 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton255 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton254 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton253 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton258 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton259 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton261 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton260 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton252 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton251 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton250 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton248 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton247 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton246 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton245 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton244 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton249 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton5 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton43 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton42 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton18 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton16 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton15 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton8 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton21 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton2 = new System.Windows.Forms.RibbonButton();
            this.ribbonButton55 = new System.Windows.Forms.RibbonButton();
            this.deleterow = new System.Windows.Forms.RibbonButton();
            this.ribbonButton50 = new System.Windows.Forms.RibbonButton();
            this.SuspendLayout();
            // 
            // ribbon
            // 
            this.ribbon.Font = new System.Drawing.Font("Segoe UI", 9F);
            this.ribbon.ForeColor = System.Drawing.SystemColors.ControlDark;
            this.ribbon.Location = new System.Drawing.Point(0, 0);
            this.ribbon.Minimized = false;
            this.ribbon.Name = "ribbon";
            this.ribbon.OrbDropDown.BorderRoundness = 8;
            this.ribbon.OrbDropDown.Location = new System.Drawing.Point(0, 0);
            this.ribbon.OrbDropDown.MenuItems.Add(this.cmdButtonNew);
            this.ribbon.OrbDropDown.MenuItems.Add(this.cmdButtonOpen);
            this.ribbon.OrbDropDown.MenuItems.Add(this.cmdButtonSave);
            this.ribbon.OrbDropDown.MenuItems.Add(this.cmdButtonPrint);
            this.ribbon.OrbDropDown.MenuItems.Add(this.cmdButtonProperties);
            this.ribbon.OrbDropDown.MenuItems.Add(this.cmdButtonExit);
            this.ribbon.OrbDropDown.Name = "";
            this.ribbon.OrbDropDown.RecentItems.Add(this.ribbonOrbRecentItem1);
            this.ribbon.OrbDropDown.Size = new System.Drawing.Size(527, 336);
            this.ribbon.OrbDropDown.TabIndex = 0;
            this.ribbon.OrbImage = null;
            this.ribbon.QuickAcessToolbar.AltKey = null;
            this.ribbon.QuickAcessToolbar.Image = null;
            this.ribbon.QuickAcessToolbar.Items.Add(this.cmdNew);
            this.ribbon.QuickAcessToolbar.Items.Add(this.cmdSave);
            this.ribbon.QuickAcessToolbar.Items.Add(this.cmdButtonUndo);
            this.ribbon.QuickAcessToolbar.Items.Add(this.cmdButtonRedo);
            this.ribbon.QuickAcessToolbar.Tag = null;
            this.ribbon.QuickAcessToolbar.Text = null;
            this.ribbon.QuickAcessToolbar.ToolTip = null;
            this.ribbon.QuickAcessToolbar.ToolTipImage = null;
            this.ribbon.QuickAcessToolbar.ToolTipTitle = null;
            this.ribbon.Size = new System.Drawing.Size(1020, 138);
            this.ribbon.TabIndex = 4;
            this.ribbon.Tabs.Add(this.ribbonTab1);
            this.ribbon.Tabs.Add(this.Format);
            this.ribbon.Tabs.Add(this.ribbonTab2);
            this.ribbon.Tabs.Add(this.ribbonTab3);
            this.ribbon.Tabs.Add(this.ribbonTab4);
            this.ribbon.Tabs.Add(this.ribbonTab5);
            this.ribbon.Tabs.Add(this.ribbonTab6);
            this.ribbon.Tabs.Add(this.ribbonTab7);
            this.ribbon.Tabs.Add(this.ribbonTab8);
            this.ribbon.Tabs.Add(this.cmdTab);
            this.ribbon.TabSpacing = 6;
            this.ribbon.Text = "ribbon1";
            this.ribbon.ActiveTabChanged += new System.EventHandler(this.ribbon_ActiveTabChanged);
            // 
            // cmdButtonNew
            // 
            this.cmdButtonNew.AltKey = null;
            this.cmdButtonNew.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.cmdButtonNew.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdButtonNew.Image = global::GarvaRex.EditorDemo.Properties.Resources.document_plain_new1;
            this.cmdButtonNew.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.document_plain_new1;
            this.cmdButtonNew.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdButtonNew.Tag = null;
            this.cmdButtonNew.Text = "New";
            this.cmdButtonNew.ToolTip = null;
            this.cmdButtonNew.ToolTipImage = null;
            this.cmdButtonNew.ToolTipTitle = null;
            this.cmdButtonNew.Click += new System.EventHandler(this.cmdbuttonNew_Click);
            // 
            // cmdButtonOpen
            // 
            this.cmdButtonOpen.AltKey = null;
            this.cmdButtonOpen.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.cmdButtonOpen.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdButtonOpen.Image = global::GarvaRex.EditorDemo.Properties.Resources.folder_document1;
            this.cmdButtonOpen.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.folder_document1;
            this.cmdButtonOpen.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdButtonOpen.Tag = null;
            this.cmdButtonOpen.Text = "Open";
            this.cmdButtonOpen.ToolTip = null;
            this.cmdButtonOpen.ToolTipImage = null;
            this.cmdButtonOpen.ToolTipTitle = null;
            this.cmdButtonOpen.Click += new System.EventHandler(this.cmdbuttonOpen_Click);
            // 
            // cmdButtonSave
            // 
            this.cmdButtonSave.AltKey = null;
            this.cmdButtonSave.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.cmdButtonSave.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdButtonSave.Image = global::GarvaRex.EditorDemo.Properties.Resources.floppy_disk2;
            this.cmdButtonSave.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.floppy_disk2;
            this.cmdButtonSave.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdButtonSave.Tag = null;
            this.cmdButtonSave.Text = "Save";
            this.cmdButtonSave.ToolTip = null;
            this.cmdButtonSave.ToolTipImage = null;
            this.cmdButtonSave.ToolTipTitle = null;
            this.cmdButtonSave.Click += new System.EventHandler(this.cmdbuttonSave_Click);
            // 
            // cmdButtonPrint
            // 
            this.cmdButtonPrint.AltKey = null;
            this.cmdButtonPrint.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.cmdButtonPrint.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdButtonPrint.Image = global::GarvaRex.EditorDemo.Properties.Resources.printer2;
            this.cmdButtonPrint.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.printer2;
            this.cmdButtonPrint.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdButtonPrint.Tag = null;
            this.cmdButtonPrint.Text = "Print";
            this.cmdButtonPrint.ToolTip = null;
            this.cmdButtonPrint.ToolTipImage = null;
            this.cmdButtonPrint.ToolTipTitle = null;
            this.cmdButtonPrint.Click += new System.EventHandler(this.cmdbuttonPrint_Click);
            // 
            // cmdButtonProperties
            // 
            this.cmdButtonProperties.AltKey = null;
            this.cmdButtonProperties.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.cmdButtonProperties.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdButtonProperties.Image = global::GarvaRex.EditorDemo.Properties.Resources.preferences_edit1;
            this.cmdButtonProperties.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.preferences_edit1;
            this.cmdButtonProperties.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdButtonProperties.Tag = null;
            this.cmdButtonProperties.Text = "Properties";
            this.cmdButtonProperties.ToolTip = null;
            this.cmdButtonProperties.ToolTipImage = null;
            this.cmdButtonProperties.ToolTipTitle = null;
            this.cmdButtonProperties.Click += new System.EventHandler(this.cmdbuttonProperties_Click);
            // 
            // cmdButtonExit
            // 
            this.cmdButtonExit.AltKey = null;
            this.cmdButtonExit.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.cmdButtonExit.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdButtonExit.Image = global::GarvaRex.EditorDemo.Properties.Resources.exit1;
            this.cmdButtonExit.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.exit1;
            this.cmdButtonExit.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdButtonExit.Tag = null;
            this.cmdButtonExit.Text = "Exit";
            this.cmdButtonExit.ToolTip = null;
            this.cmdButtonExit.ToolTipImage = null;
            this.cmdButtonExit.ToolTipTitle = null;
            this.cmdButtonExit.Click += new System.EventHandler(this.cmdbuttonExit_Click);
            // 
            // ribbonOrbRecentItem1
            // 
            this.ribbonOrbRecentItem1.AltKey = null;
            this.ribbonOrbRecentItem1.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.ribbonOrbRecentItem1.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.ribbonOrbRecentItem1.Image = ((System.Drawing.Image)(resources.GetObject("ribbonOrbRecentItem1.Image")));
            this.ribbonOrbRecentItem1.SmallImage = ((System.Drawing.Image)(resources.GetObject("ribbonOrbRecentItem1.SmallImage")));
            this.ribbonOrbRecentItem1.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.ribbonOrbRecentItem1.Tag = null;
            this.ribbonOrbRecentItem1.Text = "Recent Item";
            this.ribbonOrbRecentItem1.ToolTip = null;
            this.ribbonOrbRecentItem1.ToolTipImage = null;
            this.ribbonOrbRecentItem1.ToolTipTitle = null;
            // 
            // cmdNew
            // 
            this.cmdNew.AltKey = null;
            this.cmdNew.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdNew.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdNew.Image = global::GarvaRex.EditorDemo.Properties.Resources.document_new;
            this.cmdNew.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact;
            this.cmdNew.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.document_new2;
            this.cmdNew.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdNew.Tag = null;
            this.cmdNew.Text = "Create New File";
            this.cmdNew.ToolTip = "Create new document";
            this.cmdNew.ToolTipImage = null;
            this.cmdNew.ToolTipTitle = "Create New File";
            this.cmdNew.Click += new System.EventHandler(this.cmdbuttonNew_Click);
            // 
            // cmdSave
            // 
            this.cmdSave.AltKey = null;
            this.cmdSave.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdSave.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdSave.Image = global::GarvaRex.EditorDemo.Properties.Resources.floppy_disk;
            this.cmdSave.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact;
            this.cmdSave.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.floppy_disk3;
            this.cmdSave.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdSave.Tag = null;
            this.cmdSave.Text = "Save";
            this.cmdSave.ToolTip = "Save document";
            this.cmdSave.ToolTipImage = null;
            this.cmdSave.ToolTipTitle = "Save document";
            this.cmdSave.Click += new System.EventHandler(this.cmdbuttonSave_Click);
            // 
            // cmdButtonUndo
            // 
            this.cmdButtonUndo.AltKey = null;
            this.cmdButtonUndo.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdButtonUndo.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdButtonUndo.Image = global::GarvaRex.EditorDemo.Properties.Resources.undo;
            this.cmdButtonUndo.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact;
            this.cmdButtonUndo.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.undo2;
            this.cmdButtonUndo.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdButtonUndo.Tag = null;
            this.cmdButtonUndo.Text = "Undo";
            this.cmdButtonUndo.ToolTip = "Undo ";
            this.cmdButtonUndo.ToolTipImage = null;
            this.cmdButtonUndo.ToolTipTitle = null;
            this.cmdButtonUndo.Click += new System.EventHandler(this.cmdButtonUndoLast_Click);
            // 
            // cmdButtonRedo
            // 
            this.cmdButtonRedo.AltKey = null;
            this.cmdButtonRedo.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdButtonRedo.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdButtonRedo.Image = global::GarvaRex.EditorDemo.Properties.Resources.redo2;
            this.cmdButtonRedo.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact;
            this.cmdButtonRedo.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.redo2;
            this.cmdButtonRedo.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdButtonRedo.Tag = null;
            this.cmdButtonRedo.Text = "Redo";
            this.cmdButtonRedo.ToolTip = "Redo";
            this.cmdButtonRedo.ToolTipImage = null;
            this.cmdButtonRedo.ToolTipTitle = null;
            this.cmdButtonRedo.Click += new System.EventHandler(this.cmdButtonRedoLast_Click);
            // 
            // ribbonTab1
            // 
            this.ribbonTab1.Panels.Add(this.ribbonPanel1);
            this.ribbonTab1.Panels.Add(this.ribbonPanel2);
            this.ribbonTab1.Panels.Add(this.ribbonPanel14);
            this.ribbonTab1.Panels.Add(this.ribbonPanel3);
            this.ribbonTab1.Panels.Add(this.ribbonPanel4);
            this.ribbonTab1.Panels.Add(this.ribbonPanel5);
            this.ribbonTab1.Tag = null;
            this.ribbonTab1.Text = "Edit";
            // 
            // ribbonPanel1
            // 
            this.ribbonPanel1.Items.Add(this.cmdbuttonHelpEdit);
            this.ribbonPanel1.Tag = null;
            this.ribbonPanel1.Text = "Help";
            // 
            // cmdbuttonHelpEdit
            // 
            this.cmdbuttonHelpEdit.AltKey = null;
            this.cmdbuttonHelpEdit.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdbuttonHelpEdit.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdbuttonHelpEdit.Image = global::GarvaRex.EditorDemo.Properties.Resources.help1;
            this.cmdbuttonHelpEdit.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.help1;
            this.cmdbuttonHelpEdit.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdbuttonHelpEdit.Tag = null;
            this.cmdbuttonHelpEdit.Text = "Info";
            this.cmdbuttonHelpEdit.ToolTip = null;
            this.cmdbuttonHelpEdit.ToolTipImage = null;
            this.cmdbuttonHelpEdit.ToolTipTitle = null;
            this.cmdbuttonHelpEdit.Click += new System.EventHandler(this.cmdbuttonHelpEdit_Click);
            // 
            // ribbonPanel2
            // 
            this.ribbonPanel2.Items.Add(this.DesignMode);
            this.ribbonPanel2.Tag = null;
            this.ribbonPanel2.Text = "Control Mode";
            // 
            // DesignMode
            // 
            this.DesignMode.AltKey = null;
            this.DesignMode.CheckOnClick = true;
            this.DesignMode.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.DesignMode.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.DesignMode.Image = global::GarvaRex.EditorDemo.Properties.Resources.edit2;
            this.DesignMode.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large;
            this.DesignMode.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large;
            this.DesignMode.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.edit;
            this.DesignMode.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.DesignMode.Tag = null;
            this.DesignMode.Text = "DesignMode";
            this.DesignMode.ToolTip = "Design Mode";
            this.DesignMode.ToolTipImage = null;
            this.DesignMode.ToolTipTitle = "Design Mode";
            this.DesignMode.Click += new System.EventHandler(this.DesignMode_Click);
            // 
            // ribbonPanel14
            // 
            this.ribbonPanel14.Items.Add(this.cmdbuttonCut);
            this.ribbonPanel14.Items.Add(this.cmdButtonCopy);
            this.ribbonPanel14.Items.Add(this.cmdButtonPaste);
            this.ribbonPanel14.Items.Add(this.cmdButtonPasteImage);
            this.ribbonPanel14.Tag = null;
            this.ribbonPanel14.Text = "Clipboard";
            // 
            // cmdbuttonCut
            // 
            this.cmdbuttonCut.AltKey = null;
            this.cmdbuttonCut.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdbuttonCut.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdbuttonCut.Image = global::GarvaRex.EditorDemo.Properties.Resources.cut1;
            this.cmdbuttonCut.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdbuttonCut.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdbuttonCut.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.cut1;
            this.cmdbuttonCut.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdbuttonCut.Tag = null;
            this.cmdbuttonCut.Text = "Cut";
            this.cmdbuttonCut.ToolTip = null;
            this.cmdbuttonCut.ToolTipImage = null;
            this.cmdbuttonCut.ToolTipTitle = null;
            this.cmdbuttonCut.Click += new System.EventHandler(this.cmdCut_Click);
            // 
            // cmdButtonCopy
            // 
            this.cmdButtonCopy.AltKey = null;
            this.cmdButtonCopy.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdButtonCopy.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdButtonCopy.Image = global::GarvaRex.EditorDemo.Properties.Resources.copy;
            this.cmdButtonCopy.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdButtonCopy.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdButtonCopy.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.copy1;
            this.cmdButtonCopy.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdButtonCopy.Tag = null;
            this.cmdButtonCopy.Text = "Copy";
            this.cmdButtonCopy.ToolTip = null;
            this.cmdButtonCopy.ToolTipImage = null;
            this.cmdButtonCopy.ToolTipTitle = null;
            this.cmdButtonCopy.Click += new System.EventHandler(this.cmdButtonCopy_Click);
            // 
            // cmdButtonPaste
            // 
            this.cmdButtonPaste.AltKey = null;
            this.cmdButtonPaste.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdButtonPaste.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdButtonPaste.Image = global::GarvaRex.EditorDemo.Properties.Resources.paste;
            this.cmdButtonPaste.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdButtonPaste.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdButtonPaste.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.paste1;
            this.cmdButtonPaste.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdButtonPaste.Tag = null;
            this.cmdButtonPaste.Text = "Paste";
            this.cmdButtonPaste.ToolTip = null;
            this.cmdButtonPaste.ToolTipImage = null;
            this.cmdButtonPaste.ToolTipTitle = null;
            this.cmdButtonPaste.Click += new System.EventHandler(this.cmdButtonPaste_Click);
            // 
            // cmdButtonPasteImage
            // 
            this.cmdButtonPasteImage.AltKey = null;
            this.cmdButtonPasteImage.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdButtonPasteImage.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdButtonPasteImage.Image = global::GarvaRex.EditorDemo.Properties.Resources.Paste_16x16;
            this.cmdButtonPasteImage.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdButtonPasteImage.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdButtonPasteImage.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.Paste_16x16;
            this.cmdButtonPasteImage.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdButtonPasteImage.Tag = null;
            this.cmdButtonPasteImage.Text = "Paste Image";
            this.cmdButtonPasteImage.ToolTip = null;
            this.cmdButtonPasteImage.ToolTipImage = null;
            this.cmdButtonPasteImage.ToolTipTitle = null;
            this.cmdButtonPasteImage.Click += new System.EventHandler(this.cmdButtonPasteImage_Click);
            // 
            // ribbonPanel3
            // 
            this.ribbonPanel3.Items.Add(this.cmdButtonViewSource);
            this.ribbonPanel3.Items.Add(this.ribbonSeparator1);
            this.ribbonPanel3.Items.Add(this.cmdbuttonGlyphs);
            this.ribbonPanel3.Items.Add(this.cmdGlyphsKind);
            this.ribbonPanel3.Tag = null;
            this.ribbonPanel3.Text = "View";
            // 
            // cmdButtonViewSource
            // 
            this.cmdButtonViewSource.AltKey = null;
            this.cmdButtonViewSource.CheckOnClick = true;
            this.cmdButtonViewSource.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdButtonViewSource.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdButtonViewSource.Image = global::GarvaRex.EditorDemo.Properties.Resources.code2;
            this.cmdButtonViewSource.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large;
            this.cmdButtonViewSource.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.code1;
            this.cmdButtonViewSource.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdButtonViewSource.Tag = null;
            this.cmdButtonViewSource.Text = "View Source";
            this.cmdButtonViewSource.ToolTip = null;
            this.cmdButtonViewSource.ToolTipImage = null;
            this.cmdButtonViewSource.ToolTipTitle = null;
            this.cmdButtonViewSource.Click += new System.EventHandler(this.cmdButtonViewSource_Click);
            // 
            // ribbonSeparator1
            // 
            this.ribbonSeparator1.AltKey = null;
            this.ribbonSeparator1.Image = null;
            this.ribbonSeparator1.Tag = null;
            this.ribbonSeparator1.Text = null;
            this.ribbonSeparator1.ToolTip = null;
            this.ribbonSeparator1.ToolTipImage = null;
            this.ribbonSeparator1.ToolTipTitle = null;
            // 
            // cmdbuttonGlyphs
            // 
            this.cmdbuttonGlyphs.AltKey = null;
            this.cmdbuttonGlyphs.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down;
            this.cmdbuttonGlyphs.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdbuttonGlyphs.DropDownItems.Add(this.cmdGlyphVariantNone);
            this.cmdbuttonGlyphs.DropDownItems.Add(this.cmdGlyphVariantStandard);
            this.cmdbuttonGlyphs.DropDownItems.Add(this.cmdGlyphVariantColored);
            this.cmdbuttonGlyphs.Image = global::GarvaRex.EditorDemo.Properties.Resources.TabControl1;
            this.cmdbuttonGlyphs.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdbuttonGlyphs.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdbuttonGlyphs.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.TabControl;
            this.cmdbuttonGlyphs.Style = System.Windows.Forms.RibbonButtonStyle.SplitDropDown;
            this.cmdbuttonGlyphs.Tag = null;
            this.cmdbuttonGlyphs.Text = "Glyphs";
            this.cmdbuttonGlyphs.ToolTip = null;
            this.cmdbuttonGlyphs.ToolTipImage = null;
            this.cmdbuttonGlyphs.ToolTipTitle = null;
            // 
            // cmdGlyphVariantNone
            // 
            this.cmdGlyphVariantNone.AltKey = null;
            this.cmdGlyphVariantNone.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.cmdGlyphVariantNone.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdGlyphVariantNone.Image = ((System.Drawing.Image)(resources.GetObject("cmdGlyphVariantNone.Image")));
            this.cmdGlyphVariantNone.SmallImage = ((System.Drawing.Image)(resources.GetObject("cmdGlyphVariantNone.SmallImage")));
            this.cmdGlyphVariantNone.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdGlyphVariantNone.Tag = null;
            this.cmdGlyphVariantNone.Text = "No Glyphs";
            this.InitializeEditFormatAndInsertTabs();
            this.InitializeInsertAndDisplayTabs();
            this.InitializeGridSizeItems();
            this.InitializeDisplayControlAndTextTabs();
            this.InitializeStylesHelpLineAndSpellCheckerTabs();
            this.InitializeSpellCheckerAboutTabAndControls();
            this.InitializeSpareItemsAndForm();
        }

    }
}
