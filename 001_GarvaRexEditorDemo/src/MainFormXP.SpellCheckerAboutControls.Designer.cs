using System;
using System.Windows.Forms;
using GarvaRex.Netrix;
using GarvaRex.Netrix.ComInterop;
using GarvaRex.EditorDemo.Properties;
using GarvaRex.Netrix.WebEditing;
using GarvaRex.Netrix.WebEditing.Highlighter;
using GarvaRex.Netrix.WebEditing.Elements;
using GarvaRex.Netrix.WebEditing.Styles;
using System.Web;
using GarvaRex.Netrix.Plugin.HtmlFormatter;
using GarvaRex.Netrix.UserInterface.Dialogs;
using WeifenLuo.WinFormsUI.Docking;
using GarvaRex.Netrix.UserInterface;
using GarvaRex.CodeEditor.Demo;
using GarvaRex.Netrix.PlugIns.HelpLine;
using GarvaRex.Netrix.Plugin.SpellChecker;
using GarvaRex.Netrix.WebEditing.Interfaces;
using GarvaRex.Netrix.Plugin.TableDesigner;
using GarvaRex.Netrix.UserInterface.MessageBox;
using System.Drawing;
using GarvaRex.CodeEditor;
namespace GarvaRex.EditorDemo
{
    public partial class MainFormXP : Form
    {
        /// <summary>
        /// Only sets properties and handlers, so every referenced control must already be
        /// constructed; the dock skin is built from local gradients and assigned to dockPanel at
        /// the end.
        /// </summary>
        private void InitializeSpellCheckerAboutTabAndControls()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(MainFormXP));
            WeifenLuo.WinFormsUI.Docking.DockPanelSkin dockPanelSkin8 = new WeifenLuo.WinFormsUI.Docking.DockPanelSkin();
            WeifenLuo.WinFormsUI.Docking.AutoHideStripSkin autoHideStripSkin8 = new WeifenLuo.WinFormsUI.Docking.AutoHideStripSkin();
            WeifenLuo.WinFormsUI.Docking.DockPanelGradient dockPanelGradient18 = new WeifenLuo.WinFormsUI.Docking.DockPanelGradient();
            WeifenLuo.WinFormsUI.Docking.TabGradient tabGradient48 = new WeifenLuo.WinFormsUI.Docking.TabGradient();
            WeifenLuo.WinFormsUI.Docking.DockPaneStripSkin dockPaneStripSkin8 = new WeifenLuo.WinFormsUI.Docking.DockPaneStripSkin();
            WeifenLuo.WinFormsUI.Docking.DockPaneStripGradient dockPaneStripGradient16 = new WeifenLuo.WinFormsUI.Docking.DockPaneStripGradient();
            WeifenLuo.WinFormsUI.Docking.TabGradient tabGradient49 = new WeifenLuo.WinFormsUI.Docking.TabGradient();
            WeifenLuo.WinFormsUI.Docking.DockPanelGradient dockPanelGradient19 = new WeifenLuo.WinFormsUI.Docking.DockPanelGradient();
            WeifenLuo.WinFormsUI.Docking.TabGradient tabGradient50 = new WeifenLuo.WinFormsUI.Docking.TabGradient();
            WeifenLuo.WinFormsUI.Docking.DockPaneStripToolWindowGradient dockPaneStripToolWindowGradient8 = new WeifenLuo.WinFormsUI.Docking.DockPaneStripToolWindowGradient();
            WeifenLuo.WinFormsUI.Docking.TabGradient tabGradient51 = new WeifenLuo.WinFormsUI.Docking.TabGradient();
            WeifenLuo.WinFormsUI.Docking.TabGradient tabGradient52 = new WeifenLuo.WinFormsUI.Docking.TabGradient();
            WeifenLuo.WinFormsUI.Docking.DockPanelGradient dockPanelGradient20 = new WeifenLuo.WinFormsUI.Docking.DockPanelGradient();
            WeifenLuo.WinFormsUI.Docking.TabGradient tabGradient53 = new WeifenLuo.WinFormsUI.Docking.TabGradient();
            WeifenLuo.WinFormsUI.Docking.TabGradient tabGradient54 = new WeifenLuo.WinFormsUI.Docking.TabGradient();
            this.cmdbuttonLanguageAU.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.flag_australia1;
            this.cmdbuttonLanguageAU.Style = RibbonButtonStyle.Normal;
            this.cmdbuttonLanguageAU.Tag = null;
            this.cmdbuttonLanguageAU.Text = "en-AU";
            this.cmdbuttonLanguageAU.ToolTip = null;
            this.cmdbuttonLanguageAU.ToolTipImage = null;
            this.cmdbuttonLanguageAU.ToolTipTitle = null;
            this.cmdbuttonLanguageAU.Click += new System.EventHandler(this.cmdbuttonLanguageAU_Click);
            // 
            // cmdbuttonLanguageIT
            // 
            this.cmdbuttonLanguageIT.AltKey = null;
            this.cmdbuttonLanguageIT.DropDownArrowDirection = RibbonArrowDirection.Left;
            this.cmdbuttonLanguageIT.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdbuttonLanguageIT.Image = global::GarvaRex.EditorDemo.Properties.Resources.flag_mexico;
            this.cmdbuttonLanguageIT.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.flag_australia2;
            this.cmdbuttonLanguageIT.Style = RibbonButtonStyle.Normal;
            this.cmdbuttonLanguageIT.Tag = null;
            this.cmdbuttonLanguageIT.Text = "it-IT";
            this.cmdbuttonLanguageIT.ToolTip = null;
            this.cmdbuttonLanguageIT.ToolTipImage = null;
            this.cmdbuttonLanguageIT.ToolTipTitle = null;
            this.cmdbuttonLanguageIT.Click += new System.EventHandler(this.cmdbuttonLanguageIT_Click);
            // 
            // cmdbuttonLanguageFR
            // 
            this.cmdbuttonLanguageFR.AltKey = null;
            this.cmdbuttonLanguageFR.DropDownArrowDirection = RibbonArrowDirection.Left;
            this.cmdbuttonLanguageFR.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdbuttonLanguageFR.Image = global::GarvaRex.EditorDemo.Properties.Resources.flag_canada2;
            this.cmdbuttonLanguageFR.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.flag_france;
            this.cmdbuttonLanguageFR.Style = RibbonButtonStyle.Normal;
            this.cmdbuttonLanguageFR.Tag = null;
            this.cmdbuttonLanguageFR.Text = "fr-FR";
            this.cmdbuttonLanguageFR.ToolTip = null;
            this.cmdbuttonLanguageFR.ToolTipImage = null;
            this.cmdbuttonLanguageFR.ToolTipTitle = null;
            this.cmdbuttonLanguageFR.Click += new System.EventHandler(this.cmdbuttonLanguageFR_Click);
            // 
            // cmdbuttonLanguageGB
            // 
            this.cmdbuttonLanguageGB.AltKey = null;
            this.cmdbuttonLanguageGB.DropDownArrowDirection = RibbonArrowDirection.Left;
            this.cmdbuttonLanguageGB.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdbuttonLanguageGB.Image = global::GarvaRex.EditorDemo.Properties.Resources.flag_united_kingdom;
            this.cmdbuttonLanguageGB.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.flag_united_kingdom1;
            this.cmdbuttonLanguageGB.Style = RibbonButtonStyle.Normal;
            this.cmdbuttonLanguageGB.Tag = null;
            this.cmdbuttonLanguageGB.Text = "en-GB";
            this.cmdbuttonLanguageGB.ToolTip = null;
            this.cmdbuttonLanguageGB.ToolTipImage = null;
            this.cmdbuttonLanguageGB.ToolTipTitle = null;
            this.cmdbuttonLanguageGB.Click += new System.EventHandler(this.cmdbuttonLanguageGB_Click);
            // 
            // cmdbuttonLanguageUS
            // 
            this.cmdbuttonLanguageUS.AltKey = null;
            this.cmdbuttonLanguageUS.DropDownArrowDirection = RibbonArrowDirection.Left;
            this.cmdbuttonLanguageUS.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdbuttonLanguageUS.Image = global::GarvaRex.EditorDemo.Properties.Resources.flag_usa;
            this.cmdbuttonLanguageUS.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.flag_usa1;
            this.cmdbuttonLanguageUS.Style = RibbonButtonStyle.Normal;
            this.cmdbuttonLanguageUS.Tag = null;
            this.cmdbuttonLanguageUS.Text = "en-US";
            this.cmdbuttonLanguageUS.ToolTip = null;
            this.cmdbuttonLanguageUS.ToolTipImage = null;
            this.cmdbuttonLanguageUS.ToolTipTitle = null;
            this.cmdbuttonLanguageUS.Click += new System.EventHandler(this.cmdbuttonLanguageUS_Click);
            // 
            // ribbonPanel33
            // 
            this.ribbonPanel33.Items.Add(this.cmdtoggleSpellerIgnoreHtml);
            this.ribbonPanel33.Items.Add(this.cmdtoggleSpellerIgnoreWordsWithDigits);
            this.ribbonPanel33.Items.Add(this.cmdSuggestionType);
            this.ribbonPanel33.Tag = null;
            this.ribbonPanel33.Text = "Options";
            // 
            // cmdtoggleSpellerIgnoreHtml
            // 
            this.cmdtoggleSpellerIgnoreHtml.AltKey = null;
            this.cmdtoggleSpellerIgnoreHtml.CheckOnClick = true;
            this.cmdtoggleSpellerIgnoreHtml.DropDownArrowDirection = RibbonArrowDirection.Down;
            this.cmdtoggleSpellerIgnoreHtml.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdtoggleSpellerIgnoreHtml.Image = global::GarvaRex.EditorDemo.Properties.Resources.text_rich;
            this.cmdtoggleSpellerIgnoreHtml.MaxSizeMode = RibbonElementSizeMode.Medium;
            this.cmdtoggleSpellerIgnoreHtml.MinSizeMode = RibbonElementSizeMode.Medium;
            this.cmdtoggleSpellerIgnoreHtml.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.text_rich2;
            this.cmdtoggleSpellerIgnoreHtml.Style = RibbonButtonStyle.Normal;
            this.cmdtoggleSpellerIgnoreHtml.Tag = null;
            this.cmdtoggleSpellerIgnoreHtml.Text = "Ignore Html";
            this.cmdtoggleSpellerIgnoreHtml.ToolTip = null;
            this.cmdtoggleSpellerIgnoreHtml.ToolTipImage = null;
            this.cmdtoggleSpellerIgnoreHtml.ToolTipTitle = null;
            this.cmdtoggleSpellerIgnoreHtml.Click += new System.EventHandler(this.cmdtoggleSpellerIgnoreHtml_Click);
            // 
            // cmdtoggleSpellerIgnoreWordsWithDigits
            // 
            this.cmdtoggleSpellerIgnoreWordsWithDigits.AltKey = null;
            this.cmdtoggleSpellerIgnoreWordsWithDigits.CheckOnClick = true;
            this.cmdtoggleSpellerIgnoreWordsWithDigits.DropDownArrowDirection = RibbonArrowDirection.Down;
            this.cmdtoggleSpellerIgnoreWordsWithDigits.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdtoggleSpellerIgnoreWordsWithDigits.Image = global::GarvaRex.EditorDemo.Properties.Resources.text_marked;
            this.cmdtoggleSpellerIgnoreWordsWithDigits.MaxSizeMode = RibbonElementSizeMode.Medium;
            this.cmdtoggleSpellerIgnoreWordsWithDigits.MinSizeMode = RibbonElementSizeMode.Medium;
            this.cmdtoggleSpellerIgnoreWordsWithDigits.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.text_marked1;
            this.cmdtoggleSpellerIgnoreWordsWithDigits.Style = RibbonButtonStyle.Normal;
            this.cmdtoggleSpellerIgnoreWordsWithDigits.Tag = null;
            this.cmdtoggleSpellerIgnoreWordsWithDigits.Text = "Ignore Words with Digits";
            this.cmdtoggleSpellerIgnoreWordsWithDigits.ToolTip = null;
            this.cmdtoggleSpellerIgnoreWordsWithDigits.ToolTipImage = null;
            this.cmdtoggleSpellerIgnoreWordsWithDigits.ToolTipTitle = null;
            this.cmdtoggleSpellerIgnoreWordsWithDigits.Click += new System.EventHandler(this.cmdtoggleSpellerIgnoreWordsWithDigits_Click);
            // 
            // cmdSuggestionType
            // 
            this.cmdSuggestionType.AltKey = null;
            this.cmdSuggestionType.DropDownArrowDirection = RibbonArrowDirection.Down;
            this.cmdSuggestionType.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdSuggestionType.DropDownItems.Add(this.cmdPhoneticNearMiss);
            this.cmdSuggestionType.DropDownItems.Add(this.cmdPhonetic);
            this.cmdSuggestionType.DropDownItems.Add(this.cmdNearMiss);
            this.cmdSuggestionType.Image = ((System.Drawing.Image)(resources.GetObject("cmdSuggestionType.Image")));
            this.cmdSuggestionType.MaxSizeMode = RibbonElementSizeMode.Medium;
            this.cmdSuggestionType.MinSizeMode = RibbonElementSizeMode.Medium;
            this.cmdSuggestionType.SmallImage = ((System.Drawing.Image)(resources.GetObject("cmdSuggestionType.SmallImage")));
            this.cmdSuggestionType.Style = RibbonButtonStyle.DropDown;
            this.cmdSuggestionType.Tag = null;
            this.cmdSuggestionType.Text = "Suggestion Type";
            this.cmdSuggestionType.ToolTip = null;
            this.cmdSuggestionType.ToolTipImage = null;
            this.cmdSuggestionType.ToolTipTitle = null;
            // 
            // cmdPhoneticNearMiss
            // 
            this.cmdPhoneticNearMiss.AltKey = null;
            this.cmdPhoneticNearMiss.DropDownArrowDirection = RibbonArrowDirection.Left;
            this.cmdPhoneticNearMiss.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdPhoneticNearMiss.Image = ((System.Drawing.Image)(resources.GetObject("cmdPhoneticNearMiss.Image")));
            this.cmdPhoneticNearMiss.SmallImage = ((System.Drawing.Image)(resources.GetObject("cmdPhoneticNearMiss.SmallImage")));
            this.cmdPhoneticNearMiss.Style = RibbonButtonStyle.Normal;
            this.cmdPhoneticNearMiss.Tag = null;
            this.cmdPhoneticNearMiss.Text = "PhoneticNearMiss";
            this.cmdPhoneticNearMiss.ToolTip = null;
            this.cmdPhoneticNearMiss.ToolTipImage = null;
            this.cmdPhoneticNearMiss.ToolTipTitle = null;
            this.cmdPhoneticNearMiss.Click += new System.EventHandler(this.cmdPhoneticNearMiss_Click);

            // 
            // cmdPhonetic
            // 
            this.cmdPhonetic.AltKey = null;
            this.cmdPhonetic.DropDownArrowDirection = RibbonArrowDirection.Left;
            this.cmdPhonetic.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdPhonetic.Image = ((System.Drawing.Image)(resources.GetObject("cmdPhonetic.Image")));
            this.cmdPhonetic.SmallImage = ((System.Drawing.Image)(resources.GetObject("cmdPhonetic.SmallImage")));
            this.cmdPhonetic.Style = RibbonButtonStyle.Normal;
            this.cmdPhonetic.Tag = null;
            this.cmdPhonetic.Text = "Phonetic";
            this.cmdPhonetic.ToolTip = null;
            this.cmdPhonetic.ToolTipImage = null;
            this.cmdPhonetic.ToolTipTitle = null;
            this.cmdPhonetic.Click += new System.EventHandler(this.cmdPhonetic_Click);
            // 
            // cmdNearMiss
            // 
            this.cmdNearMiss.AltKey = null;
            this.cmdNearMiss.DropDownArrowDirection = RibbonArrowDirection.Left;
            this.cmdNearMiss.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdNearMiss.Image = ((System.Drawing.Image)(resources.GetObject("cmdNearMiss.Image")));
            this.cmdNearMiss.SmallImage = ((System.Drawing.Image)(resources.GetObject("cmdNearMiss.SmallImage")));
            this.cmdNearMiss.Style = RibbonButtonStyle.Normal;
            this.cmdNearMiss.Tag = null;
            this.cmdNearMiss.Text = "NearMiss";
            this.cmdNearMiss.ToolTip = null;
            this.cmdNearMiss.ToolTipImage = null;
            this.cmdNearMiss.ToolTipTitle = null;
            this.cmdNearMiss.Click += new System.EventHandler(this.cmdNearMiss_Clicked);
            // 
            // ribbonPanel34
            // 
            this.ribbonPanel34.Items.Add(this.ribbonButton6);
            this.ribbonPanel34.Items.Add(this.ribbonButton9);
            this.ribbonPanel34.Tag = null;
            this.ribbonPanel34.Text = "Highlight Styles";
            // 
            // ribbonButton6
            // 
            this.ribbonButton6.AltKey = null;
            this.ribbonButton6.DropDownArrowDirection = RibbonArrowDirection.Down;
            this.ribbonButton6.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.ribbonButton6.DropDownItems.Add(this.cmdDouble);
            this.ribbonButton6.DropDownItems.Add(this.cmdWords);
            this.ribbonButton6.DropDownItems.Add(this.cmdDotted);
            this.ribbonButton6.DropDownItems.Add(this.cmdThick);
            this.ribbonButton6.DropDownItems.Add(this.cmdWave);
            this.ribbonButton6.DropDownItems.Add(this.cmdThickDash);
            this.ribbonButton6.Image = ((System.Drawing.Image)(resources.GetObject("ribbonButton6.Image")));
            this.ribbonButton6.MaxSizeMode = RibbonElementSizeMode.Medium;
            this.ribbonButton6.MinSizeMode = RibbonElementSizeMode.Medium;
            this.ribbonButton6.SmallImage = ((System.Drawing.Image)(resources.GetObject("ribbonButton6.SmallImage")));
            this.ribbonButton6.Style = RibbonButtonStyle.DropDown;
            this.ribbonButton6.Tag = null;
            this.ribbonButton6.Text = "Select style for spell checker";
            this.ribbonButton6.ToolTip = null;
            this.ribbonButton6.ToolTipImage = null;
            this.ribbonButton6.ToolTipTitle = null;
            // 
            // cmdDouble
            // 
            this.cmdDouble.AltKey = null;
            this.cmdDouble.DropDownArrowDirection = RibbonArrowDirection.Left;
            this.cmdDouble.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdDouble.Image = ((System.Drawing.Image)(resources.GetObject("cmdDouble.Image")));
            this.cmdDouble.SmallImage = ((System.Drawing.Image)(resources.GetObject("cmdDouble.SmallImage")));
            this.cmdDouble.Style = RibbonButtonStyle.Normal;
            this.cmdDouble.Tag = null;
            this.cmdDouble.Text = "Double";
            this.cmdDouble.ToolTip = null;
            this.cmdDouble.ToolTipImage = null;
            this.cmdDouble.ToolTipTitle = null;
            this.cmdDouble.Click += new System.EventHandler(this.cmdDouble_Clicked);
            // 
            // cmdWords
            // 
            this.cmdWords.AltKey = null;
            this.cmdWords.DropDownArrowDirection = RibbonArrowDirection.Left;
            this.cmdWords.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdWords.Image = ((System.Drawing.Image)(resources.GetObject("cmdWords.Image")));
            this.cmdWords.SmallImage = ((System.Drawing.Image)(resources.GetObject("cmdWords.SmallImage")));
            this.cmdWords.Style = RibbonButtonStyle.Normal;
            this.cmdWords.Tag = null;
            this.cmdWords.Text = "Words";
            this.cmdWords.ToolTip = null;
            this.cmdWords.ToolTipImage = null;
            this.cmdWords.ToolTipTitle = null;
            this.cmdWords.Click += new System.EventHandler(this.cmdWords_Clicked);
            // 
            // cmdDotted
            // 
            this.cmdDotted.AltKey = null;
            this.cmdDotted.DropDownArrowDirection = RibbonArrowDirection.Left;
            this.cmdDotted.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdDotted.Image = ((System.Drawing.Image)(resources.GetObject("cmdDotted.Image")));
            this.cmdDotted.SmallImage = ((System.Drawing.Image)(resources.GetObject("cmdDotted.SmallImage")));
            this.cmdDotted.Style = RibbonButtonStyle.Normal;
            this.cmdDotted.Tag = null;
            this.cmdDotted.Text = "Dotted";
            this.cmdDotted.ToolTip = null;
            this.cmdDotted.ToolTipImage = null;
            this.cmdDotted.ToolTipTitle = null;
            this.cmdDotted.Click += new System.EventHandler(this.cmdDotted_Click);
            // 
            // cmdThick
            // 
            this.cmdThick.AltKey = null;
            this.cmdThick.DropDownArrowDirection = RibbonArrowDirection.Left;
            this.cmdThick.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdThick.Image = ((System.Drawing.Image)(resources.GetObject("cmdThick.Image")));
            this.cmdThick.SmallImage = ((System.Drawing.Image)(resources.GetObject("cmdThick.SmallImage")));
            this.cmdThick.Style = RibbonButtonStyle.Normal;
            this.cmdThick.Tag = null;
            this.cmdThick.Text = "Thick";
            this.cmdThick.ToolTip = null;
            this.cmdThick.ToolTipImage = null;
            this.cmdThick.ToolTipTitle = null;
            this.cmdThick.Click += new System.EventHandler(this.cmdThick_Click);
            // 
            // cmdWave
            // 
            this.cmdWave.AltKey = null;
            this.cmdWave.CheckOnClick = true;
            this.cmdWave.DropDownArrowDirection = RibbonArrowDirection.Left;
            this.cmdWave.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdWave.Image = ((System.Drawing.Image)(resources.GetObject("cmdWave.Image")));
            this.cmdWave.SmallImage = ((System.Drawing.Image)(resources.GetObject("cmdWave.SmallImage")));
            this.cmdWave.Style = RibbonButtonStyle.Normal;
            this.cmdWave.Tag = null;
            this.cmdWave.Text = "Wave";
            this.cmdWave.ToolTip = null;
            this.cmdWave.ToolTipImage = null;
            this.cmdWave.ToolTipTitle = null;
            this.cmdWave.Click += new System.EventHandler(this.cmdWave_Click);
            // 
            // cmdThickDash
            // 
            this.cmdThickDash.AltKey = null;
            this.cmdThickDash.DropDownArrowDirection = RibbonArrowDirection.Left;
            this.cmdThickDash.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdThickDash.Image = ((System.Drawing.Image)(resources.GetObject("cmdThickDash.Image")));
            this.cmdThickDash.SmallImage = ((System.Drawing.Image)(resources.GetObject("cmdThickDash.SmallImage")));
            this.cmdThickDash.Style = RibbonButtonStyle.Normal;
            this.cmdThickDash.Tag = null;
            this.cmdThickDash.Text = "ThickDash";
            this.cmdThickDash.ToolTip = null;
            this.cmdThickDash.ToolTipImage = null;
            this.cmdThickDash.ToolTipTitle = null;
            this.cmdThickDash.Click += new System.EventHandler(this.cmdThickDash_Click);
            // 
            // ribbonButton9
            // 
            this.ribbonButton9.AltKey = null;
            this.ribbonButton9.DropDownArrowDirection = RibbonArrowDirection.Down;
            this.ribbonButton9.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.ribbonButton9.Image = ((System.Drawing.Image)(resources.GetObject("ribbonButton9.Image")));
            this.ribbonButton9.MaxSizeMode = RibbonElementSizeMode.Medium;
            this.ribbonButton9.MinSizeMode = RibbonElementSizeMode.Medium;
            this.ribbonButton9.SmallImage = ((System.Drawing.Image)(resources.GetObject("ribbonButton9.SmallImage")));
            this.ribbonButton9.Style = RibbonButtonStyle.Normal;
            this.ribbonButton9.Tag = null;          
            this.ribbonButton9.Text = "Color:";
            this.ribbonButton9.ToolTip = null;
            this.ribbonButton9.ToolTipImage = null;
            this.ribbonButton9.ToolTipTitle = null;
            cmdTab.Panels.Add(ribbonPanel36);
            cmdTab.Tag = null;
            cmdTab.Text = "About Us";
            // 
            // ribbonPanel36
            // 
            ribbonPanel36.Items.Add(this.cmdAboutUs1);
            ribbonPanel36.Tag = null;
            ribbonPanel36.Text = "InFo";
            // 
            // cmdAboutUs1
            // 
            this.cmdAboutUs1.AltKey = null;
            this.cmdAboutUs1.DropDownArrowDirection = RibbonArrowDirection.Down;
            this.cmdAboutUs1.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.cmdAboutUs1.Image = global::GarvaRex.EditorDemo.Properties.Resources.information2;
            this.cmdAboutUs1.SmallImage = global::GarvaRex.EditorDemo.Properties.Resources.information2;
            this.cmdAboutUs1.Style = RibbonButtonStyle.Normal;
            this.cmdAboutUs1.Tag = null;
            this.cmdAboutUs1.Text = "About Us";
            this.cmdAboutUs1.ToolTip = null;
            this.cmdAboutUs1.ToolTipImage = null;
            this.cmdAboutUs1.ToolTipTitle = null;
            this.cmdAboutUs1.Click += new System.EventHandler(this.cmdAboutUs1_Click);
            // 
            // ribbonSeparator2
            // 
            this.ribbonSeparator2.AltKey = null;
            this.ribbonSeparator2.Image = null;
            this.ribbonSeparator2.Tag = null;
            this.ribbonSeparator2.Text = null;
            this.ribbonSeparator2.ToolTip = null;
            this.ribbonSeparator2.ToolTipImage = null;
            this.ribbonSeparator2.ToolTipTitle = null;
            // 
            // labelObject
            // 
            this.labelObject.AutoSize = true;
            this.labelObject.Location = new System.Drawing.Point(813, 600);
            this.labelObject.Name = "labelObject";
            this.labelObject.Size = new System.Drawing.Size(0, 13);
            this.labelObject.TabIndex = 7;
            // 
            // openFileDialog1
            // 
            this.openFileDialog1.FileName = "openFileDialog1";
            // 
            // txtSearch
            // 
            this.txtSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.txtSearch.Location = new System.Drawing.Point(271, 86);
            this.txtSearch.Name = "txtSearch";
            this.txtSearch.Size = new System.Drawing.Size(100, 20);
            this.txtSearch.TabIndex = 10;
            this.txtSearch.Visible = false;
            // 
            // colorPickerforspellchecker
            // 
            this.colorPickerforspellchecker.CurrentColor = System.Drawing.Color.Empty;
            this.colorPickerforspellchecker.Location = new System.Drawing.Point(739, 87);
            this.colorPickerforspellchecker.Margin = new System.Windows.Forms.Padding(0);
            this.colorPickerforspellchecker.MaximumSize = new System.Drawing.Size(1000, 21);
            this.colorPickerforspellchecker.MinimumSize = new System.Drawing.Size(140, 21);
            this.colorPickerforspellchecker.Name = "colorPickerforspellchecker";
            this.colorPickerforspellchecker.Size = new System.Drawing.Size(140, 21);
            this.colorPickerforspellchecker.TabIndex = 14;
            this.colorPickerforspellchecker.Visible = false;
            colorPickerforspellchecker.ColorChanged += colorPickerforspellchecker_Clicked;
            // 
            // pixelEditor2
            // 
            this.pixelEditor2.Border = System.Windows.Forms.BorderStyle.None;
            this.pixelEditor2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.pixelEditor2.Location = new System.Drawing.Point(224, 96);
            this.pixelEditor2.Name = "pixelEditor2";
            this.pixelEditor2.Size = new System.Drawing.Size(51, 18);
            this.pixelEditor2.TabIndex = 13;
            this.pixelEditor2.Unit = new System.Web.UI.WebControls.Unit(1, System.Web.UI.WebControls.UnitType.Pixel);
            this.pixelEditor2.Visible = false;
            this.pixelEditor2.ValueChanged += new System.EventHandler(this.pixelEditor2_ValueChanged);
            // 
            // pixelEditor1
            // 
            this.pixelEditor1.Border = System.Windows.Forms.BorderStyle.None;
            this.pixelEditor1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.pixelEditor1.Location = new System.Drawing.Point(225, 73);
            this.pixelEditor1.Name = "pixelEditor1";
            this.pixelEditor1.Size = new System.Drawing.Size(50, 18);
            this.pixelEditor1.TabIndex = 12;
            this.pixelEditor1.Unit = new System.Web.UI.WebControls.Unit(1, System.Web.UI.WebControls.UnitType.Pixel);
            this.pixelEditor1.Visible = false;
            this.pixelEditor1.ValueChanged += new System.EventHandler(this.pixelEditor1_ValueChanged);
            // 
            // cmdHelpLineColorA
            // 
            this.cmdHelpLineColorA.CurrentColor = System.Drawing.Color.Empty;
            this.cmdHelpLineColorA.Enabled = false;
            this.cmdHelpLineColorA.Location = new System.Drawing.Point(276, 55);
            this.cmdHelpLineColorA.Margin = new System.Windows.Forms.Padding(0);
            this.cmdHelpLineColorA.MaximumSize = new System.Drawing.Size(1000, 21);
            this.cmdHelpLineColorA.MinimumSize = new System.Drawing.Size(140, 21);
            this.cmdHelpLineColorA.Name = "cmdHelpLineColorA";
            this.cmdHelpLineColorA.Size = new System.Drawing.Size(140, 21);
            this.cmdHelpLineColorA.TabIndex = 11;
            this.cmdHelpLineColorA.Visible = false;
            cmdHelpLineColorA.ColorChanged += cmdHelpLineColorA_Click;
            // 
            // colorPickerUserControl1
            // 
            this.colorPickerUserControl1.CurrentColor = System.Drawing.Color.Empty;
            this.colorPickerUserControl1.Enabled = false;
            this.colorPickerUserControl1.Location = new System.Drawing.Point(115, 63);
            this.colorPickerUserControl1.Margin = new System.Windows.Forms.Padding(0);
            this.colorPickerUserControl1.MaximumSize = new System.Drawing.Size(1000, 21);
            this.colorPickerUserControl1.MinimumSize = new System.Drawing.Size(140, 21);
            this.colorPickerUserControl1.Name = "colorPickerUserControl1";
            this.colorPickerUserControl1.Size = new System.Drawing.Size(158, 21);
            this.colorPickerUserControl1.TabIndex = 9;
            this.colorPickerUserControl1.Visible = false;
            this.colorPickerUserControl1.ColorChanged += new GarvaRex.Netrix.UserInterface.ColorPicker.ColorChangedEventHandler(this.colorPickerUserControl1_ColorChanged);
            // 
            // dockPanel
            // 
            this.dockPanel.ActiveAutoHideContent = null;
            this.dockPanel.Dock = System.Windows.Forms.DockStyle.Fill;
            this.dockPanel.DockBackColor = System.Drawing.SystemColors.Control;
            this.dockPanel.DocumentStyle = DocumentStyle.DockingWindow;
            this.dockPanel.Location = new System.Drawing.Point(0, 138);
            this.dockPanel.Name = "dockPanel";
            this.dockPanel.Size = new System.Drawing.Size(1020, 545);
            dockPanelGradient18.EndColor = System.Drawing.SystemColors.ControlLight;
            dockPanelGradient18.StartColor = System.Drawing.SystemColors.ControlLight;
            autoHideStripSkin8.DockStripGradient = dockPanelGradient18;
            tabGradient48.EndColor = System.Drawing.SystemColors.Control;
            tabGradient48.StartColor = System.Drawing.SystemColors.Control;
            tabGradient48.TextColor = System.Drawing.SystemColors.ControlDarkDark;
            autoHideStripSkin8.TabGradient = tabGradient48;
            autoHideStripSkin8.TextFont = new System.Drawing.Font("Segoe UI", 9F);
            dockPanelSkin8.AutoHideStripSkin = autoHideStripSkin8;
            tabGradient49.EndColor = System.Drawing.SystemColors.ControlLightLight;
            tabGradient49.StartColor = System.Drawing.SystemColors.ControlLightLight;
            tabGradient49.TextColor = System.Drawing.SystemColors.ControlText;
            dockPaneStripGradient16.ActiveTabGradient = tabGradient49;
            dockPanelGradient19.EndColor = System.Drawing.SystemColors.Control;
            dockPanelGradient19.StartColor = System.Drawing.SystemColors.Control;
            dockPaneStripGradient16.DockStripGradient = dockPanelGradient19;
            tabGradient50.EndColor = System.Drawing.SystemColors.ControlLight;
            tabGradient50.StartColor = System.Drawing.SystemColors.ControlLight;
            tabGradient50.TextColor = System.Drawing.SystemColors.ControlText;
            dockPaneStripGradient16.InactiveTabGradient = tabGradient50;
            dockPaneStripSkin8.DocumentGradient = dockPaneStripGradient16;
            dockPaneStripSkin8.TextFont = new System.Drawing.Font("Segoe UI", 9F);
            tabGradient51.EndColor = System.Drawing.SystemColors.ActiveCaption;
            tabGradient51.LinearGradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            tabGradient51.StartColor = System.Drawing.SystemColors.GradientActiveCaption;
            tabGradient51.TextColor = System.Drawing.SystemColors.ActiveCaptionText;
            dockPaneStripToolWindowGradient8.ActiveCaptionGradient = tabGradient51;
            tabGradient52.EndColor = System.Drawing.SystemColors.Control;
            tabGradient52.StartColor = System.Drawing.SystemColors.Control;
            tabGradient52.TextColor = System.Drawing.SystemColors.ControlText;
            dockPaneStripToolWindowGradient8.ActiveTabGradient = tabGradient52;
            dockPanelGradient20.EndColor = System.Drawing.SystemColors.ControlLight;
            dockPanelGradient20.StartColor = System.Drawing.SystemColors.ControlLight;
            dockPaneStripToolWindowGradient8.DockStripGradient = dockPanelGradient20;
            tabGradient53.EndColor = System.Drawing.SystemColors.InactiveCaption;
            tabGradient53.LinearGradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            tabGradient53.StartColor = System.Drawing.SystemColors.GradientInactiveCaption;
            tabGradient53.TextColor = System.Drawing.SystemColors.InactiveCaptionText;
            dockPaneStripToolWindowGradient8.InactiveCaptionGradient = tabGradient53;
            tabGradient54.EndColor = System.Drawing.Color.Transparent;
            tabGradient54.StartColor = System.Drawing.Color.Transparent;
            tabGradient54.TextColor = System.Drawing.SystemColors.ControlDarkDark;
            dockPaneStripToolWindowGradient8.InactiveTabGradient = tabGradient54;
            dockPaneStripSkin8.ToolWindowGradient = dockPaneStripToolWindowGradient8;
            dockPanelSkin8.DockPaneStripSkin = dockPaneStripSkin8;
            this.dockPanel.Theme = new DockPanelSkinTheme(dockPanelSkin8, this.dockPanel.Theme);
            this.dockPanel.TabIndex = 8;
            // 
            // syntaxDocument3
            // 
            this.syntaxDocument3.Lines = new string[] {
        ""};
            this.syntaxDocument3.MaxUndoBufferSize = 1000;
            this.syntaxDocument3.Modified = false;
            this.syntaxDocument3.UndoStep = 0;
            // 
            // syntaxDocument2
            // 
            this.syntaxDocument2.Lines = new string[] {
        ""};
            this.syntaxDocument2.MaxUndoBufferSize = 1000;
            this.syntaxDocument2.Modified = false;
            this.syntaxDocument2.UndoStep = 0;
            // 
            // syntaxDocument1
            // 
            this.syntaxDocument1.Lines = new string[] {
        ""};
            this.syntaxDocument1.MaxUndoBufferSize = 1000;
            this.syntaxDocument1.Modified = false;
            this.syntaxDocument1.UndoStep = 0;
            // 
            // ribbonButton7
            // 
            this.ribbonButton7.AltKey = null;
            this.ribbonButton7.DropDownArrowDirection = RibbonArrowDirection.Down;
            this.ribbonButton7.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.ribbonButton7.Image = ((System.Drawing.Image)(resources.GetObject("ribbonButton7.Image")));
            this.ribbonButton7.SmallImage = ((System.Drawing.Image)(resources.GetObject("ribbonButton7.SmallImage")));
            this.ribbonButton7.Style = RibbonButtonStyle.Normal;
            this.ribbonButton7.Tag = null;
            this.ribbonButton7.Text = "Testss";
            this.ribbonButton7.ToolTip = null;
            this.ribbonButton7.ToolTipImage = null;
            this.ribbonButton7.ToolTipTitle = null;
            // 
            // ribbonButton4
            // 
            this.ribbonButton4.AltKey = null;
            this.ribbonButton4.DropDownArrowDirection = RibbonArrowDirection.Down;
            this.ribbonButton4.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.ribbonButton4.Image = ((System.Drawing.Image)(resources.GetObject("ribbonButton4.Image")));
            this.ribbonButton4.SmallImage = ((System.Drawing.Image)(resources.GetObject("ribbonButton4.SmallImage")));
            this.ribbonButton4.Style = RibbonButtonStyle.Normal;
            this.ribbonButton4.Tag = null;
            this.ribbonButton4.Text = "2323";
            this.ribbonButton4.ToolTip = null;
            this.ribbonButton4.ToolTipImage = null;
            this.ribbonButton4.ToolTipTitle = null;
            // 
            // ribbonButton3
            // 
            this.ribbonButton3.AltKey = null;
            this.ribbonButton3.DropDownArrowDirection = RibbonArrowDirection.Down;
            this.ribbonButton3.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.ribbonButton3.Image = ((System.Drawing.Image)(resources.GetObject("ribbonButton3.Image")));
            this.ribbonButton3.SmallImage = ((System.Drawing.Image)(resources.GetObject("ribbonButton3.SmallImage")));
            this.ribbonButton3.Style = RibbonButtonStyle.Normal;
            this.ribbonButton3.Tag = null;
            this.ribbonButton3.Text = "None";
            this.ribbonButton3.ToolTip = null;
            this.ribbonButton3.ToolTipImage = null;
            this.ribbonButton3.ToolTipTitle = null;
            // 
            // ribbonButton241
            // 
            this.ribbonButton241.AltKey = null;
            this.ribbonButton241.DropDownArrowDirection = RibbonArrowDirection.Down;
            this.ribbonButton241.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.ribbonButton241.Image = ((System.Drawing.Image)(resources.GetObject("ribbonButton241.Image")));
            this.ribbonButton241.SmallImage = ((System.Drawing.Image)(resources.GetObject("ribbonButton241.SmallImage")));
            this.ribbonButton241.Style = RibbonButtonStyle.Normal;
            this.ribbonButton241.Tag = null;
            this.ribbonButton241.Text = "Customized Quick Acess Toolbar";
            this.ribbonButton241.ToolTip = null;
            this.ribbonButton241.ToolTipImage = null;
            this.ribbonButton241.ToolTipTitle = null;
            // 
            // ribbonButton242
            // 
            this.ribbonButton242.AltKey = null;
            this.ribbonButton242.DropDownArrowDirection = RibbonArrowDirection.Down;
            this.ribbonButton242.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.ribbonButton242.Image = ((System.Drawing.Image)(resources.GetObject("ribbonButton242.Image")));
            this.ribbonButton242.SmallImage = ((System.Drawing.Image)(resources.GetObject("ribbonButton242.SmallImage")));
            this.ribbonButton242.Style = RibbonButtonStyle.Normal;
            this.ribbonButton242.Tag = null;
            this.ribbonButton242.Text = "New";
            this.ribbonButton242.ToolTip = null;
            this.ribbonButton242.ToolTipImage = null;
            this.ribbonButton242.ToolTipTitle = null;
            // 
            // ribbonButton243
            // 
            this.ribbonButton243.AltKey = null;
            this.ribbonButton243.DropDownArrowDirection = RibbonArrowDirection.Down;
            this.ribbonButton243.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.ribbonButton243.Image = ((System.Drawing.Image)(resources.GetObject("ribbonButton243.Image")));
            this.ribbonButton243.SmallImage = ((System.Drawing.Image)(resources.GetObject("ribbonButton243.SmallImage")));
            this.ribbonButton243.Style = RibbonButtonStyle.Normal;
            this.ribbonButton243.Tag = null;
            this.ribbonButton243.Text = "Open";
            this.ribbonButton243.ToolTip = null;
            this.ribbonButton243.ToolTipImage = null;
            this.ribbonButton243.ToolTipTitle = null;
            // 
            // ribbonButton257
            // 
            this.ribbonButton257.AltKey = null;
            this.ribbonButton257.DropDownArrowDirection = RibbonArrowDirection.Left;
            this.ribbonButton257.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.ribbonButton257.Image = ((System.Drawing.Image)(resources.GetObject("ribbonButton257.Image")));
            this.ribbonButton257.SmallImage = ((System.Drawing.Image)(resources.GetObject("ribbonButton257.SmallImage")));
            this.ribbonButton257.Style = RibbonButtonStyle.Normal;
            this.ribbonButton257.Tag = null;
            this.ribbonButton257.Text = "Undo";
            this.ribbonButton257.ToolTip = null;
            this.ribbonButton257.ToolTipImage = null;
            this.ribbonButton257.ToolTipTitle = null;
            // 
            // ribbonButton256
            // 
            this.ribbonButton256.AltKey = null;
            this.ribbonButton256.DropDownArrowDirection = RibbonArrowDirection.Left;
            this.ribbonButton256.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.ribbonButton256.Image = ((System.Drawing.Image)(resources.GetObject("ribbonButton256.Image")));
            this.ribbonButton256.SmallImage = ((System.Drawing.Image)(resources.GetObject("ribbonButton256.SmallImage")));
            this.ribbonButton256.Style = RibbonButtonStyle.Normal;
            this.ribbonButton256.Tag = null;
            this.ribbonButton256.Text = "Save";
            this.ribbonButton256.ToolTip = null;
            this.ribbonButton256.ToolTipImage = null;
            this.ribbonButton256.ToolTipTitle = null;
            // 
            // ribbonButton255
            // 
            this.ribbonButton255.AltKey = null;
            this.ribbonButton255.DropDownArrowDirection = RibbonArrowDirection.Left;
            this.ribbonButton255.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.ribbonButton255.Image = ((System.Drawing.Image)(resources.GetObject("ribbonButton255.Image")));
            this.ribbonButton255.SmallImage = ((System.Drawing.Image)(resources.GetObject("ribbonButton255.SmallImage")));
            this.ribbonButton255.Style = RibbonButtonStyle.Normal;
            this.ribbonButton255.Tag = null;
            this.ribbonButton255.Text = "Open";
            this.ribbonButton255.ToolTip = null;
            this.ribbonButton255.ToolTipImage = null;
            this.ribbonButton255.ToolTipTitle = null;
            // 
            // ribbonButton254
            // 
            this.ribbonButton254.AltKey = null;
            this.ribbonButton254.DropDownArrowDirection = RibbonArrowDirection.Left;
            this.ribbonButton254.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.ribbonButton254.Image = ((System.Drawing.Image)(resources.GetObject("ribbonButton254.Image")));
            this.ribbonButton254.SmallImage = ((System.Drawing.Image)(resources.GetObject("ribbonButton254.SmallImage")));
            this.ribbonButton254.Style = RibbonButtonStyle.Normal;
            this.ribbonButton254.Tag = null;
            this.ribbonButton254.Text = "New";
            this.ribbonButton254.ToolTip = null;
            this.ribbonButton254.ToolTipImage = null;
            this.ribbonButton254.ToolTipTitle = null;
            // 
            // ribbonButton253
            // 
            this.ribbonButton253.AltKey = null;
            this.ribbonButton253.DropDownArrowDirection = RibbonArrowDirection.Left;
            this.ribbonButton253.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.ribbonButton253.Image = ((System.Drawing.Image)(resources.GetObject("ribbonButton253.Image")));
            this.ribbonButton253.SmallImage = ((System.Drawing.Image)(resources.GetObject("ribbonButton253.SmallImage")));
            this.ribbonButton253.Style = RibbonButtonStyle.Normal;
            this.ribbonButton253.Tag = null;
            this.ribbonButton253.Text = null;
            this.ribbonButton253.ToolTip = null;
            this.ribbonButton253.ToolTipImage = null;
            this.ribbonButton253.ToolTipTitle = null;
            // 
            // ribbonButton258
            // 
            this.ribbonButton258.AltKey = null;
            this.ribbonButton258.DropDownArrowDirection = RibbonArrowDirection.Left;
            this.ribbonButton258.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.ribbonButton258.Image = ((System.Drawing.Image)(resources.GetObject("ribbonButton258.Image")));
            this.ribbonButton258.SmallImage = ((System.Drawing.Image)(resources.GetObject("ribbonButton258.SmallImage")));
            this.ribbonButton258.Style = RibbonButtonStyle.Normal;
            this.ribbonButton258.Tag = null;
            this.ribbonButton258.Text = "Redo";
            this.ribbonButton258.ToolTip = null;
            this.ribbonButton258.ToolTipImage = null;
            this.ribbonButton258.ToolTipTitle = null;
            // 
            // ribbonButton259
            // 
            this.ribbonButton259.AltKey = null;
            this.ribbonButton259.DropDownArrowDirection = RibbonArrowDirection.Left;
            this.ribbonButton259.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.ribbonButton259.Image = ((System.Drawing.Image)(resources.GetObject("ribbonButton259.Image")));
            this.ribbonButton259.SmallImage = ((System.Drawing.Image)(resources.GetObject("ribbonButton259.SmallImage")));
            this.ribbonButton259.Style = RibbonButtonStyle.Normal;
            this.ribbonButton259.Tag = null;
            this.ribbonButton259.Text = null;
            this.ribbonButton259.ToolTip = null;
            this.ribbonButton259.ToolTipImage = null;
            this.ribbonButton259.ToolTipTitle = null;
            // 
            // ribbonButton261
            // 
            this.ribbonButton261.AltKey = null;
            this.ribbonButton261.DropDownArrowDirection = RibbonArrowDirection.Left;
            this.ribbonButton261.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.ribbonButton261.Image = ((System.Drawing.Image)(resources.GetObject("ribbonButton261.Image")));
            this.ribbonButton261.SmallImage = ((System.Drawing.Image)(resources.GetObject("ribbonButton261.SmallImage")));
            this.ribbonButton261.Style = RibbonButtonStyle.Normal;
            this.ribbonButton261.Tag = null;
            this.ribbonButton261.Text = "w4t";
            this.ribbonButton261.ToolTip = null;
            this.ribbonButton261.ToolTipImage = null;
            this.ribbonButton261.ToolTipTitle = null;
            // 
            // ribbonButton260
            // 
            this.ribbonButton260.AltKey = null;
            this.ribbonButton260.DropDownArrowDirection = RibbonArrowDirection.Left;
            this.ribbonButton260.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.ribbonButton260.Image = ((System.Drawing.Image)(resources.GetObject("ribbonButton260.Image")));
            this.ribbonButton260.SmallImage = ((System.Drawing.Image)(resources.GetObject("ribbonButton260.SmallImage")));
            this.ribbonButton260.Style = RibbonButtonStyle.Normal;
            this.ribbonButton260.Tag = null;
            this.ribbonButton260.Text = "ersftes";
            this.ribbonButton260.ToolTip = null;
            this.ribbonButton260.ToolTipImage = null;
            this.ribbonButton260.ToolTipTitle = null;
            // 
            // ribbonButton252
            // 
            this.ribbonButton252.AltKey = null;
            this.ribbonButton252.DropDownArrowDirection = RibbonArrowDirection.Down;
            this.ribbonButton252.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.ribbonButton252.Image = ((System.Drawing.Image)(resources.GetObject("ribbonButton252.Image")));
            this.ribbonButton252.SmallImage = ((System.Drawing.Image)(resources.GetObject("ribbonButton252.SmallImage")));
            this.ribbonButton252.Style = RibbonButtonStyle.Normal;
            this.ribbonButton252.Tag = null;
            this.ribbonButton252.Text = "Minimize the Ribbon";
            this.ribbonButton252.ToolTip = null;
            this.ribbonButton252.ToolTipImage = null;
            this.ribbonButton252.ToolTipTitle = null;
            // 
            // ribbonButton251
            // 
            this.ribbonButton251.AltKey = null;
            this.ribbonButton251.DropDownArrowDirection = RibbonArrowDirection.Down;
            this.ribbonButton251.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.ribbonButton251.Image = ((System.Drawing.Image)(resources.GetObject("ribbonButton251.Image")));
            this.ribbonButton251.SmallImage = ((System.Drawing.Image)(resources.GetObject("ribbonButton251.SmallImage")));
            this.ribbonButton251.Style = RibbonButtonStyle.Normal;
            this.ribbonButton251.Tag = null;
            this.ribbonButton251.Text = "More Commands";
            this.ribbonButton251.ToolTip = null;
            this.ribbonButton251.ToolTipImage = null;
            this.ribbonButton251.ToolTipTitle = null;
            // 
            // ribbonButton250
            // 
            this.ribbonButton250.AltKey = null;
            this.ribbonButton250.DropDownArrowDirection = RibbonArrowDirection.Down;
            this.ribbonButton250.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.ribbonButton250.Image = ((System.Drawing.Image)(resources.GetObject("ribbonButton250.Image")));
            this.ribbonButton250.SmallImage = ((System.Drawing.Image)(resources.GetObject("ribbonButton250.SmallImage")));
            this.ribbonButton250.Style = RibbonButtonStyle.Normal;
            this.ribbonButton250.Tag = null;
            this.ribbonButton250.Text = "Show below the Ribbon";
            this.ribbonButton250.ToolTip = null;
            this.ribbonButton250.ToolTipImage = null;
            this.ribbonButton250.ToolTipTitle = null;
            // 
            // ribbonButton248
            // 
            this.ribbonButton248.AltKey = null;
            this.ribbonButton248.DropDownArrowDirection = RibbonArrowDirection.Down;
            this.ribbonButton248.DropDownArrowSize = new System.Drawing.Size(5, 3);
            this.ribbonButton248.Image = ((System.Drawing.Image)(resources.GetObject("ribbonButton248.Image")));
            this.ribbonButton248.SmallImage = ((System.Drawing.Image)(resources.GetObject("ribbonButton248.SmallImage")));
            this.ribbonButton248.Style = RibbonButtonStyle.Normal;
            this.ribbonButton248.Tag = null;
           
        }
    }
}
