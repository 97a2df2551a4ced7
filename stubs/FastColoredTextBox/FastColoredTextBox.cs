// Stand-in for FastColoredTextBox (namespace FastColoredTextBoxNS), written from how 028's formula editor
// (GestioneFormule, ConfrontoVoci) uses it, on a WinForms RichTextBox: lines and places (iChar, iLine), ranges
// whose SetStyle(style, regex)/ClearStyle colour the text, TextChanged with the changed range (the whole text),
// LineInserted/LineRemoved from the change of the line count, KeyPressing, Navigate, find/replace dialogs, and
// an autocomplete popup listing AutocompleteItems whose text starts with the word at the caret, worked from the text box.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Text.RegularExpressions;
using System.Windows.Forms;

namespace FastColoredTextBoxNS
{
    public struct Place
    {
        public int iChar, iLine;
        public Place(int iChar, int iLine) { this.iChar = iChar; this.iLine = iLine; }
        public override string ToString() => "(" + iChar + "," + iLine + ")";
    }

    public abstract class Style
    {
        internal abstract void Apply(RichTextBox box);
    }

    /// <summary>Text colour, background and font style.</summary>
    public class TextStyle : Style
    {
        public Brush ForeBrush { get; set; }
        public Brush BackgroundBrush { get; set; }
        public FontStyle FontStyle { get; set; }
        public TextStyle(Brush foreBrush, Brush backgroundBrush, FontStyle fontStyle) { ForeBrush = foreBrush; BackgroundBrush = backgroundBrush; FontStyle = fontStyle; }
        internal override void Apply(RichTextBox box)
        {
            if (ForeBrush is SolidBrush f) box.SelectionColor = f.Color;
            if (BackgroundBrush is SolidBrush b) box.SelectionBackColor = b.Color.A < 255 ? Blend(b.Color, box.BackColor) : b.Color;
            if (FontStyle != FontStyle.Regular) box.SelectionFont = new Font(box.Font, FontStyle);
        }
        static Color Blend(Color c, Color back)
        {
            float a = c.A / 255f;
            return Color.FromArgb((int)(c.R * a + back.R * (1 - a)), (int)(c.G * a + back.G * (1 - a)), (int)(c.B * a + back.B * (1 - a)));
        }
    }

    /// <summary>Colours of the editor's own marks (kept as given).</summary>
    [Serializable]
    public class ServiceColors
    {
        public Color CollapseMarkerForeColor { get; set; }
        public Color CollapseMarkerBackColor { get; set; }
        public Color CollapseMarkerBorderColor { get; set; }
        public Color ExpandMarkerForeColor { get; set; }
        public Color ExpandMarkerBackColor { get; set; }
        public Color ExpandMarkerBorderColor { get; set; }
    }

    public class Line
    {
        internal Line(string text) { Text = text; }
        public string Text { get; }
        public int Count => Text.Length;
        public override string ToString() => Text;
    }

    /// <summary>A stretch of the text between two places.</summary>
    public class Range : IEnumerable<Place>
    {
        readonly FastColoredTextBox tb;
        Place start, end;
        internal bool live; // the Selection: moving its ends moves the caret
        public Range(FastColoredTextBox tb) { this.tb = tb; }
        public Range(FastColoredTextBox tb, Place start, Place end) : this(tb) { this.start = start; this.end = end; }
        public Range(FastColoredTextBox tb, int iStartChar, int iStartLine, int iEndChar, int iEndLine) : this(tb, new Place(iStartChar, iStartLine), new Place(iEndChar, iEndLine)) { }
        public FastColoredTextBox tb_ => tb;
        public Place Start
        {
            get => live ? tb.PositionToPlace(tb.SelectionStart) : start;
            set { if (live) { tb.SelectionStart = tb.PlaceToPosition(value); tb.SelectionLength = 0; } else start = value; }
        }
        public Place End
        {
            get => live ? tb.PositionToPlace(tb.SelectionStart + tb.SelectionLength) : end;
            set
            {
                if (live) { int s = tb.SelectionStart, e = tb.PlaceToPosition(value); tb.Select(Math.Min(s, e), Math.Abs(e - s)); }
                else end = value;
            }
        }
        int From => Math.Min(tb.PlaceToPosition(Start), tb.PlaceToPosition(End));
        int To => Math.Max(tb.PlaceToPosition(Start), tb.PlaceToPosition(End));
        public string Text => tb.Text.Substring(From, To - From);
        public bool IsEmpty => From == To;
        public int FromLine => Math.Min(Start.iLine, End.iLine);
        public int ToLine => Math.Max(Start.iLine, End.iLine);
        public void SelectAll() { start = new Place(0, 0); end = tb.PositionToPlace(tb.TextLength); if (live) tb.SelectAll(); }

        /// <summary>Colours every match of the regex within the range.</summary>
        public void SetStyle(Style style, string regexPattern) => SetStyle(style, regexPattern, RegexOptions.None);
        public void SetStyle(Style style, string regexPattern, RegexOptions options)
        {
            int from = From; var text = Text;
            tb.Styling(() =>
            {
                foreach (Match m in Regex.Matches(text, regexPattern, options))
                {
                    if (m.Length == 0) continue;
                    tb.FormatLines(from + m.Index, m.Length, () => style.Apply(tb));
                }
            });
        }
        public void SetStyle(Style style) { int f = From, t = To; tb.Styling(() => tb.FormatLines(f, t - f, () => style.Apply(tb))); }
        /// <summary>Puts the range back to the plain colours (whatever styles are named).</summary>
        public void ClearStyle(params Style[] styles)
        {
            // FastColoredTextBox removes only the named styles; here the range loses every colour
            // and font style, including those set by other passes over the same text.
            int f = From, t = To;
            tb.Styling(() => tb.FormatLines(f, t - f, () => { ((RichTextBox)tb).SelectionColor = tb.ForeColor; tb.SelectionBackColor = tb.BackColor; tb.SelectionFont = tb.Font; }));
        }
        public IEnumerable<Range> GetRanges(string regexPattern)
        {
            int from = From;
            foreach (Match m in Regex.Matches(Text, regexPattern))
                yield return new Range(tb, tb.PositionToPlace(from + m.Index), tb.PositionToPlace(from + m.Index + m.Length));
        }
        public IEnumerator<Place> GetEnumerator() { for (int i = From; i < To; i++) yield return tb.PositionToPlace(i); }
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
        public override string ToString() => Text;
    }

    public class TextChangedEventArgs : EventArgs
    {
        public TextChangedEventArgs(Range changedRange) { ChangedRange = changedRange; }
        public Range ChangedRange { get; set; }
    }

    public class LineInsertedEventArgs : EventArgs
    {
        public LineInsertedEventArgs(int index, int count) { Index = index; Count = count; }
        public int Index { get; }
        public int Count { get; }
    }

    public class LineRemovedEventArgs : EventArgs
    {
        public LineRemovedEventArgs(int index, int count, List<int> removedLineIds) { Index = index; Count = count; RemovedLineUniqueIds = removedLineIds; }
        public int Index { get; }
        public int Count { get; }
        /// <summary>
        /// The box always passes an empty list here; FastColoredTextBox lists the unique ids of the
        /// removed lines.
        /// </summary>
        public List<int> RemovedLineUniqueIds { get; }
    }

    /// <summary>
    /// Derives from RichTextBox, where FastColoredTextBox is a UserControl that draws its own text,
    /// so RichTextBox members show through and colours live in the box's own text runs instead of
    /// per-character style indexes.
    /// </summary>
    public class FastColoredTextBox : RichTextBox, System.ComponentModel.ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
        readonly Range selection;
        int styling, lastLineCount = 1;

        public FastColoredTextBox()
        {
            selection = new Range(this) { live = true };
            DetectUrls = false; HideSelection = false; AcceptsTab = true; WordWrap = false; // no wrap, as FastColoredTextBox: a place's line is a line of the text
        }

        public Range Selection => selection;
        public Range Range => new Range(this, new Place(0, 0), PositionToPlace(TextLength));
        public int LinesCount => Math.Max(1, Lines.Length);
        public Line GetLine(int iLine) => new Line(GetLineText(iLine));
        /// <summary>
        /// An index outside the lines gives an empty string here; FastColoredTextBox throws
        /// ArgumentOutOfRangeException.
        /// </summary>
        public string GetLineText(int iLine) => iLine >= 0 && iLine < Lines.Length ? Lines[iLine] : "";
        public Line this[int iLine] => GetLine(iLine);

        internal Place PositionToPlace(int pos)
        {
            pos = Math.Max(0, Math.Min(pos, TextLength));
            int line = GetLineFromCharIndex(pos);
            return new Place(pos - GetFirstCharIndexFromLine(line), line);
        }
        internal int PlaceToPosition(Place p)
        {
            if (p.iLine >= LinesCount) return TextLength;
            int first = GetFirstCharIndexFromLine(Math.Max(0, p.iLine));
            if (first < 0) return TextLength;
            return Math.Min(first + Math.Max(0, Math.Min(p.iChar, GetLineText(p.iLine).Length)), TextLength);
        }
        public Place PointToPlace(Point point) => PositionToPlace(GetCharIndexFromPosition(point));
        public int PlaceToPosition(int iChar, int iLine) => PlaceToPosition(new Place(iChar, iLine));

        /// <summary>Runs a colouring step keeping the caret and raising no change events.</summary>
        internal void Styling(Action a)
        {
            // Mono's RichTextBox colours no run before its handle exists (text set while hidden): it leaves empty runs,
            // after which a click past a line's end gives the next line's start. Such a step runs once the box has it.
            if (!IsHandleCreated) { unstyled += () => Styling(a); return; }
            int s = SelectionStart, l = SelectionLength; styling++;
            try { a(); }
            finally { Select(s, l); styling--; }
        }
        Action unstyled;
        /// <summary>Selects each line's part of the stretch, without its line break, and formats it: Mono's RichTextBox,
        /// formatting across a break, keeps empty runs after it, and a click past that line's end gives the next line's start.</summary>
        internal void FormatLines(int from, int length, Action format)
        {
            var lines = Lines;
            for (int i = GetLineFromCharIndex(from); i < lines.Length && GetFirstCharIndexFromLine(i) < from + length; i++)
            {
                int first = GetFirstCharIndexFromLine(i), s = Math.Max(from, first), e = Math.Min(from + length, first + lines[i].Length);
                if (e > s) { Select(s, e - s); format(); }
            }
        }
        protected override void OnHandleCreated(EventArgs e) { base.OnHandleCreated(e); var a = unstyled; unstyled = null; a?.Invoke(); }
        // Text replaced before the handle exists: the steps queued for the text it had go with it.
        public override string Text { get => base.Text; set { if (!IsHandleCreated) unstyled = null; base.Text = value; } }

        public new event EventHandler<TextChangedEventArgs> TextChanged;
        public event EventHandler<TextChangedEventArgs> TextChangedDelayed;
        public event EventHandler<LineInsertedEventArgs> LineInserted;
        public event EventHandler<LineRemovedEventArgs> LineRemoved;
        public event KeyPressEventHandler KeyPressing;
        public event KeyPressEventHandler KeyPressed;

        protected override void OnTextChanged(EventArgs e)
        {
            base.OnTextChanged(e);
            if (styling > 0) return;
            int count = LinesCount, caretLine = Selection.Start.iLine, last = lastLineCount;
            Place caret = Selection.Start;
            lastLineCount = count; // before the line events: a handler that sets Text again comes back here
            if (count > last) LineInserted?.Invoke(this, new LineInsertedEventArgs(Math.Max(0, caretLine - (count - last) + 1), count - last));
            else if (count < last) LineRemoved?.Invoke(this, new LineRemovedEventArgs(Math.Max(0, caretLine + 1), last - count, new List<int>()));
            // As in FastColoredTextBox, the edit leaves the caret after its text once the line events are handled.
            if (count != last) Selection.Start = caret;
            // FastColoredTextBox passes only the edited lines; here a handler that styles
            // e.ChangedRange restyles all the text on each keystroke.
            var args = new TextChangedEventArgs(Range);
            TextChanged?.Invoke(this, args);
            // Raised at once with the same arguments; FastColoredTextBox raises TextChangedDelayed
            // only after typing pauses for its delay interval.
            TextChangedDelayed?.Invoke(this, args);
        }

        protected override void OnKeyPress(KeyPressEventArgs e)
        {
            KeyPressing?.Invoke(this, e);
            if (e.Handled) return;
            base.OnKeyPress(e);
            KeyPressed?.Invoke(this, e);
        }

        public void AppendText(string text, Style style)
        {
            int from = TextLength;
            AppendText(text);
            Styling(() => { Select(from, TextLength - from); style?.Apply(this); });
        }
        public void InsertText(string text) { SelectedText = text ?? ""; }
        public void InsertText(string text, Style style) { int from = SelectionStart; InsertText(text); Styling(() => { Select(from, (text ?? "").Length); style?.Apply(this); }); }
        /// <summary>Removes the caret's line with the line break before it (the first line with the break after it),
        /// a break being CR LF or a lone LF as the box holds it; the caret stays where the line was joined.</summary>
        public void ClearCurrentLine()
        {
            int line = Selection.Start.iLine, first = GetFirstCharIndexFromLine(line);
            if (first < 0) return;
            string t = Text;
            int end = Math.Min(first + GetLineText(line).Length, t.Length);
            if (line > 0) first -= first >= 2 && t[first - 2] == '\r' && t[first - 1] == '\n' ? 2 : 1;
            else if (end < t.Length) end += end + 1 < t.Length && t[end] == '\r' && t[end + 1] == '\n' ? 2 : 1;
            Select(first, end - first); SelectedText = "";
        }
        /// <summary>Moves the caret to the start of the line and scrolls it into view.</summary>
        public void Navigate(int iLine)
        {
            if (iLine < 0) return;
            Selection.Start = new Place(0, Math.Min(iLine, LinesCount - 1));
            ScrollToCaret();
        }
        public void DoSelectionVisible() => ScrollToCaret();
        /// <summary>
        /// Does nothing; FastColoredTextBox empties its registered style slots here.
        /// </summary>
        public void ClearStylesBuffer() { }

        public void ShowFindDialog() => FindReplace(false);
        public void ShowReplaceDialog() => FindReplace(true);

        void FindReplace(bool replace)
        {
            // A plain dialog, without the match-case, whole-word and regex options of
            // FastColoredTextBox's find and replace forms; with RichTextBoxFinds.None the search
            // ignores case.
            using (var f = new Form { Text = replace ? "Sostituisci" : "Trova", FormBorderStyle = FormBorderStyle.FixedToolWindow, StartPosition = FormStartPosition.CenterParent, ClientSize = new Size(330, replace ? 100 : 70), ShowInTaskbar = false })
            {
                var what = new TextBox { Left = 8, Top = 8, Width = 220, Text = SelectedText };
                var with = new TextBox { Left = 8, Top = 36, Width = 220, Visible = replace };
                var next = new Button { Text = "Trova", Left = 236, Top = 6, Width = 86 };
                var rep = new Button { Text = "Sostituisci", Left = 236, Top = 34, Width = 86, Visible = replace };
                var all = new Button { Text = "Tutti", Left = 236, Top = 62, Width = 86, Visible = replace };
                next.Click += (s, e) =>
                {
                    int at = Find(what.Text, Math.Min(SelectionStart + SelectionLength, TextLength), RichTextBoxFinds.None);
                    if (at < 0) at = Find(what.Text, 0, RichTextBoxFinds.None);
                    if (at >= 0) ScrollToCaret(); else MessageBox.Show(f, "Testo non trovato.");
                };
                rep.Click += (s, e) => { if (SelectionLength > 0 && string.Equals(SelectedText, what.Text, StringComparison.CurrentCultureIgnoreCase)) SelectedText = with.Text; next.PerformClick(); };
                all.Click += (s, e) => { if (what.Text.Length > 0) Text = Regex.Replace(Text, Regex.Escape(what.Text), with.Text.Replace("$", "$$"), RegexOptions.IgnoreCase); };
                f.Controls.AddRange(new Control[] { what, with, next, rep, all });
                f.AcceptButton = next;
                f.ShowDialog(FindForm());
            }
        }

        int zoom = 100;
        public int Zoom { get => zoom; set { int was = zoom; zoom = Math.Max(10, value); if (zoom != was) Rescale(zoom / (float)was); } }
        // Mono's RichTextBox ignores ZoomFactor and a new Font drops every colour and style: the zoom scales the
        // font and puts each character's colours and style back.
        void Rescale(float k) => Styling(() =>
        {
            var marks = new List<(Color fore, Color back, FontStyle style)>();
            for (int i = 0; i < TextLength; i++) { Select(i, 1); marks.Add((base.SelectionColor, SelectionBackColor, SelectionFont?.Style ?? Font.Style)); }
            base.Font = new Font(Font.FontFamily, Font.Size * k, Font.Style);
            for (int i = 0; i < marks.Count; i++) { Select(i, 1); base.SelectionColor = marks[i].fore; SelectionBackColor = marks[i].back; if (marks[i].style != Font.Style) SelectionFont = new Font(Font, marks[i].style); }
        });
        /// <summary>
        /// Only stores the colour: selected text is not painted with it as in FastColoredTextBox,
        /// and hiding the RichTextBox property keeps callers from recolouring the selected text.
        /// </summary>
        public new Color SelectionColor { get => selColor; set => selColor = value; }
        Color selColor;
        internal new Color SelectionBackColor { get => base.SelectionBackColor; set => base.SelectionBackColor = value; }
        /// <summary>
        /// These properties only keep their value here; in FastColoredTextBox they drive drawing
        /// and editing, such as line numbers, the current line's colour, auto-indent, bracket
        /// matching and tab width.
        /// </summary>
        public Size AutoScrollMinSize { get; set; }
        public Padding Paddings { get; set; }
        public int CharHeight { get; set; }
        public int CharWidth { get; set; }
        public string CommentPrefix { get; set; }
        public Color DisabledColor { get; set; }
        public Color CurrentLineColor { get; set; }
        public Color LineNumberColor { get; set; }
        public Color IndentBackColor { get; set; }
        public Color ServiceLinesColor { get; set; }
        public bool IsReplaceMode { get; set; }
        public ServiceColors ServiceColors { get; set; }
        public char[] AutoCompleteBracketsList { get; set; }
        public bool AutoCompleteBrackets { get; set; }
        public bool AutoIndent { get; set; }
        public bool AutoIndentChars { get; set; }
        public string AutoIndentCharsPatterns { get; set; }
        public bool AutoIndentExistingLines { get; set; }
        public Brush BackBrush { get; set; }
        public bool ShowLineNumbers { get; set; } = true;
        public int LeftPadding { get; set; }
        public object Language { get; set; }
        public char LeftBracket { get; set; }
        public char RightBracket { get; set; }
        public char LeftBracket2 { get; set; }
        public char RightBracket2 { get; set; }
        /// <summary>
        /// Never set by edits here, unlike FastColoredTextBox, which sets it to true when the text
        /// changes.
        /// </summary>
        public bool IsChanged { get; set; }
        public int TabLength { get; set; } = 4;
        public ImeMode ImeModeDefault { get; set; }
    }

    public enum CompareResult { Hidden, Visible, VisibleAndSelected }

    /// <summary>An entry of the autocomplete popup.</summary>
    public class AutocompleteItem
    {
        public AutocompleteItem() { }
        public AutocompleteItem(string text) { Text = text; }
        public AutocompleteItem(string text, int imageIndex) : this(text) { ImageIndex = imageIndex; }
        public AutocompleteItem(string text, int imageIndex, string menuText) : this(text, imageIndex) { MenuText = menuText; }
        public AutocompleteItem(string text, int imageIndex, string menuText, string toolTipTitle, string toolTipText) : this(text, imageIndex, menuText) { ToolTipTitle = toolTipTitle; ToolTipText = toolTipText; }
        public string Text { get; set; }
        public string MenuText { get; set; }
        public int ImageIndex { get; set; } = -1;
        public string ToolTipTitle { get; set; }
        public string ToolTipText { get; set; }
        public object Tag { get; set; }
        public AutocompleteMenu Parent { get; internal set; }
        public virtual CompareResult Compare(string fragmentText)
        {
            if (Text.StartsWith(fragmentText, StringComparison.InvariantCultureIgnoreCase) && Text != fragmentText) return CompareResult.VisibleAndSelected;
            return CompareResult.Hidden;
        }
        public virtual string GetTextForReplace() => Text;
        public override string ToString() => MenuText ?? Text;
    }

    /// <summary>Snippet item: "^" in the snippet marks where the caret goes.</summary>
    public class SnippetAutocompleteItem : AutocompleteItem
    {
        public SnippetAutocompleteItem(string snippet)
        {
            Text = snippet.Replace("\r", "");
            ToolTipTitle = "Code snippet:"; ToolTipText = Text;
        }
        public override string ToString() => MenuText ?? Text.Replace("\n", " ").Replace("^", "");
        public override string GetTextForReplace() => Text;
        public override CompareResult Compare(string fragmentText)
        {
            if (Text.StartsWith(fragmentText, StringComparison.InvariantCultureIgnoreCase) && Text != fragmentText) return CompareResult.Visible;
            return CompareResult.Hidden;
        }
    }

    public class AutocompleteMenuItems : IEnumerable<AutocompleteItem>
    {
        readonly List<AutocompleteItem> items = new List<AutocompleteItem>();
        readonly AutocompleteMenu menu;
        internal AutocompleteMenuItems(AutocompleteMenu m) { menu = m; }
        public ImageList ImageList { get; set; }
        public int MaximumSize { get; set; }
        public void SetAutocompleteItems(IEnumerable<AutocompleteItem> list) { items.Clear(); foreach (var i in list) { i.Parent = menu; items.Add(i); } }
        public void SetAutocompleteItems(ICollection<string> list) => SetAutocompleteItems(list.Select(s => new AutocompleteItem(s)));
        public void AddAutocompleteItem(AutocompleteItem item) { item.Parent = menu; items.Add(item); }
        public int Count => items.Count;
        public IEnumerator<AutocompleteItem> GetEnumerator() => items.GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    /// <summary>Popup listing the items that fit the word at the caret; Enter/Tab/double click inserts one.</summary>
    public class AutocompleteMenu : ToolStripDropDown
    {
        readonly FastColoredTextBox tb;
        readonly ListBox list = new ListBox { IntegralHeight = false, BorderStyle = BorderStyle.None };
        readonly ToolTip tip = new ToolTip();
        int fragmentStart;

        public AutocompleteMenu(FastColoredTextBox tb)
        {
            this.tb = tb;
            Items = new AutocompleteMenuItems(this);
            AutoClose = true; AutoSize = false; Padding = Padding.Empty;
            var host = new ToolStripControlHost(list) { AutoSize = false, Margin = Padding.Empty, Padding = Padding.Empty, ControlAlign = ContentAlignment.TopLeft };
            base.Items.Add(host);
            Size = new Size(250, 160); host.Size = Size; list.Size = Size;
            list.DoubleClick += (s, e) => Choose();
            list.KeyDown += (s, e) => { if (e.KeyCode == Keys.Enter || e.KeyCode == Keys.Tab) { e.Handled = true; Choose(); } else if (e.KeyCode == Keys.Escape) Close(); };
            list.SelectedIndexChanged += (s, e) => { if (list.SelectedItem is AutocompleteItem i && !string.IsNullOrEmpty(i.ToolTipText)) { tip.ToolTipTitle = i.ToolTipTitle ?? ""; tip.Show(i.ToolTipText, tb, tb.PointToClient(new Point(Right + 2, Top)), ToolTipDuration); } };
            Closed += (s, e) => tip.Hide(tb);
            tb.KeyPress += (s, e) => { if (Visible && !Regex.IsMatch(e.KeyChar.ToString(), SearchPattern)) Close(); };
            // Opens at once on key up; FastColoredTextBox waits AppearInterval milliseconds first,
            // a value this stub stores but never reads.
            tb.KeyUp += (s, e) => { if (char.IsLetterOrDigit((char)e.KeyValue) && !e.Control) Show(false); };
            tb.KeyDown += (s, e) =>
            {
                if (e.Control && e.KeyCode == Keys.Space) { e.Handled = true; e.SuppressKeyPress = true; Show(true); }
                // As in FastColoredTextBox, the text box keeps the focus: the arrows move in the open list, Enter/Tab choose.
                else if (Visible && (e.KeyCode == Keys.Up || e.KeyCode == Keys.Down)) { e.Handled = true; list.SelectedIndex = Math.Max(0, Math.Min(list.Items.Count - 1, list.SelectedIndex + (e.KeyCode == Keys.Down ? 1 : -1))); }
                else if (Visible && (e.KeyCode == Keys.Enter || e.KeyCode == Keys.Tab)) { e.Handled = true; e.SuppressKeyPress = true; Choose(); }
                else if (Visible && e.KeyCode == Keys.Escape) Close();
            };
        }

        public new AutocompleteMenuItems Items { get; }
        public int ToolTipDuration { get; set; } = 3000;
        public int AppearInterval { get; set; } = 500;
        public int MinFragmentLength { get; set; } = 2;
        public string SearchPattern { get; set; } = @"[\w\.]";
        /// <summary>
        /// Not read here: Tab chooses an item whatever its value, while FastColoredTextBox accepts
        /// Tab only when it is true.
        /// </summary>
        public bool AllowTabKey { get; set; }
        public new Size MinimumSize { get => base.MinimumSize; set { base.MinimumSize = value; Size = new Size(Math.Max(Width, value.Width), Math.Max(Height, value.Height)); list.Size = Size; base.Items[0].Size = Size; } }

        /// <summary>Shows the popup for the word before the caret (always when forced, else from MinFragmentLength chars).</summary>
        public void Show(bool forced)
        {
            int caret = tb.SelectionStart; var text = tb.Text;
            int start = caret;
            while (start > 0 && Regex.IsMatch(text[start - 1].ToString(), SearchPattern)) start--;
            var fragment = text.Substring(start, caret - start);
            if (!forced && fragment.Length < MinFragmentLength) { Close(); return; }
            var visible = Items.Where(i => forced && fragment.Length == 0 || i.Compare(fragment) != CompareResult.Hidden).ToList();
            if (visible.Count == 0) { Close(); return; }
            fragmentStart = start;
            list.BeginUpdate(); list.Items.Clear(); foreach (var i in visible) list.Items.Add(i); list.EndUpdate();
            var pt = tb.GetPositionFromCharIndex(caret);
            Show(tb, new Point(pt.X, pt.Y + tb.Font.Height + 2));
            // Mono's drop-down takes the keyboard when shown; the text box keeps it, as with FastColoredTextBox.
            typeof(ToolStrip).GetProperty("KeyboardActive", System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance)?.SetValue(this, false);
            list.SelectedIndex = 0;
        }

        void Choose()
        {
            if (!(list.SelectedItem is AutocompleteItem item)) return;
            Close();
            var text = item.GetTextForReplace();
            int caretAt = text.IndexOf('^');
            text = text.Replace("^", "");
            tb.Select(fragmentStart, tb.SelectionStart - fragmentStart);
            tb.SelectedText = text;
            if (caretAt >= 0) tb.SelectionStart = fragmentStart + caretAt;
            tb.Focus();
        }
    }
}
