// Stand-in for the HTML editing engine: the spell checker. Checking is handed to WeCantSpell.Hunspell
// with the hunspell dictionaries (name_REGION.dic/.aff beside the program or in the system's
// hunspell folder); misspelt words are marked in the editor's text box.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using WeCantSpell.Hunspell;
using GarvaRex.Netrix.WebEditing.HighLighting;

namespace GarvaRex.Netrix.PlugIns.SpellChecker
{
    public enum SuggestionType { PhoneticNearMiss, Phonetic, NearMiss }

    /// <summary>The plug-in: its commands go to HtmlEditor.InvokeCommand; GetSpeller gives an editor's checker.</summary>
    public class SpellCheckerPlugin
    {
        static readonly SpellCommands commands = new SpellCommands();
        public SpellCommands Commands { get { return commands; } }
        public Speller GetSpeller(HtmlEditor editor) { return editor.SpellChecker; }
    }

    public class SpellCommands
    {
        internal SpellCommands() { }
        public readonly EditorCommand ClearBuffer = new EditorCommand("ClearBuffer", e => e.SpellChecker.ClearBuffer());
        public readonly EditorCommand RemoveHighLight = new EditorCommand("RemoveHighLight", e => e.SpellChecker.RemoveHighLight());
        public readonly EditorCommand StartWordByWord = new EditorCommand("StartWordByWord", e => { e.SpellChecker.WordByWord = true; e.SpellChecker.CheckNextWord(); });
        public readonly EditorCommand StopWordByWord = new EditorCommand("StopWordByWord", e => e.SpellChecker.WordByWord = false);
        public readonly EditorCommand StartBackground = new EditorCommand("StartBackground", e => e.SpellChecker.BackgroundService = true);
        public readonly EditorCommand StopBackground = new EditorCommand("StopBackground", e => e.SpellChecker.BackgroundService = false);
    }

    /// <summary>An editor's spell checker.</summary>
    public class Speller
    {
        static readonly string[] Folders = { AppDomain.CurrentDomain.BaseDirectory, "/usr/share/hunspell" };
        static readonly Dictionary<string, WordList> dictionaries = new Dictionary<string, WordList>();
        static readonly Regex Word = new Regex(@"[\p{L}\p{N}_]+(?:'[\p{L}\p{N}]+)*");
        static readonly Regex Markup = new Regex(@"<[^>]*>|&#?\w+;");
        readonly HtmlEditor editor;
        readonly Dictionary<string, bool> buffer = new Dictionary<string, bool>();
        readonly Timer timer = new Timer { Interval = 400 };
        bool background, ignoreHtml, ignoreWordsWithDigits;
        string language = "en-US";

        internal Speller(HtmlEditor editor)
        {
            this.editor = editor;
            HighLightStyle = new HighLightStyle { LineColor = new HighlightColor(Color.Red, ColorType.TrueColor), UnderlineStyle = UnderlineStyle.Wave };
            IgnoreHtml = true;
            timer.Tick += (s, e) => { timer.Stop(); Recheck(); };
            editor.ContentChanged += (s, e) => { if (background) { timer.Stop(); timer.Start(); } };
        }

        /// <summary>The style misspelt words are marked in (LineColor: the mark's colour).</summary>
        public HighLightStyle HighLightStyle { get; set; }
        /// <summary>Skip markup (tags and entities) when checking.</summary>
        public bool IgnoreHtml { get { return ignoreHtml; } set { ignoreHtml = value; Recheck(); } }
        public bool IgnoreWordsWithDigits { get { return ignoreWordsWithDigits; } set { ignoreWordsWithDigits = value; Recheck(); } }
        /// <summary>The kind of suggestions wanted; kept as set.</summary>
        public SuggestionType SuggestionType { get; set; }
        /// <summary>True while word-by-word checking runs (the StartWordByWord/StopWordByWord commands).</summary>
        public bool WordByWord { get; internal set; }

        /// <summary>The dictionary's language: en-US, en-GB, en-AU, fr-FR, it-IT...</summary>
        public string Language
        {
            get { return language; }
            set { language = value; buffer.Clear(); Recheck(); }
        }

        /// <summary>On: marks the document's misspelt words now and again after each change.</summary>
        public bool BackgroundService
        {
            get { return background; }
            set { background = value; timer.Stop(); Recheck(); }
        }

        public bool CheckWord(string word)
        {
            bool correct;
            if (!buffer.TryGetValue(word, out correct)) buffer[word] = correct = Dictionary.Check(word);
            return correct;
        }

        /// <summary>Marks the misspelt words in the selection (the whole document when nothing is selected); returns how many.</summary>
        public int DoWordCheckingSelected()
        {
            int length = editor.SelLength;
            return length > 0 ? MarkWords(editor.SelStart, length) : MarkWords(0, editor.Html.Length);
        }

        /// <summary>Selects the next misspelt word after the selection; false when there is none.</summary>
        public bool CheckNextWord()
        {
            Match wrong = Words(editor.SelStart + editor.SelLength).FirstOrDefault(m => !CheckWord(m.Value));
            if (wrong != null) editor.Select(wrong.Index, wrong.Length);
            return wrong != null;
        }

        internal void ClearBuffer() { buffer.Clear(); }
        // While background checking runs, the marks follow the document and the options at once.
        void Recheck() { if (background) MarkWords(0, editor.Html.Length); }
        internal void RemoveHighLight() { editor.RemoveSegments(s => s.Owner == this); }

        int MarkWords(int start, int length)
        {
            editor.RemoveSegments(s => s.Owner == this && s.Start >= start && s.Start < start + length);
            List<Match> wrong = Words(start).Where(m => m.Index + m.Length <= start + length && !CheckWord(m.Value)).ToList();
            foreach (Match m in wrong) editor.AddSegment(new HighLightSegment(editor, m.Index, m.Length, HighLightStyle, this));
            return wrong.Count;
        }

        IEnumerable<Match> Words(int from)
        {
            string text = editor.Html;
            if (IgnoreHtml) text = Markup.Replace(text, m => new string(' ', m.Length));
            return Word.Matches(text).Cast<Match>().Where(m => m.Index >= from && !m.Value.All(char.IsDigit) && !(IgnoreWordsWithDigits && m.Value.Any(char.IsDigit)));
        }

        WordList Dictionary
        {
            get
            {
                WordList list;
                if (dictionaries.TryGetValue(language, out list)) return list;
                string name = language.Replace('-', '_');
                string folder = Folders.FirstOrDefault(f => File.Exists(Path.Combine(f, name + ".dic")));
                if (folder == null) throw new FileNotFoundException("No hunspell dictionary " + name + ".dic found beside the program or in " + Folders[1]);
                return dictionaries[language] = WordList.CreateFromFiles(Path.Combine(folder, name + ".dic"), Path.Combine(folder, name + ".aff"));
            }
        }
    }
}
