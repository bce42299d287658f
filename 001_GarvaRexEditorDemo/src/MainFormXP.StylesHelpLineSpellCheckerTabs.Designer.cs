namespace GarvaRex.EditorDemo
{
    partial class MainFormXP
    {
        /// <summary>
        /// Configures the controls that the other parts create but leave unset: the rest of the
        /// Text tab, the Styles, HelpLine Options and Spell Checker tabs, and the first half of
        /// cmdbuttonLanguageAU, which InitializeSpellCheckerAboutTabAndControls finishes. Tab
        /// captions must stay as ShowHideControl matches them.
        /// </summary>
        private void InitializeStylesHelpLineAndSpellCheckerTabs()
        {
            // 
            // cmdbuttonTextManipulationUppercase
            // 
            this.cmdbuttonTextManipulationUppercase.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdbuttonTextManipulationUppercase.Image = global::GarvaRex.EditorDemo.Properties.Resources.text2;
            this.cmdbuttonTextManipulationUppercase.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.text2;
            this.cmdbuttonTextManipulationUppercase.Style = System.Windows.Forms.RibbonButtonStyle.Normal;
            this.cmdbuttonTextManipulationUppercase.Text = "Word Title Case";
            this.cmdbuttonTextManipulationUppercase.Click += new System.EventHandler(this.cmdbuttonTextManipulationUppercase_Click);
            // 
            // ribbonPanel25
            // 
            this.ribbonPanel25.Items.Add(this.cmdButtonTextSelectAll);
            this.ribbonPanel25.Items.Add(this.cmdbuttonGroupTextSelectParagraph);
            this.ribbonPanel25.Items.Add(this.cmdbuttonGroupTextSelectSentence);
            this.ribbonPanel25.Items.Add(this.cmdbuttonGroupTextSelectWord);
            this.ribbonPanel25.Items.Add(this.cmdbuttonGroupTextShowSelection);
            this.ribbonPanel25.Text = "Select Text";
            // 
            // cmdButtonTextSelectAll
            // 
            this.cmdButtonTextSelectAll.Image = global::GarvaRex.EditorDemo.Properties.Resources.text_marked;
            this.cmdButtonTextSelectAll.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdButtonTextSelectAll.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.text_marked1;
            this.cmdButtonTextSelectAll.Text = "Select All";
            this.cmdButtonTextSelectAll.Click += new System.EventHandler(this.cmdButtonTextSelectAll_Click);
            // 
            // cmdbuttonGroupTextSelectParagraph
            // 
            this.cmdbuttonGroupTextSelectParagraph.Image = global::GarvaRex.EditorDemo.Properties.Resources.text_marked;
            this.cmdbuttonGroupTextSelectParagraph.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdbuttonGroupTextSelectParagraph.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.text_marked1;
            this.cmdbuttonGroupTextSelectParagraph.Text = "Select Paragraph";
            this.cmdbuttonGroupTextSelectParagraph.Click += new System.EventHandler(this.cmdbuttonGroupTextSelectParagraph_Click);
            // 
            // cmdbuttonGroupTextSelectSentence
            // 
            this.cmdbuttonGroupTextSelectSentence.Image = global::GarvaRex.EditorDemo.Properties.Resources.text_marked;
            this.cmdbuttonGroupTextSelectSentence.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdbuttonGroupTextSelectSentence.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.text_marked1;
            this.cmdbuttonGroupTextSelectSentence.Text = "Select Sentence";
            this.cmdbuttonGroupTextSelectSentence.Click += new System.EventHandler(this.cmdbuttonGroupTextSelectSentence_Click);
            // 
            // cmdbuttonGroupTextSelectWord
            // 
            this.cmdbuttonGroupTextSelectWord.Image = global::GarvaRex.EditorDemo.Properties.Resources.text_marked;
            this.cmdbuttonGroupTextSelectWord.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdbuttonGroupTextSelectWord.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.text_marked1;
            this.cmdbuttonGroupTextSelectWord.Text = "Select Word";
            this.cmdbuttonGroupTextSelectWord.Click += new System.EventHandler(this.cmdbuttonGroupTextSelectWord_Click);
            // 
            // cmdbuttonGroupTextShowSelection
            // 
            this.cmdbuttonGroupTextShowSelection.Image = global::GarvaRex.EditorDemo.Properties.Resources.find2;
            this.cmdbuttonGroupTextShowSelection.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdbuttonGroupTextShowSelection.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.find2;
            this.cmdbuttonGroupTextShowSelection.Text = "Show Selection";
            this.cmdbuttonGroupTextShowSelection.Click += new System.EventHandler(this.cmdbuttonGroupTextShowSelection_Click);
            // 
            // ribbonTab6
            // 
            this.ribbonTab6.Panels.Add(this.ribbonPanel19);
            this.ribbonTab6.Panels.Add(this.ribbonPanel20);
            this.ribbonTab6.Text = "Styles";
            // 
            // ribbonPanel19
            // 
            this.ribbonPanel19.Items.Add(this.cmdbuttonHelpStyles);
            this.ribbonPanel19.Text = "Help";
            // 
            // cmdbuttonHelpStyles
            // 
            this.cmdbuttonHelpStyles.Image = global::GarvaRex.EditorDemo.Properties.Resources.help1;
            this.cmdbuttonHelpStyles.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.help1;
            this.cmdbuttonHelpStyles.Text = "Info";
            this.cmdbuttonHelpStyles.Click += new System.EventHandler(this.cmdhelpButton_Click);
            // 
            // ribbonPanel20
            // 
            this.ribbonPanel20.Items.Add(this.cmdButtonEnableStyle);
            this.ribbonPanel20.Items.Add(this.cmdButtonEditStyle);
            this.ribbonPanel20.Text = "Styles";
            // 
            // cmdButtonEnableStyle
            // 
            this.cmdButtonEnableStyle.Image = global::GarvaRex.EditorDemo.Properties.Resources.Style;
            this.cmdButtonEnableStyle.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.Style;
            this.cmdButtonEnableStyle.Text = "Enable Styles";
            // 
            // cmdButtonEditStyle
            // 
            this.cmdButtonEditStyle.Image = global::GarvaRex.EditorDemo.Properties.Resources.preferences_edit1;
            this.cmdButtonEditStyle.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.preferences_edit1;
            this.cmdButtonEditStyle.Text = "Edit Style";
            // 
            // ribbonTab7
            // 
            this.ribbonTab7.Panels.Add(this.ribbonPanel29);
            this.ribbonTab7.Panels.Add(this.ribbonPanel31);
            this.ribbonTab7.Panels.Add(this.ribbonPanel32);
            this.ribbonTab7.Panels.Add(this.ribbonPanel30);
            this.ribbonTab7.Text = "HelpLine Options";
            // 
            // ribbonPanel29
            // 
            this.ribbonPanel29.Items.Add(this.cmdbuttonHelpHelpline);
            this.ribbonPanel29.Text = "Help";
            // 
            // cmdbuttonHelpHelpline
            // 
            this.cmdbuttonHelpHelpline.Image = global::GarvaRex.EditorDemo.Properties.Resources.help1;
            this.cmdbuttonHelpHelpline.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.help1;
            this.cmdbuttonHelpHelpline.Text = "Info";
            this.cmdbuttonHelpHelpline.Click += new System.EventHandler(this.cmdhelpButton_Click);
            // 
            // ribbonPanel30
            // 
            this.ribbonPanel30.Items.Add(this.cmdtoggleHelpLineA);
            this.ribbonPanel30.Items.Add(this.cmdtoggleHelpLineB);
            this.ribbonPanel30.Items.Add(this.cmdLineDashPattern);
            this.ribbonPanel30.Items.Add(this.ribbonSeparator5);
            this.ribbonPanel30.Items.Add(this.cmdHelpLineSnap);
            this.ribbonPanel30.Items.Add(this.cmdHelpLineSnapToGrid);
            this.ribbonPanel30.Items.Add(this.ribbonSeparator9);
            this.ribbonPanel30.Items.Add(this.cmdHelpLinePositionXA);
            this.ribbonPanel30.Items.Add(this.cmdHelpLinePositionYA);
            this.ribbonPanel30.Items.Add(this.ribbonColorChooser2);
            this.ribbonPanel30.Items.Add(this.ribbonButton1);
            this.ribbonPanel30.Items.Add(this.ribbonButton11);
            this.ribbonPanel30.Text = "Help Lines";
            // 
            // cmdtoggleHelpLineA
            // 
            this.cmdtoggleHelpLineA.CheckOnClick = true;
            this.cmdtoggleHelpLineA.Image = global::GarvaRex.EditorDemo.Properties.Resources.window_split_hor1;
            this.cmdtoggleHelpLineA.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.window_split_hor1;
            this.cmdtoggleHelpLineA.Text = "Help Line A";
            this.cmdtoggleHelpLineA.Click += new System.EventHandler(this.cmdtoggleHelpLineA_Click);
            // 
            // cmdLineDashPattern
            // 
            this.cmdLineDashPattern.DropDownItems.AddRange(new System.Windows.Forms.RibbonItem[] {
            this.cmdSolidLineDashPattern,
            this.cmdDashLineDashPattern,
            this.cmdDashDotLineDashPattern,
            this.cmdDashDotDotLineDashPattern,
            this.cmdCustomLineDashPattern});
            this.cmdLineDashPattern.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdLineDashPattern.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.marker1;
            this.cmdLineDashPattern.Style = System.Windows.Forms.RibbonButtonStyle.DropDown;
            this.cmdLineDashPattern.Text = "Dash Pattern";
            // 
            // cmdSolidLineDashPattern
            // 
            this.cmdSolidLineDashPattern.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.cmdSolidLineDashPattern.Text = "Solid";
            // 
            // cmdDashLineDashPattern
            // 
            this.cmdDashLineDashPattern.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.cmdDashLineDashPattern.Text = "Dash";
            // 
            // cmdDashDotLineDashPattern
            // 
            this.cmdDashDotLineDashPattern.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.cmdDashDotLineDashPattern.Text = "DashDot";
            // 
            // cmdDashDotDotLineDashPattern
            // 
            this.cmdDashDotDotLineDashPattern.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.cmdDashDotDotLineDashPattern.Text = "DashDotDot";
            // 
            // cmdCustomLineDashPattern
            // 
            this.cmdCustomLineDashPattern.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.cmdCustomLineDashPattern.Text = "Custom";
            // 
            // ribbonButton1
            // 
            this.ribbonButton1.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.ribbonButton1.Text = "Width:";
            // 
            // ribbonButton11
            // 
            this.ribbonButton11.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.ribbonButton11.Text = "Pos:";
            // 
            // ribbonColorChooser2
            // 
            this.ribbonColorChooser2.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.ribbonColorChooser2.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.colors_rgb1;
            this.ribbonColorChooser2.Text = "Color:";
            // 
            // cmdHelpLinePositionXA
            // 
            this.cmdHelpLinePositionXA.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdHelpLinePositionXA.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources._2DPosition4;
            this.cmdHelpLinePositionXA.Text = "X";
            // 
            // cmdHelpLinePositionYA
            // 
            this.cmdHelpLinePositionYA.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdHelpLinePositionYA.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources._2DPosition5;
            this.cmdHelpLinePositionYA.Text = "Y";
            // 
            // cmdHelpLineSnap
            // 
            this.cmdHelpLineSnap.CheckOnClick = true;
            this.cmdHelpLineSnap.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdHelpLineSnap.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.Grid2;
            this.cmdHelpLineSnap.Text = "Snap";
            this.cmdHelpLineSnap.Click += new System.EventHandler(this.cmdHelpLineSnap_Click);
            // 
            // cmdHelpLineSnapToGrid
            // 
            this.cmdHelpLineSnapToGrid.CheckOnClick = true;
            this.cmdHelpLineSnapToGrid.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdHelpLineSnapToGrid.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.Grid2;
            this.cmdHelpLineSnapToGrid.Text = "Snap to Grid";
            this.cmdHelpLineSnapToGrid.Click += new System.EventHandler(this.cmdHelpLineSnapToGrid_Click);
            // 
            // cmdtoggleHelpLineB
            // 
            this.cmdtoggleHelpLineB.CheckOnClick = true;
            this.cmdtoggleHelpLineB.Image = global::GarvaRex.EditorDemo.Properties.Resources.window_split_ver2;
            this.cmdtoggleHelpLineB.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.window_split_ver2;
            this.cmdtoggleHelpLineB.Text = "Help Line B";
            this.cmdtoggleHelpLineB.Click += new System.EventHandler(this.cmdtoggleHelpLineB_Click);
            // 
            // ribbonPanel31
            // 
            this.ribbonPanel31.Items.Add(this.cmdPositionAbsolute);
            this.ribbonPanel31.Items.Add(this.cmdGrid);
            this.ribbonPanel31.Text = "Positioning";
            // 
            // cmdPositionAbsolute
            // 
            this.cmdPositionAbsolute.CheckOnClick = true;
            this.cmdPositionAbsolute.Image = global::GarvaRex.EditorDemo.Properties.Resources._2DPosition4;
            this.cmdPositionAbsolute.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources._2DPosition5;
            this.cmdPositionAbsolute.Text = "Absolute Positioning";
            this.cmdPositionAbsolute.Click += new System.EventHandler(this.cmdPositionAbsolute_Click);
            // 
            // cmdGrid
            // 
            this.cmdGrid.CheckOnClick = true;
            this.cmdGrid.Image = global::GarvaRex.EditorDemo.Properties.Resources.Grid2;
            this.cmdGrid.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.Grid2;
            this.cmdGrid.Text = "Show Grid";
            this.cmdGrid.Click += new System.EventHandler(this.cmdGrid_Click);
            // 
            // ribbonPanel32
            // 
            this.ribbonPanel32.Items.Add(this.cmdtoggleRuler);
            this.ribbonPanel32.Text = "Ruler";
            // 
            // cmdtoggleRuler
            // 
            this.cmdtoggleRuler.CheckOnClick = true;
            this.cmdtoggleRuler.Image = global::GarvaRex.EditorDemo.Properties.Resources.window_split_hor2;
            this.cmdtoggleRuler.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.window_split_hor2;
            this.cmdtoggleRuler.Text = "Show Ruler";
            this.cmdtoggleRuler.Click += new System.EventHandler(this.cmdtoggleRuler_Click);
            // 
            // ribbonTab8
            // 
            this.ribbonTab8.Panels.Add(this.ribbonPanel26);
            this.ribbonTab8.Panels.Add(this.ribbonPanel27);
            this.ribbonTab8.Panels.Add(this.ribbonPanel28);
            this.ribbonTab8.Panels.Add(this.ribbonPanel33);
            this.ribbonTab8.Panels.Add(this.ribbonPanel34);
            this.ribbonTab8.Text = "Spell Checker";
            // 
            // ribbonPanel26
            // 
            this.ribbonPanel26.Items.Add(this.cmdHelpSpeller);
            this.ribbonPanel26.Text = "Help";
            // 
            // cmdHelpSpeller
            // 
            this.cmdHelpSpeller.Image = global::GarvaRex.EditorDemo.Properties.Resources.help1;
            this.cmdHelpSpeller.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.help1;
            this.cmdHelpSpeller.Text = "Info";
            this.cmdHelpSpeller.Click += new System.EventHandler(this.cmdhelpButton_Click);
            // 
            // ribbonPanel27
            // 
            this.ribbonPanel27.Items.Add(this.cmdbuttonSpellerCommandBackground);
            this.ribbonPanel27.Items.Add(this.cmdbuttonSpellerCommandCheckWordStart);
            this.ribbonPanel27.Items.Add(this.cmdbuttonSpellerCommandCheckWordStop);
            this.ribbonPanel27.Items.Add(this.cmdbuttonSpellerCommandRemoveHighlight);
            this.ribbonPanel27.Items.Add(this.cmdbuttonSpellerCommandClearBuffer);
            this.ribbonPanel27.Text = "Check Spelling";
            // 
            // cmdbuttonSpellerCommandBackground
            // 
            this.cmdbuttonSpellerCommandBackground.CheckOnClick = true;
            this.cmdbuttonSpellerCommandBackground.Image = global::GarvaRex.EditorDemo.Properties.Resources.magic_wand5;
            this.cmdbuttonSpellerCommandBackground.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.magic_wand5;
            this.cmdbuttonSpellerCommandBackground.Text = "Background Checking";
            this.cmdbuttonSpellerCommandBackground.Click += new System.EventHandler(this.cmdbuttonSpellerCommandBackground_Click);
            // 
            // cmdbuttonSpellerCommandCheckWordStart
            // 
            this.cmdbuttonSpellerCommandCheckWordStart.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdbuttonSpellerCommandCheckWordStart.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.magic_wand7;
            this.cmdbuttonSpellerCommandCheckWordStart.Text = "Start Word by Word";
            this.cmdbuttonSpellerCommandCheckWordStart.Click += new System.EventHandler(this.cmdbuttonSpellerCommandCheckWordStart_Click);
            // 
            // cmdbuttonSpellerCommandCheckWordStop
            // 
            this.cmdbuttonSpellerCommandCheckWordStop.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdbuttonSpellerCommandCheckWordStop.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.magic_wand7;
            this.cmdbuttonSpellerCommandCheckWordStop.Text = "Stop Word by Word";
            this.cmdbuttonSpellerCommandCheckWordStop.Click += new System.EventHandler(this.cmdbuttonSpellerCommandCheckWordStop_Click);
            // 
            // cmdbuttonSpellerCommandRemoveHighlight
            // 
            this.cmdbuttonSpellerCommandRemoveHighlight.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdbuttonSpellerCommandRemoveHighlight.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.selection_delete;
            this.cmdbuttonSpellerCommandRemoveHighlight.Text = "Remove Highlight";
            this.cmdbuttonSpellerCommandRemoveHighlight.Click += new System.EventHandler(this.cmdbuttonSpellerCommandRemoveHighlight_Click);
            // 
            // cmdbuttonSpellerCommandClearBuffer
            // 
            this.cmdbuttonSpellerCommandClearBuffer.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium;
            this.cmdbuttonSpellerCommandClearBuffer.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.Forms_InputReset;
            this.cmdbuttonSpellerCommandClearBuffer.Text = "Clear Buffer";
            this.cmdbuttonSpellerCommandClearBuffer.Click += new System.EventHandler(this.cmdbuttonSpellerCommandClearBuffer_Click);
            // 
            // ribbonPanel28
            // 
            this.ribbonPanel28.Items.Add(this.cmdbuttonLanguage);
            this.ribbonPanel28.Text = "Language";
            // 
            // cmdbuttonLanguage
            // 
            this.cmdbuttonLanguage.DropDownItems.AddRange(new System.Windows.Forms.RibbonItem[] {
            this.cmdbuttonLanguageDE,
            this.cmdbuttonLanguageCA,
            this.cmdbuttonLanguageAU,
            this.cmdbuttonLanguageIT,
            this.cmdbuttonLanguageFR,
            this.cmdbuttonLanguageGB,
            this.cmdbuttonLanguageUS});
            this.cmdbuttonLanguage.Image = global::GarvaRex.EditorDemo.Properties.Resources.flag_usa;
            this.cmdbuttonLanguage.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.flag_usa1;
            this.cmdbuttonLanguage.Style = System.Windows.Forms.RibbonButtonStyle.DropDown;
            this.cmdbuttonLanguage.Text = "Dictionary";
            // 
            // cmdbuttonLanguageDE
            // 
            this.cmdbuttonLanguageDE.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.cmdbuttonLanguageDE.Text = "de-DE";
            // 
            // cmdbuttonLanguageCA
            // 
            this.cmdbuttonLanguageCA.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.cmdbuttonLanguageCA.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.flag_canada2;
            this.cmdbuttonLanguageCA.Text = "en-CA";
            // 
            // cmdbuttonLanguageAU
            // 
            this.cmdbuttonLanguageAU.AltKey = null;
            this.cmdbuttonLanguageAU.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left;
            this.cmdbuttonLanguageAU.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdbuttonLanguageAU.Image = global::GarvaRex.EditorDemo.Properties.Resources.flag_australia1;
            // 
            // Adjustments to controls the other parts configure
            // 
            // The scroll buttons' images are blank, so they carry their direction as text.
            this.cmdbuttonScrollbarUp.Text = "Up";
            this.cmdbuttonScrollbarLeft.Text = "Left";
            this.cmdbuttonScrollbarDown.Text = "Down";
            this.cmdbuttonScrollbarRight.Text = "Right";
            // The Glyphs drop-down's "No Glyphs" runs the handler named for it.
            this.cmdGlyphVariantNone.Click += new System.EventHandler(this.cmdbuttonGlyphVariantNone_Click);
            // The IMG handler reads Checked, as the Anchor one does.
            this.cmdIMG.CheckOnClick = true;
            // After the outline handler has opened or closed the window the button shows which.
            this.cmdbuttonDocumentOutline.Click += new System.EventHandler(this.cmdbuttonDocumentOutline_Checked);
            // The speller ignores HTML from the start.
            this.cmdtoggleSpellerIgnoreHtml.Checked = true;
            // The Format tab's Info button.
            this.ribbonButton61.Click += new System.EventHandler(this.cmdhelpButton_Click);
            // After ShowHideControl has shown the chosen tab's extra controls they are put beside their items.
            this.ribbon.ActiveTabChanged += new System.EventHandler(this.ribbon_PlaceExtraControls);
        }
    }
}
