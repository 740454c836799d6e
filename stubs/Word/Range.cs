// Stand-in for Microsoft.Office.Interop.Word: Range, Selection, Find/Replacement and the Word
// wildcard translation, over the plain model in Model.cs. Written from the calls this project makes.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Runtime.InteropServices;
using System.Text;
using System.Text.RegularExpressions;
using Microsoft.Office.Core;

namespace Microsoft.Office.Interop.Word
{
    /// <summary>
    /// Emulates Word's Range, Selection and Find over a story's text buffer. A Range holds its
    /// story plus start and end offsets clamped to the story length, and registers itself with the
    /// story through Track. Every text change goes through Document.Edit, and Range repositions
    /// itself from the offset that Edit returns. Find turns Word search syntax into a .NET Regex
    /// through WordPattern, caches it by pattern and options, and moves its range or selection onto
    /// each match. Selection wraps one Range and builds cursor moves, typing, breaks, GoTo and
    /// clipboard calls on top of it.
    /// </summary>
    public enum WdFindWrap { wdFindStop = 0, wdFindContinue = 1, wdFindAsk = 2 }

    public class Range
    {
        internal readonly Story story;
        internal int start, end;
        internal bool Gone; // the text it covered was deleted (used by anchored objects)

        internal Range(Story story, int s, int e)
        {
            this.story = story;
            start = Math.Max(0, Math.Min(s, story.Length));
            end = Math.Max(start, Math.Min(e, story.Length));
            story.Track(this);
        }

        internal Document Doc => story.Doc;
        public Document Document => story.Doc;
        public Application Application => story.Doc.Application;
        public Range Duplicate => new Range(story, start, end);
        /// <summary>True when this range lies within Range, in the same story.</summary>
        public bool InRange(Range Range) => Range != null && Range.story == story && Range.start <= start && end <= Range.end;

        public int Start { get => start; set { start = Math.Max(0, Math.Min(value, story.Length)); if (end < start) end = start; } }
        public int End { get => end; set { end = Math.Max(0, Math.Min(value, story.Length)); if (start > end) start = end; } }

        public string Text
        {
            get => story.Text(start, end);
            set
            {
                int p = Doc.Edit(story, start, end, value ?? "");
                start = p;
                end = Math.Min(story.Length, p + (value ?? "").Length);
            }
        }

        public void SetRange(int Start, int End) { start = Math.Max(0, Math.Min(Start, story.Length)); end = Math.Max(start, Math.Min(End, story.Length)); }
        public void Select() { Doc.ActiveWindow.Selection.MoveTo(story, start, end); }
        public void Collapse(object Direction = null)
        {
            if (Direction != null && Convert.ToInt32(Direction) == (int)WdCollapseDirection.wdCollapseEnd) start = end; else end = start;
        }

        public void InsertAfter(string Text) { int s = start, e = end; int p = Doc.Edit(story, end, end, Text ?? ""); start = Math.Min(s, p); end = p + (Text ?? "").Length; }
        public void InsertBefore(string Text) { int p = Doc.Edit(story, start, start, Text ?? ""); end = Math.Max(end, p + (Text ?? "").Length); start = p; }
        public void InsertParagraphAfter() => InsertAfter("\r");
        public void InsertParagraphBefore() => InsertBefore("\r");

        /// <summary>Deletes the range's text, or one character after a collapsed range; returns the count.</summary>
        public int Delete(object Unit = null, object Count = null)
        {
            // Unit and Count are ignored here, whereas Word deletes that many units. A collapsed
            // range removes only the next character, and never the story's last character (the
            // limit is Length - 1), so at the end of a story nothing is deleted and 0 is returned.
            int e = end > start ? end : Math.Min(start + 1, story.Length - 1);
            int n = e - start;
            if (n <= 0) return 0;
            Doc.Edit(story, start, e, "");
            return n;
        }

        public object Style
        {
            get => Doc.FindStyle(story.Paras[story.ParaIndexAt(start)].Style);
            set { foreach (var i in story.ParasIn(start, end).ToList()) Doc.ApplyStyle(story, i, value); }
        }

        /// <summary>Part of one paragraph reads and writes its characters' runs; more than that, the
        /// paragraphs' fonts (and the runs inside them).</summary>
        public Font Font
        {
            get
            {
                var paras = story.ParasIn(start, end).ToList();
                if (end > start && paras.Count == 1)
                {
                    var span = story.ParaSpans()[paras[0]];
                    if (start > span.Start || end < span.End - 1)
                    {
                        int s = start, e = end;
                        return Tracked(new Font { Targets = new List<FormatBag> { (FormatBag)story.RunAt(s) ?? story.Paras[paras[0]].Font }, Realize = () => story.RunsFor(s, e) });
                    }
                }
                var fonts = paras.Select(i => (FormatBag)story.Paras[i].Font).ToList();
                var runs = story.Runs.Where(x => !x.R.Gone && x.R.start < end && x.R.end > start).Select(x => (FormatBag)x.F).ToList();
                return Tracked(new Font { Targets = fonts, Realize = runs.Count == 0 ? null : (Func<List<FormatBag>>)(() => fonts.Concat(runs).ToList()) });
            }
            set => Font.CopyFrom(value);
        }

        public ParagraphFormat ParagraphFormat
        {
            get => Tracked(new ParagraphFormat { Targets = story.ParasIn(start, end).Select(i => (FormatBag)story.Paras[i].Format).ToList() });
            set => ParagraphFormat.CopyFrom(value);
        }

        /// <summary>While the document tracks changes, a change of this formatting in the main text is a
        /// formatting revision of the range (its Reject puts the earlier values back).</summary>
        private T Tracked<T>(T view) where T : FormatBag
        {
            if (Doc != null && Doc.TrackRevisions && story == Doc.Main)
            {
                view.Track = write =>
                {
                    var at = Duplicate;
                    view.RealizeTargets();
                    var bags = view.Targets ?? new List<FormatBag> { view };
                    var before = bags.Select(b => new Dictionary<string, object>(b.Own)).ToList();
                    write();
                    Doc.RevisionList.Add(new Revision(Doc, WdRevisionType.wdRevisionProperty, at) { Formats = bags, FormatsBefore = before });
                };
            }
            return view;
        }

        public WdColorIndex HighlightColorIndex { get => Font.HighlightColorIndex; set => Font.HighlightColorIndex = value; }

        public Paragraphs Paragraphs => new Paragraphs(() => story.SpansIn(start, end).Select(sp => new Paragraph(story, sp)).ToList(), story)
        { CountOf = () => story.SpansIn(start, end).Count, ItemAt = i => new Paragraph(story, story.SpansIn(start, end)[i - 1]) };
        /// <summary>An insertion point has one character, the one after it, as in Word.</summary>
        public Characters Characters => new Characters(() => Enumerable.Range(start, CharsEnd - start).Select(i => new Range(story, i, i + 1)).ToList())
        { CountOf = () => CharsEnd - start, ItemAt = i => new Range(story, start + i - 1, start + i) };
        private int CharsEnd => end > start ? end : Math.Min(start + 1, story.Length);
        public Sections Sections => new Sections(() => Doc.SectionsOf(this).ToList());
        public Revisions Revisions => new Revisions(() => Doc.RevisionList.Where(r => r.Range.story == story && Overlaps(r.Range)).ToList());
        public Fields Fields => new Fields(() => Doc.FieldList.Where(f => f.Result.story == story && Within(f.Res)).OrderBy(f => f.Result.start).ToList(), Doc);
        public Tables Tables => new Tables(() => Doc.TableList.Where(t => t.Range.story == story && Overlaps(t.Range)).ToList());
        public Cells Cells => new Cells(() => Doc.TableList.SelectMany(t => t.CellList).Where(c => c.Range.story == story && Overlaps(c.Range)).ToList());
        public InlineShapes InlineShapes => new InlineShapes(() => Doc.InlineShapeList.Where(s => s.Range.story == story && Within(s.Range)).ToList());
        public ShapeRange ShapeRange => new ShapeRange(() => Doc.ShapeList.Where(s => s.Anchor.story == story && Overlaps(s.Anchor, true)).ToList());
        public Comments Comments => new Comments(() => Doc.CommentList.Where(c => c.Scope.story == story && Overlaps(c.Scope, true)).ToList(), Doc);
        public ContentControls ContentControls => new ContentControls(() => Doc.ContentControlList.Where(c => c.Range.story == story && Overlaps(c.Range, true)).ToList(), Doc);
        public ListFormat ListFormat => new ListFormat(story, start, end);
        public WdStoryType StoryType => StoryTypeOf(story);
        public ContentControl ParentContentControl =>
            Doc.ContentControlList.Where(c => c.Range0.story == story && !c.Range0.Gone && c.Range0.start <= start && end <= c.Range0.end).OrderBy(c => c.Range0.end - c.Range0.start).FirstOrDefault();

        /// <summary>The next story of the same type (the next section's own header of this kind, the next text box ...).</summary>
        public Range NextStoryRange
        {
            get
            {
                var all = Doc.AllStories().Where(s => StoryTypeOf(s) == StoryType).ToList();
                int i = all.IndexOf(story);
                return i >= 0 && i + 1 < all.Count ? new Range(all[i + 1], 0, all[i + 1].Length) : null;
            }
        }

        internal static WdStoryType StoryTypeOf(Story s)
        {
            switch (s.Kind)
            {
                case StoryKind.Footnote: return WdStoryType.wdFootnotesStory;
                case StoryKind.Endnote: return WdStoryType.wdEndnotesStory;
                case StoryKind.Comment: return WdStoryType.wdCommentsStory;
                case StoryKind.TextFrame: return WdStoryType.wdTextFrameStory;
                case StoryKind.Header:
                case StoryKind.Footer:
                {
                    var i = s.HeaderFooter.Index;
                    int n = i == WdHeaderFooterIndex.wdHeaderFooterEvenPages ? 6 : i == WdHeaderFooterIndex.wdHeaderFooterPrimary ? 7 : 10;
                    return (WdStoryType)(s.Kind == StoryKind.Header ? n : n == 10 ? 11 : n + 2);
                }
                default: return WdStoryType.wdMainTextStory;
            }
        }
        private Find find;
        public Find Find => find ?? (find = new Find(this, null));

        internal bool Within(Range r) => !r.Gone && r.start >= start && r.end <= end && (r.end > r.start || (r.start >= start && r.start <= end));
        internal bool Overlaps(Range r, bool touching = false) =>
            !r.Gone && (r.start < end && r.end > start || (touching || start == end || r.start == r.end) && r.start <= end && r.end >= start);

        /// <summary>Word's Information, answered from the model. Page and line numbers need a renderer
        /// in real Word; here a page ends at each page break and at each section break that starts a
        /// new page, and a line ends at each paragraph mark or manual line break.</summary>
        public object Information(WdInformation Type)
        {
            switch (Type)
            {
                case WdInformation.wdActiveEndPageNumber: return Doc.PageAt(story, end);
                case WdInformation.wdActiveEndAdjustedPageNumber: return Doc.AdjustedPageAt(story, end);
                case WdInformation.wdNumberOfPagesInDocument: return Doc.PageAt(Doc.Main, Doc.Main.Length);
                case WdInformation.wdActiveEndSectionNumber: return Doc.SectionsOf(new Range(story, end, end)).First().Index;
                case WdInformation.wdFirstCharacterLineNumber: return LineOnPage(start);
                case WdInformation.wdVerticalPositionRelativeToPage:
                {
                    var sec = Doc.SectionsOf(this).First();
                    // Line height is an estimate, Normal's font size times 1.2, where Word reports
                    // the rendered position. For example, a top margin of 72, size 11 and the
                    // third line on the page give 72 + 2 × 13.2 = 98.4 points.
                    float lineHeight = Doc.FindStyle("Normal").Font.Size * 1.2f;
                    return sec.PageSetup.TopMargin + (LineOnPage(start) - 1) * lineHeight;
                }
                // Always gives the section's left margin, whatever the text's place on the line,
                // while Word measures the laid-out page.
                case WdInformation.wdHorizontalPositionRelativeToPage: return Doc.SectionsOf(this).First().PageSetup.LeftMargin;
                case WdInformation.wdWithInTable: return Doc.TableList.Any(t => t.CellList.Any(c => c.Range.story == story && c.Range.start <= start && start < c.Range.end));
                case WdInformation.wdInHeaderFooter: return story.Kind == StoryKind.Header || story.Kind == StoryKind.Footer;
                case WdInformation.wdHeaderFooterType:
                {
                    // 0 even-page header, 1 odd (primary) header, 2 even footer, 3 odd footer, 4 first-page header, 5 first-page footer
                    var hf = story.HeaderFooter;
                    if (hf == null) return -1;
                    int n = hf.Index == WdHeaderFooterIndex.wdHeaderFooterEvenPages ? 0 : hf.Index == WdHeaderFooterIndex.wdHeaderFooterPrimary ? 1 : 4;
                    return hf.IsHeader ? n : n == 4 ? 5 : n + 2;
                }
                case WdInformation.wdInFootnote: return story.Kind == StoryKind.Footnote;
                case WdInformation.wdInEndnote: return story.Kind == StoryKind.Endnote;
                case WdInformation.wdInFootnoteEndnotePane: return story.Kind == StoryKind.Footnote || story.Kind == StoryKind.Endnote;
                case WdInformation.wdInCommentPane: return story.Kind == StoryKind.Comment;
                // Every other information type gives -1 here, where Word returns a real value.
                default: return -1;
            }
        }

        private int LineOnPage(int pos)
        {
            int line = 1;
            for (int i = pos - 1; i >= 0; i--)
            {
                char c = story.Buf[i];
                if (c == '\f' || (c == Story.SectionMark && Doc.SectionBreakStartsPage(story, i))) break;
                if (Story.IsParaEnd(c) || c == '\v') line++;
            }
            return line;
        }

        public void Copy() { Doc.Application.Clipboard = Doc.Snapshot(story, start, end); }

        /// <summary>Ruby text: Word writes an EQ field (\o\ad(\s\up n(ruby),base)) in place of the text;
        /// an empty Text removes the ruby fields in the range and leaves their base text.</summary>
        public void PhoneticGuide(string Text, object Alignment = null, object Raise = null, object FontSize = null, object FontName = null)
        {
            if (string.IsNullOrEmpty(Text))
            {
                foreach (var f in Fields.ToList().Where(f => f.Type == WdFieldType.wdFieldExpression))
                {
                    var m = Regex.Match(f.Code.Text, @"\\o\\ad\(\\s\\up \d+\((.*)\),(.*)\)\s*$");
                    f.Unlink();
                    if (m.Success) f.Result.Text = m.Groups[2].Value;
                }
                return;
            }
            int size = FontSize == null ? (int)Font.Size / 2 : Convert.ToInt32(FontSize);
            string baseText = this.Text;
            Doc.Fields.Add(this, WdFieldType.wdFieldExpression,
                "\\* jc" + Convert.ToInt32(Alignment ?? 0) + " \\* \"Font:" + (FontName ?? Font.Name) + "\" \\* hps" + size * 2 +
                " \\o\\ad(\\s\\up " + Convert.ToInt32(Raise ?? size) + "(" + Text + ")," + baseText + ")", false).Result.Text = baseText;
        }
    }

    public class Characters : WordCollection<Range> { internal Characters(Func<IList<Range>> s) : base(s) { } }

    public class Replacement
    {
        public string Text { get; set; } = "";
        /// <summary>
        /// Does nothing here; Word's Replacement.ClearFormatting removes the formatting set for the
        /// replacement text.
        /// </summary>
        public void ClearFormatting() { }
    }

    public class Find
    {
        private readonly Range range;
        private readonly Selection selection;
        internal Find(Range r, Selection s) { range = r; selection = s; }

        public string Text { get; set; } = "";
        public Replacement Replacement { get; } = new Replacement();
        public bool MatchWildcards { get; set; }
        public bool MatchCase { get; set; }
        public bool MatchWholeWord { get; set; }
        public bool Forward { get; set; } = true;
        public WdFindWrap Wrap { get; set; } = WdFindWrap.wdFindStop;
        public bool Format { get; set; }
        public bool MatchByte { get; set; }
        /// <summary>
        /// MatchByte, MatchSoundsLike, MatchAllWordForms and MatchFuzzy are only stored and the
        /// search never reads them, whereas in Word they change what matches.
        /// </summary>
        public bool MatchSoundsLike { get; set; }
        public bool MatchAllWordForms { get; set; }
        public bool MatchFuzzy { get; set; }
        public bool MatchPrefix { get; set; }
        public bool MatchSuffix { get; set; }
        public bool Found { get; private set; }
        /// <summary>With Format on, a match must also have this style and the font values set here.</summary>
        public object Style { get; set; }
        public Font Font { get; private set; } = new Font();
        public ParagraphFormat ParagraphFormat { get; private set; } = new ParagraphFormat();
        public void ClearFormatting() { Style = null; Font = new Font(); ParagraphFormat = new ParagraphFormat(); Format = false; }

        private bool FormatFits(Story story, int s, int e)
        {
            // Style, Font and ParagraphFormat values filter matches even while Format is false,
            // unlike Word, where they count only with Format on. The checks also read each
            // paragraph's own font and format, not character runs, so text formatted only at the
            // run level does not match.
            if (!Format && Style == null && Font.Own.Count == 0 && ParagraphFormat.Own.Count == 0) return true;
            foreach (var i in story.ParasIn(s, e))
            {
                var p = story.Paras[i];
                if (Style != null && !string.Equals(p.Style, story.Doc.StyleOf(Style).NameLocal, StringComparison.OrdinalIgnoreCase)) return false;
                foreach (var kv in Font.Own) if (!Equals(typeof(Font).GetProperty(kv.Key).GetValue(p.Font), kv.Value)) return false;
                foreach (var kv in ParagraphFormat.Own) if (!Equals(typeof(ParagraphFormat).GetProperty(kv.Key).GetValue(p.Format), kv.Value)) return false;
            }
            return true;
        }

        /// <summary>Searches the range (or from the selection) for Text; when found, the range or the
        /// selection becomes the match (after a replacement, the replaced text).</summary>
        public bool Execute(object FindText = null, object MatchCase = null, object MatchWholeWord = null, object MatchWildcards = null,
            object MatchSoundsLike = null, object MatchAllWordForms = null, object Forward = null, object Wrap = null, object Format = null,
            object ReplaceWith = null, object Replace = null, object MatchKashida = null, object MatchDiacritics = null,
            object MatchAlefHamza = null, object MatchControl = null)
        {
            // The MatchSoundsLike, MatchAllWordForms, Format, MatchKashida, MatchDiacritics,
            // MatchAlefHamza and MatchControl arguments are ignored; only the Format property, set
            // before the call, affects format matching.
            if (FindText != null) Text = Convert.ToString(FindText);
            if (MatchCase != null) this.MatchCase = Convert.ToBoolean(MatchCase);
            if (MatchWholeWord != null) this.MatchWholeWord = Convert.ToBoolean(MatchWholeWord);
            if (MatchWildcards != null) this.MatchWildcards = Convert.ToBoolean(MatchWildcards);
            if (Forward != null) this.Forward = Convert.ToBoolean(Forward);
            // Only wdFindContinue wraps. wdFindAsk behaves like wdFindStop, without the prompt
            // Word would show.
            if (Wrap != null) this.Wrap = (WdFindWrap)Convert.ToInt32(Wrap);
            if (ReplaceWith != null) Replacement.Text = Convert.ToString(ReplaceWith);
            var mode = Replace == null ? WdReplace.wdReplaceNone : (WdReplace)Convert.ToInt32(Replace);

            Range r = selection != null ? selection.Range : range;
            var story = r.story;
            string key = Text + "\0" + this.MatchWildcards + this.MatchCase + this.MatchWholeWord + MatchPrefix + MatchSuffix;
            if (key != regexKey) { regex = WordPattern.ToRegex(Text, this.MatchWildcards, this.MatchCase, this.MatchWholeWord, MatchPrefix, MatchSuffix); regexKey = key; }
            // A range that is exactly the last match continues after it; another non-empty range is
            // searched within; a collapsed one from its position to the end of the story.
            bool within = r.end > r.start && !(lastStory == story && lastStart == r.start && lastEnd == r.end);
            int from = within ? r.start : (this.Forward ? r.end : 0), to = within ? r.end : (this.Forward ? story.Length : r.start);
            Found = false;
            int replaced = 0;
            while (true)
            {
                string text = story.Text(0, story.Length);
                Match m = FindIn(regex, text, from, to, story);
                if (m == null && this.Wrap == WdFindWrap.wdFindContinue && !within && replaced == 0)
                {
                    m = this.Forward ? FindIn(regex, text, 0, from, story) : FindIn(regex, text, to, story.Length, story);
                }
                if (m == null) break;
                Found = true;
                int s = m.Index, e = m.Index + m.Length;
                if (mode != WdReplace.wdReplaceNone)
                {
                    string rep = WordPattern.Replacement(Replacement.Text, m, this.MatchWildcards);
                    s = story.Doc.Edit(story, s, e, rep);
                    e = s + rep.Length;
                    to += rep.Length - m.Length;
                    replaced++;
                }
                SetResult(story, s, e);
                if (mode != WdReplace.wdReplaceAll) break;
                from = e == s ? e + 1 : e;
                if (from > to) break;
            }
            return Found;
        }

        private int lastStart = -1, lastEnd = -1;
        private string regexKey;
        private Regex regex;
        private Story lastStory;

        private void SetResult(Story story, int s, int e)
        {
            lastStory = story; lastStart = s; lastEnd = e;
            if (selection != null) selection.MoveTo(story, s, e);
            else range.SetRange(s, e);
        }

        private Match FindIn(Regex regex, string text, int from, int to, Story story)
        {
            Match last = null;
            for (var m = regex.Match(text, Forward ? from : 0); m.Success && m.Index + m.Length <= to; m = m.NextMatch())
            {
                // Zero-length matches are skipped, so a pattern that can only match empty text is
                // never found.
                if (m.Length == 0 || m.Index < from || !FormatFits(story, m.Index, m.Index + m.Length)) continue;
                if (Forward) return m;
                last = m;
            }
            return last;
        }
    }

    /// <summary>Word search patterns as .NET regular expressions.</summary>
    internal static class WordPattern
    {
        internal static Regex ToRegex(string pattern, bool wildcards, bool matchCase, bool wholeWord, bool prefix = false, bool suffix = false)
        {
            var sb = new StringBuilder();
            pattern = pattern ?? "";
            for (int i = 0; i < pattern.Length; i++)
            {
                char c = pattern[i];
                if (c == '^') { sb.Append(Caret(pattern, ref i, wildcards, false)); continue; }
                if (!wildcards) { sb.Append(Regex.Escape(c.ToString())); continue; }
                switch (c)
                {
                    case '?': sb.Append("[\\s\\S]"); break;
                    case '*': sb.Append("[\\s\\S]*?"); break;
                    case '@': sb.Append("+"); break;
                    case '<': sb.Append("\\b(?=\\w)"); break;
                    case '>': sb.Append("\\b(?<=\\w)"); break;
                    case '(': case ')': sb.Append(c); break;
                    case '\\':
                        if (i + 1 < pattern.Length) sb.Append(Regex.Escape(pattern[++i].ToString()));
                        else sb.Append("\\\\");
                        break;
                    case '{':
                    {
                        int close = pattern.IndexOf('}', i);
                        if (close < 0) { sb.Append("\\{"); break; }
                        string body = pattern.Substring(i + 1, close - i - 1).Replace(';', ',');
                        sb.Append('{').Append(body.StartsWith(",") ? "0" + body : body).Append('}');
                        i = close;
                        break;
                    }
                    case '[':
                    {
                        sb.Append('[');
                        i++;
                        if (i < pattern.Length && pattern[i] == '!') { sb.Append('^'); i++; }
                        for (; i < pattern.Length && pattern[i] != ']'; i++)
                        {
                            char d = pattern[i];
                            if (d == '^') sb.Append(Caret(pattern, ref i, true, true));
                            else if (d == '\\' && i + 1 < pattern.Length) sb.Append(EscapeInClass(pattern[++i]));
                            else if (d == '-') sb.Append('-');
                            else sb.Append(EscapeInClass(d));
                        }
                        sb.Append(']');
                        break;
                    }
                    default: sb.Append(Regex.Escape(c.ToString())); break;
                }
            }
            string rx = sb.ToString();
            if ((wholeWord || prefix) && !wildcards) rx = "(?<!\\w)" + rx;
            if ((wholeWord || suffix) && !wildcards) rx += "(?!\\w)";
            var opts = RegexOptions.CultureInvariant;
            if (!matchCase && !wildcards) opts |= RegexOptions.IgnoreCase; // wildcard searches are always case-sensitive in Word
            return new Regex(rx, opts);
        }

        private static string EscapeInClass(char c) => c == ']' || c == '\\' || c == '^' || c == '[' || c == '-' ? "\\" + c : char.IsControl(c) ? "\\u" + ((int)c).ToString("X4") : c.ToString();

        /// <summary>A ^ code: ^p ^t ^s ^nnn and friends.</summary>
        private static string Caret(string p, ref int i, bool wildcards, bool inClass)
        {
            if (i + 1 >= p.Length) return "\\^";
            char n = p[++i];
            if (char.IsDigit(n))
            {
                int j = i;
                while (j < p.Length && j < i + 3 && char.IsDigit(p[j])) j++;
                int code = int.Parse(p.Substring(i, j - i));
                i = j - 1;
                return Char((char)code, inClass);
            }
            switch (n)
            {
                case 'p': return inClass ? "\\r" : "\\r";
                case 't': return "\\t";
                case 's': return "\\u00A0";
                case 'm': case 'b': return "\\f";
                case 'l': case 'n': return "\\u000B";
                case '~': return "\\u001E";
                case '-': return "\\u001F";
                case '^': return "\\^";
                case 'g': return "\\u0001";
                case 'd': return "\\u0013";
                case 'w': return inClass ? " \\t\\u00A0" : "[ \\t\\u00A0]+";
                case '?': return inClass ? "\\s\\S" : "[\\s\\S]";
                case '#': return inClass ? "0-9" : "[0-9]";
                case '$': return inClass ? "\\p{L}" : "\\p{L}";
                case '&': return "";
                default: return Regex.Escape(n.ToString());
            }
        }

        private static string Char(char c, bool inClass) => "\\u" + ((int)c).ToString("X4");

        /// <summary>Replacement text: ^p ^t ^s ^nnn ^& (the found text), ^^, and \1..\9 with wildcards.</summary>
        internal static string Replacement(string rep, Match m, bool wildcards)
        {
            var sb = new StringBuilder();
            rep = rep ?? "";
            for (int i = 0; i < rep.Length; i++)
            {
                char c = rep[i];
                if (c == '\\' && wildcards && i + 1 < rep.Length && char.IsDigit(rep[i + 1])) { sb.Append(m.Groups[rep[++i] - '0'].Value); continue; }
                if (c == '\\' && wildcards && i + 1 < rep.Length) { sb.Append(rep[++i]); continue; }
                if (c != '^' || i + 1 >= rep.Length) { sb.Append(c); continue; }
                char n = rep[++i];
                if (char.IsDigit(n))
                {
                    int j = i;
                    while (j < rep.Length && j < i + 3 && char.IsDigit(rep[j])) j++;
                    sb.Append((char)int.Parse(rep.Substring(i, j - i)));
                    i = j - 1;
                    continue;
                }
                switch (n)
                {
                    case 'p': sb.Append('\r'); break;
                    case 't': sb.Append('\t'); break;
                    case 's': sb.Append('\u00A0'); break;
                    case 'm': sb.Append('\f'); break;
                    case 'l': sb.Append('\v'); break;
                    case '&': sb.Append(m.Value); break;
                    case '^': sb.Append('^'); break;
                    case '~': sb.Append('\u001E'); break;
                    case '-': sb.Append('\u001F'); break;
                    default: sb.Append('^').Append(n); break;
                }
            }
            return sb.ToString();
        }
    }

    /// <summary>The insertion point or selected text of a window: a movable range.</summary>
    public class Selection
    {
        internal Range r;
        internal readonly Window window;
        private Find find;
        internal Selection(Window w, Story story) { window = w; r = new Range(story, 0, 0); }

        internal void MoveTo(Story story, int s, int e)
        {
            if (story != r.story) r = new Range(story, s, e); else r.SetRange(s, e);
        }

        internal Document Doc => r.story.Doc;
        public Application Application => Doc.Application;
        public Document Document => Doc;
        public Range Range => new Range(r.story, r.start, r.end);
        public int Start { get => r.start; set => r.Start = value; }
        public int End { get => r.end; set => r.End = value; }
        public string Text { get => r.Text; set => r.Text = value; }
        public Find Find => find ?? (find = new Find(null, this));
        /// <summary>On an insertion point: the format of what is typed there next (set there, as in
        /// Word, or that of the character before).</summary>
        public Font Font { get => r.start == r.end ? TypingFont() : r.Font; set => Font.CopyFrom(value); }
        public ParagraphFormat ParagraphFormat { get => r.ParagraphFormat; set => r.ParagraphFormat = value; }
        public object Style { get => r.Style; set => r.Style = value; }

        private Font typing;
        private Story typingStory;
        private int typingAt = -1, typingVersion;
        private (Story, int, int) activeStart;

        private Font TypingFont()
        {
            var story = r.story;
            if (typing != null && typingStory == story && typingAt == r.start && typingVersion == story.Version) return typing;
            int at = r.start, pi = story.ParaIndexAt(at);
            var before = at > story.ParaSpans()[pi].Start ? story.RunAt(at - 1) : null;
            typing = new Font { Parent = () => story.Paras[story.ParaIndexAt(at)].Font };
            if (before != null) typing.Own = new Dictionary<string, object>(before.Own);
            typingStory = story; typingAt = at; typingVersion = story.Version;
            return typing;
        }
        public Paragraphs Paragraphs => r.Paragraphs;
        public Sections Sections => r.Sections;
        public PageSetup PageSetup => new PageSetup { Targets = r.Sections.Select(s => (FormatBag)s.PageSetup).ToList() };
        public Fields Fields => new Fields(r.Fields, Doc, this);
        public InlineShapes InlineShapes => r.InlineShapes;
        public ShapeRange ShapeRange => r.ShapeRange;
        public Tables Tables => r.Tables;
        public WdStoryType StoryType => r.StoryType;
        public Cells Cells => r.Cells;
        public object Information(WdInformation Type) => r.Information(Type);

        public void SetRange(int Start, int End) => r.SetRange(Start, End);
        public void Select() { }
        public void Collapse(object Direction = null) => r.Collapse(Direction);
        public int Delete(object Unit = null, object Count = null) => r.Delete(Unit, Count);

        /// <summary>Types over the selection and leaves the insertion point after the text.</summary>
        public void TypeText(string Text)
        {
            Text = Text?.Replace("\r\n", "\r"); // Word types CR LF as one paragraph mark
            var format = r.start == r.end ? TypingFont() : null;
            int p = Doc.Edit(r.story, r.start, r.end, Text ?? "");
            r.SetRange(p + (Text ?? "").Length, p + (Text ?? "").Length);
            if (format == null) return;
            if (format.Own.Count > 0 && Text?.Length > 0) r.story.NewRun(p, r.start, format.Own);
            typingAt = r.start; typingVersion = r.story.Version;
        }

        /// <summary>Enter: at the end of a paragraph the new one takes the style's NextParagraphStyle.</summary>
        public void TypeParagraph()
        {
            bool atEnd = r.end < r.story.Length && Story.IsParaEnd(r.story.Buf[r.end]);
            TypeText("\r");
            if (!atEnd) return;
            var style = Doc.FindStyle(r.story.Paras[r.story.ParaIndexAt(r.start)].Style);
            if (style != null && style.nextName.Length > 0 && style.nextName != style.NameLocal) Doc.ApplyStyle(r.story, r.story.ParaIndexAt(r.start), style.nextName);
        }

        public void InsertParagraphAfter() => r.InsertParagraphAfter();

        /// <summary>Page break: chr(12) in the text; section break: a new section whose start follows the type.</summary>
        public void InsertBreak(object Type = null)
        {
            var t = Type == null ? WdBreakType.wdPageBreak : (WdBreakType)Convert.ToInt32(Type);
            switch (t)
            {
                case WdBreakType.wdSectionBreakNextPage:
                case WdBreakType.wdSectionBreakContinuous:
                case WdBreakType.wdSectionBreakEvenPage:
                case WdBreakType.wdSectionBreakOddPage:
                    if (r.story.Kind != StoryKind.Main) throw new COMException("This command is not available.");
                    TypeText(Story.SectionMark.ToString());
                    var after = Doc.SectionsOf(Range).First();
                    after.PageSetup.SectionStart = t == WdBreakType.wdSectionBreakContinuous ? WdSectionStart.wdSectionContinuous
                        : t == WdBreakType.wdSectionBreakEvenPage ? WdSectionStart.wdSectionEvenPage
                        : t == WdBreakType.wdSectionBreakOddPage ? WdSectionStart.wdSectionOddPage : WdSectionStart.wdSectionNewPage;
                    break;
                case WdBreakType.wdColumnBreak: TypeText("\u000E"); break;
                case WdBreakType.wdLineBreak: case WdBreakType.wdTextWrappingBreak:
                case WdBreakType.wdLineBreakClearLeft: case WdBreakType.wdLineBreakClearRight: TypeText("\v"); break;
                default: TypeText("\f"); break;
            }
        }

        public void InsertSymbol(int CharacterNumber, object Font = null, object Unicode = null, object Bias = null)
        {
            int s = r.start;
            // Unicode and Bias are ignored. A negative code keeps its low 16 bits, for example
            // -3843 becomes 0xF0FD.
            TypeText(char.ConvertFromUtf32(CharacterNumber < 0 ? CharacterNumber & 0xFFFF : CharacterNumber));
            if (Font != null) new Range(r.story, s, r.start).Font.Name = Convert.ToString(Font);
        }

        private int UnitEnd(WdUnits unit, int pos, int dir)
        {
            var text = r.story.Buf;
            int len = r.story.Length;
            switch (unit)
            {
                case WdUnits.wdParagraph:
                // wdLine is treated as a paragraph here, so HomeKey and EndKey reach the
                // paragraph's start and end, not the ends of a laid-out line as in Word.
                case WdUnits.wdLine:
                {
                    var spans = r.story.ParaSpans();
                    int i = r.story.ParaIndexAt(Math.Min(pos, len - 1));
                    if (dir > 0) return spans[i].End;
                    return pos > spans[i].Start ? spans[i].Start : i > 0 ? spans[i - 1].Start : 0;
                }
                case WdUnits.wdWord:
                {
                    int p = pos;
                    if (dir > 0) { while (p < len && char.IsLetterOrDigit(text[p])) p++; while (p < len && text[p] == ' ') p++; if (p == pos) p++; return Math.Min(p, len); }
                    while (p > 0 && text[p - 1] == ' ') p--; while (p > 0 && char.IsLetterOrDigit(text[p - 1])) p--; if (p == pos) p--; return Math.Max(p, 0);
                }
                // wdStory forward stops before the final paragraph mark (Length - 1).
                case WdUnits.wdStory: return dir > 0 ? len - 1 : 0;
                case WdUnits.wdSection:
                {
                    var sec = Doc.SectionsOf(new Range(r.story, pos, pos)).First();
                    return dir > 0 ? sec.Range.End : sec.Range.Start;
                }
                default: return Math.Max(0, Math.Min(len, pos + dir));
            }
        }

        private int Move(object Unit, object Count, object Extend, int dir)
        {
            var unit = Unit == null ? WdUnits.wdCharacter : (WdUnits)Convert.ToInt32(Unit);
            int n = Count == null ? 1 : Convert.ToInt32(Count);
            bool extend = Extend != null && Convert.ToInt32(Extend) == (int)WdMovementType.wdExtend;
            int anchor = dir > 0 ? r.start : r.end;
            int pos = dir > 0 ? r.end : r.start;
            if (extend)
            {
                // Word extends at the active end: the end of a selection made, the start once an
                // insertion point was extended to the left.
                bool startActive = r.start == r.end ? dir < 0 : activeStart == (r.story, r.start, r.end);
                anchor = startActive ? r.end : r.start;
                pos = startActive ? r.start : r.end;
            }
            int moved = 0;
            if (!extend && r.end > r.start && unit == WdUnits.wdCharacter) { pos = dir > 0 ? r.end : r.start; n--; moved++; }
            for (int i = 0; i < n; i++)
            {
                int p = UnitEnd(unit, pos, dir);
                if (p == pos) break;
                pos = p; moved++;
            }
            if (extend) r.SetRange(Math.Min(anchor, pos), Math.Max(anchor, pos)); else r.SetRange(pos, pos);
            activeStart = extend && pos < anchor ? (r.story, r.start, r.end) : default((Story, int, int));
            return moved;
        }

        public int MoveLeft(object Unit = null, object Count = null, object Extend = null) => Move(Unit, Count, Extend, -1);
        public int MoveRight(object Unit = null, object Count = null, object Extend = null) => Move(Unit, Count, Extend, 1);
        /// <summary>
        /// MoveUp and MoveDown ignore Unit and step by paragraphs, while Word moves by rendered
        /// lines by default.
        /// </summary>
        public int MoveUp(object Unit = null, object Count = null, object Extend = null) => Move(WdUnits.wdParagraph, Count, Extend, -1);
        public int MoveDown(object Unit = null, object Count = null, object Extend = null) => Move(WdUnits.wdParagraph, Count, Extend, 1);
        public int HomeKey(object Unit = null, object Extend = null) => Move(Unit ?? WdUnits.wdLine, 1, Extend, -1);
        public int EndKey(object Unit = null, object Extend = null) { int n = Move(Unit ?? WdUnits.wdLine, 1, Extend, 1); if (r.start > 0 && Story.IsParaEnd(r.story.Buf[r.start - 1]) && r.start == r.end) r.SetRange(r.start - 1, r.start - 1); return n; }

        /// <summary>The unit after (Next) or before (Previous) the selection, as a range.</summary>
        public Range Next(object Unit = null, object Count = null)
        {
            var unit = Unit == null ? WdUnits.wdCharacter : (WdUnits)Convert.ToInt32(Unit);
            int n = Count == null ? 1 : Convert.ToInt32(Count);
            int s = r.end;
            for (int i = 1; i < n; i++) s = UnitEnd(unit, s, 1);
            if (s >= r.story.Length) return null;
            return new Range(r.story, s, UnitEnd(unit, s, 1));
        }

        public Range Previous(object Unit = null, object Count = null)
        {
            var unit = Unit == null ? WdUnits.wdCharacter : (WdUnits)Convert.ToInt32(Unit);
            int n = Count == null ? 1 : Convert.ToInt32(Count);
            int e = r.start;
            for (int i = 1; i < n; i++) e = UnitEnd(unit, e, -1);
            if (e <= 0) return null;
            return new Range(r.story, UnitEnd(unit, e, -1), e);
        }

        /// <summary>Moves the insertion point to the start of a section, page, heading, field, table,
        /// bookmark ... and returns that position as a range.</summary>
        public Range GoTo(object What = null, object Which = null, object Count = null, object Name = null)
        {
            var what = What == null ? WdGoToItem.wdGoToPage : (WdGoToItem)Convert.ToInt32(What);
            var which = Which == null ? WdGoToDirection.wdGoToAbsolute : (WdGoToDirection)Convert.ToInt32(Which);
            int n = Count == null ? 1 : Convert.ToInt32(Count);
            var main = Doc.Main;
            List<int> targets;
            switch (what)
            {
                case WdGoToItem.wdGoToSection: targets = Doc.Sections.Select(s => s.Range.Start).ToList(); break;
                case WdGoToItem.wdGoToPage: targets = Doc.PageStarts(); break;
                // Line targets are paragraph starts in the main story, not rendered lines as in
                // Word.
                case WdGoToItem.wdGoToLine: targets = main.ParaSpans().Select(p => p.Start).ToList(); break;
                case WdGoToItem.wdGoToHeading:
                    targets = main.ParaSpans().Where((p, i) => Doc.OutlineLevelOf(main, i) < 10).Select(p => p.Start).ToList(); break;
                case WdGoToItem.wdGoToField: targets = Doc.FieldList.Where(f => f.Result.story == main).Select(f => f.Result.start).OrderBy(x => x).ToList(); break;
                case WdGoToItem.wdGoToTable: targets = Doc.TableList.Select(t => t.Range.Start).OrderBy(x => x).ToList(); break;
                case WdGoToItem.wdGoToComment: targets = Doc.CommentList.Select(c => c.Scope.Start).OrderBy(x => x).ToList(); break;
                case WdGoToItem.wdGoToGraphic: targets = Doc.InlineShapeList.Select(c => c.Range.Start).OrderBy(x => x).ToList(); break;
                case WdGoToItem.wdGoToBookmark:
                {
                    var b = Doc.Bookmarks[Convert.ToString(Name)];
                    MoveTo(main, b.Range.Start, b.Range.End);
                    return Range;
                }
                // Any other GoTo item moves to the start of the main story, where Word would go to
                // that kind of item.
                default: targets = new List<int> { 0 }; break;
            }
            if (targets.Count == 0) return Range;
            // Targets are offsets in the main story. From another story the search starts at 0,
            // and the insertion point always lands in the main story.
            int pos = r.story == main ? r.start : 0, idx;
            switch (which)
            {
                case WdGoToDirection.wdGoToNext: idx = targets.FindIndex(t => t > pos); if (idx < 0) return Range; idx += n - 1; break;
                case WdGoToDirection.wdGoToPrevious: idx = targets.FindLastIndex(t => t < pos); if (idx < 0) return Range; idx -= n - 1; break;
                case WdGoToDirection.wdGoToLast: idx = targets.Count - 1; break;
                default: idx = n - 1; break;
            }
            // An index past either end is clamped, so an absolute or counted move beyond the last
            // target stops on the last one instead of failing.
            idx = Math.Max(0, Math.Min(idx, targets.Count - 1));
            MoveTo(main, targets[idx], targets[idx]);
            return Range;
        }

        public Range GoToNext(object What) => GoTo(What, WdGoToDirection.wdGoToNext, 1);
        public Range GoToPrevious(object What) => GoTo(What, WdGoToDirection.wdGoToPrevious, 1);

        public void Copy() => r.Copy();
        public void Cut() { r.Copy(); r.Delete(); }

        /// <summary>Pastes what Range.Copy/Selection.Copy put on the application's clipboard.</summary>
        public void Paste()
        {
            var clip = Doc.Application.GetClipboard();
            if (clip.IsImage) { var pic = Doc.AddInlineShape(Range, MsoShapeType.msoPicture, ""); r.SetRange(pic.Range.End, pic.Range.End); return; }
            int p = Doc.Insert(r.story, r.start, r.end, clip);
            r.SetRange(p + clip.Text.Length, p + clip.Text.Length);
        }

        /// <summary>
        /// The recovery type is ignored; this pastes exactly as Paste does.
        /// </summary>
        public void PasteAndFormat(WdRecoveryType Type) => Paste();

        /// <summary>Pastes the clipboard as an object: inline (wdInLine) or floating over the text
        /// (wdFloatOverText); text pasted as wdPasteText stays text.</summary>
        public void PasteSpecial(object IconIndex = null, object Link = null, object Placement = null, object DisplayAsIcon = null,
            object DataType = null, object IconFileName = null, object IconLabel = null)
        {
            var clip = Doc.Application.GetClipboard();
            var type = DataType == null ? WdPasteDataType.wdPasteOLEObject : (WdPasteDataType)Convert.ToInt32(DataType);
            // Text, RTF and HTML data types, and clipboard content that has neither paragraphs nor
            // an image, fall back to a plain Paste. IconIndex, DisplayAsIcon, IconFileName and
            // IconLabel are never read, so no icon is shown as Word would.
            if (type == WdPasteDataType.wdPasteText || type == WdPasteDataType.wdPasteRTF || type == WdPasteDataType.wdPasteHTML || clip.Paras == null && !clip.IsImage)
            { Paste(); return; }
            bool linked = Link != null && Convert.ToBoolean(Link);
            var shapeType = type == WdPasteDataType.wdPasteOLEObject
                ? (linked ? MsoShapeType.msoLinkedOLEObject : MsoShapeType.msoEmbeddedOLEObject)
                : (linked ? MsoShapeType.msoLinkedPicture : MsoShapeType.msoPicture);
            var ils = Doc.AddInlineShape(Range, shapeType, clip.Text);
            r.SetRange(ils.Range.End, ils.Range.End);
            if (Placement != null && Convert.ToInt32(Placement) == (int)WdOLEPlacement.wdFloatOverText) ils.ConvertToShape();
        }

        /// <summary>Inserts a REF/PAGEREF/NOTEREF field to the ReferenceItem (1-based number in
        /// Document.GetCrossReferenceItems(ReferenceType), or its text).</summary>
        public void InsertCrossReference(object ReferenceType, WdReferenceKind ReferenceKind, object ReferenceItem, object InsertAsHyperlink = null,
            object IncludePosition = null, object SeparateNumbers = null, object SeparatorString = null)
        {
            var f = Doc.AddCrossReference(Range, ReferenceType, ReferenceKind, ReferenceItem,
                InsertAsHyperlink != null && Convert.ToBoolean(InsertAsHyperlink), IncludePosition != null && Convert.ToBoolean(IncludePosition));
            r.SetRange(f.Result.End, f.Result.End);
        }
    }
}
