using System;
using System.Windows.Forms;
using System.IO;
using GarvaRex.Netrix.UserInterface.ColorPicker;

namespace GarvaRex.EditorDemo
{
    partial class MainFormXP
    {
        // Display, Control, Text, HelpLine, Spell Checker, Help and About commands.

        private void cmdbuttonHelpText_Click(object sender, EventArgs e)
        {
            // Reuse currently opened document content and replace with new text
            EditorDocument.HtmlEditor.DesignModeEnabled = true;
            WaitForReady(true);

            StreamReader reader;
            using (Stream stream = GetType().Assembly.GetManifestResourceStream("GarvaRex.EditorDemo.Resources.Html.Text.htm"))
            {
                reader = new StreamReader(stream);
                string fileText = reader.ReadToEnd();
                EditorDocument.HtmlEditor.LoadHtml(fileText);
                reader.Dispose();
            }
            EditorDocument.HtmlEditor.DesignModeEnabled = true;
        }

        private void cmdIMG_Click(object sender, EventArgs e)
        {
            if (cmdIMG.Checked == true)
            {
                ShowEventWindow();
            }
        }

        private void cmdButtonGrid_Click(object sender, EventArgs e)
        {
            // TODO issue 9
        }

        private void cmdPositionToFront_Click(object sender, EventArgs e)
        {
            // TODO issue 9
        }

        private void cmdPositionToBack_Click(object sender, EventArgs e)
        {
            // TODO issue 9
        }

        private void cmdPositionMultipleSelection_Click(object sender, EventArgs e)
        {
            // TODO issue 9
        }

        private void cmdAttachEvent_Click(object sender, EventArgs e)
        {
            // TODO issue 9
        }

        private void cmdtogglebuttonControlShowEvent_Click(object sender, EventArgs e)
        {
            // TODO issue 9
        }

        private void cmdtoggleHelpLineA_Click(object sender, EventArgs e)
        {
            // TODO issue 9
        }

        private void cmdtoggleHelpLineB_Click(object sender, EventArgs e)
        {
            // TODO issue 9
        }

        private void cmdHelpLineSnap_Click(object sender, EventArgs e)
        {
            // TODO issue 9
        }

        private void cmdHelpLineSnapToGrid_Click(object sender, EventArgs e)
        {
            // TODO issue 9
        }

        private void cmdtoggleSpellerIgnoreHtml_Click(object sender, EventArgs e)
        {
            // TODO issue 9
        }

        private void cmdtoggleSpellerIgnoreWordsWithDigits_Click(object sender, EventArgs e)
        {
            // TODO issue 9
        }

        private void cmdPhoneticNearMiss_Click(object sender, EventArgs e)
        {
            // TODO issue 9
        }

        private void cmdPhonetic_Click(object sender, EventArgs e)
        {
            // TODO issue 9
        }

        private void cmdNearMiss_Clicked(object sender, EventArgs e)
        {
            // TODO issue 9
        }

        private void cmdDouble_Clicked(object sender, EventArgs e)
        {
            // TODO issue 9
        }

        private void cmdWords_Clicked(object sender, EventArgs e)
        {
            // TODO issue 9
        }

        private void cmdDoted_Click(object sender, EventArgs e)
        {
            // TODO issue 9
        }

        private void cmdThick_Click(object sender, EventArgs e)
        {
            // TODO issue 9
        }

        private void cmdWave_Click(object sender, EventArgs e)
        {
            // TODO issue 9
        }

        private void cmdThickDash_Click(object sender, EventArgs e)
        {
            // TODO issue 9
        }

        private void cmdbuttonLanguageAU_Click(object sender, EventArgs e)
        {
            // TODO issue 9
        }

        private void cmdbuttonLanguageIT_Click(object sender, EventArgs e)
        {
            // TODO issue 9
        }

        private void cmdbuttonLanguageFR_Click(object sender, EventArgs e)
        {
            // TODO issue 9
        }

        private void cmdbuttonLanguageGB_Click(object sender, EventArgs e)
        {
            // TODO issue 9
        }

        private void cmdbuttonLanguageUS_Click(object sender, EventArgs e)
        {
            // TODO issue 9
        }

        private void cmdAboutUs1_Click(object sender, EventArgs e)
        {
            // TODO issue 9
        }

        private void colorPickerforspellchecker_Clicked(object sender, ColorChangedEventArgs e)
        {
            // TODO issue 9
        }

        private void cmdHelpLineColorA_Click(object sender, ColorChangedEventArgs e)
        {
            // TODO issue 9
        }

        private void ShowCommonHelp()
        {
            // TODO issue 9
        }

        private void ShowEventWindow()
        {
            // TODO issue 9
        }
    }
}
