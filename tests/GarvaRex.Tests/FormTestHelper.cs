using System;
using System.Collections.Generic;
using System.Linq;
using System.Runtime.ExceptionServices;
using System.Threading;
using System.Windows.Forms;
using GarvaRex.EditorDemo;
using GarvaRex.Netrix;
using Xunit;

namespace GarvaRex.Tests
{
    /// <summary>Tests that start MainFormXP run one at a time (WinForms under Mono is not for parallel forms).</summary>
    [CollectionDefinition(FormTestHelper.Collection, DisableParallelization = true)]
    public class MainFormCollection
    {
    }

    /// <summary>
    /// Starts MainFormXP on an STA thread and works it as a user would: through the controls the
    /// ribbon renders (each has the RibbonTab or RibbonItem it shows as its Tag) and the editor's
    /// text box.
    /// </summary>
    public static class FormTestHelper
    {
        public const string Collection = "MainFormXP";

        /// <summary>Creates and shows MainFormXP (its Load runs), hands it to the test, then closes it.</summary>
        public static void WithMainForm(Action<MainFormXP> test)
        {
            Exception error = null;
            Thread thread = new Thread(() =>
            {
                try
                {
                    using (MainFormXP form = new MainFormXP())
                    {
                        form.Show();
                        DoEvents();
                        test(form);
                        form.Close();
                    }
                }
                catch (Exception e)
                {
                    error = e;
                }
            });
            thread.SetApartmentState(ApartmentState.STA);
            thread.Start();
            thread.Join();
            if (error != null)
            {
                ExceptionDispatchInfo.Capture(error).Throw();
            }
        }

        /// <summary>Lets queued messages and BeginInvoke calls run.</summary>
        public static void DoEvents()
        {
            for (int i = 0; i < 5; i++)
            {
                Application.DoEvents();
            }
        }

        /// <summary>Every control under root, depth first.</summary>
        public static IEnumerable<Control> Controls(Control root)
        {
            foreach (Control child in root.Controls)
            {
                yield return child;
                foreach (Control inner in Controls(child))
                {
                    yield return inner;
                }
            }
        }

        /// <summary>The captions of the ribbon's tab headers, in the order shown.</summary>
        public static string[] TabCaptions(MainFormXP form)
        {
            return Controls(form).Where(c => c.Visible && c.Tag is RibbonTab).OrderBy(c => c.Left).Select(c => c.Text).ToArray();
        }

        /// <summary>Clicks the header of the tab with this caption.</summary>
        public static void SelectTab(MainFormXP form, string caption)
        {
            Button header = Controls(form).OfType<Button>().Single(b => b.Tag is RibbonTab && ((RibbonTab)b.Tag).Text == caption);
            header.PerformClick();
            DoEvents();
        }

        /// <summary>
        /// Clicks the shown ribbon item with this text: a button of the selected tab or of the quick
        /// access toolbar, else an entry of a shown button's drop-down (the orb's included).
        /// </summary>
        public static void ClickItem(MainFormXP form, string text)
        {
            List<Control> shown = Controls(form).Where(c => c.Visible && c.Tag is RibbonItem).ToList();
            Button button = shown.OfType<Button>().FirstOrDefault(b => ((RibbonItem)b.Tag).Text == text);
            if (button != null)
            {
                button.PerformClick();
            }
            else
            {
                ToolStripItem entry = Controls(form).Where(c => c.Visible && c.ContextMenuStrip != null)
                    .SelectMany(c => Entries(c.ContextMenuStrip.Items))
                    .First(i => i.Tag is RibbonItem && ((RibbonItem)i.Tag).Text == text);
                entry.PerformClick();
            }
            DoEvents();
        }

        private static IEnumerable<ToolStripItem> Entries(ToolStripItemCollection items)
        {
            foreach (ToolStripItem item in items)
            {
                yield return item;
                ToolStripMenuItem menuItem = item as ToolStripMenuItem;
                if (menuItem != null)
                {
                    foreach (ToolStripItem inner in Entries(menuItem.DropDownItems))
                    {
                        yield return inner;
                    }
                }
            }
        }

        /// <summary>The editor of the shown document window.</summary>
        public static HtmlEditor Editor(MainFormXP form)
        {
            return Controls(form).OfType<HtmlEditor>().Single(e => e.Visible);
        }

        /// <summary>The editor's text box.</summary>
        public static RichTextBox Box(HtmlEditor editor)
        {
            return Controls(editor).OfType<RichTextBox>().Single();
        }

        /// <summary>Types text at the caret of the editor's text box.</summary>
        public static void Type(HtmlEditor editor, string text)
        {
            RichTextBox box = Box(editor);
            box.Focus();
            box.SelectedText = text;
            DoEvents();
        }

        /// <summary>The control of the given type and name under root.</summary>
        public static T Named<T>(Control root, string name) where T : Control
        {
            return Controls(root).OfType<T>().Single(c => c.Name == name);
        }

        /// <summary>Selects text in the editor's text box.</summary>
        public static void Select(HtmlEditor editor, int start, int length)
        {
            Box(editor).Select(start, length);
            DoEvents();
        }

        /// <summary>
        /// Answers the next shown form that matches, from a timer on the UI thread (it runs while a
        /// modal dialog waits), as a user would. Dispose the result to stop waiting.
        /// </summary>
        public static System.Windows.Forms.Timer WhenShown(Func<Form, bool> match, Action<Form> answer)
        {
            System.Windows.Forms.Timer timer = new System.Windows.Forms.Timer();
            timer.Interval = 50;
            timer.Tick += delegate
            {
                Form shown = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f.Visible && match(f));
                if (shown != null)
                {
                    timer.Stop();
                    answer(shown);
                }
            };
            timer.Start();
            return timer;
        }
    }
}
