// Stand-in for Microsoft.Office.Interop.Word: Document, Template, Sections/PageSetup/HeadersFooters
// and the document-wide work (edits with revision tracking, styles, pages, fields, cross references).
// Written from the calls this project makes.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;
using System.Text.RegularExpressions;
using Microsoft.Office.Core;

namespace Microsoft.Office.Interop.Word
{
    /// <summary>
    /// Models an open document in memory: one main Story for the body, lists of the objects
    /// anchored in it by Range, and one SectionData per section, each owning three headers and
    /// three footers. Sections are not stored as ranges but found again by SectionSpans from the
    /// section marks in the main buffer, so SectionList has to stay one-to-one with those marks
    /// through SectionsInserted and SectionsRemoved. Edits go through Edit, which records revisions
    /// in the main story while TrackRevisions is on, and Insert lays a Clip taken by Snapshot back
    /// with its paragraph styles and formatting. Page numbers come from page breaks and
    /// page-starting section breaks, cached per Main.Version, and Evaluate computes field results
    /// from them and from bookmarks, styles and document properties. Documents.Add and Open fill a
    /// document with DocFile.Read, and Save writes it back with DocFile.Write.
    /// </summary>
    public interface _Document
    {
        Styles Styles { get; }
        Sections Sections { get; }
        Paragraphs Paragraphs { get; }
        string FullName { get; }
        string Name { get; }
    }

    internal sealed class Clip
    {
        internal bool IsImage;
        internal string Raw;
        internal List<ParaData> Paras;
        internal string Text => Raw;
    }

    internal sealed class SectionData
    {
        internal PageSetup PageSetup = new PageSetup();
        internal Borders Borders = new Borders();
        internal HeaderFooter[] Headers, Footers;

        internal SectionData(Document doc, SectionData copyOf = null)
        {
            Headers = new HeaderFooter[3];
            Footers = new HeaderFooter[3];
            for (int i = 0; i < 3; i++)
            {
                Headers[i] = new HeaderFooter(doc, this, true, (WdHeaderFooterIndex)(i + 1));
                Footers[i] = new HeaderFooter(doc, this, false, (WdHeaderFooterIndex)(i + 1));
                if (copyOf != null)
                {
                    Headers[i].CopyFrom(copyOf.Headers[i]);
                    Footers[i].CopyFrom(copyOf.Footers[i]);
                }
            }
            if (copyOf != null) { PageSetup.CopyFrom(copyOf.PageSetup); Borders.CopyFrom(copyOf.Borders); }
            PageSetup.Section = this;
            PageSetup.Doc = doc;
        }
    }

    // Serializable only so that the add-in's binary-serialized settings may hold an empty field of this type,
    // as they may of the PIA's Document interface; a document itself is never written.
    [Serializable]
    public class Document : _Document
    {
        internal readonly Application app;
        internal readonly Story Main;
        internal readonly List<SectionData> SectionList = new List<SectionData>();
        internal readonly List<Style> StyleList = new List<Style>();
        internal readonly List<Field> FieldList = new List<Field>();
        internal readonly List<Table> TableList = new List<Table>();
        internal readonly List<InlineShape> InlineShapeList = new List<InlineShape>();
        internal readonly List<Shape> ShapeList = new List<Shape>();
        internal readonly List<Comment> CommentList = new List<Comment>();
        internal readonly List<ContentControl> ContentControlList = new List<ContentControl>();
        internal readonly List<Bookmark> BookmarkList = new List<Bookmark>();
        internal readonly List<Revision> RevisionList = new List<Revision>();
        internal readonly List<Footnote> FootnoteList = new List<Footnote>();
        internal readonly List<Footnote> EndnoteList = new List<Footnote>();
        internal readonly Dictionary<string, string> Macros = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
        internal readonly List<BuildingBlock> BuildingBlockList = new List<BuildingBlock>();
        /// <summary>The cover page inserted last from a building block (WordBasic.RemoveCoverPage takes it out).</summary>
        internal Range CoverPage;
        internal string TemplatePath = "";
        internal string path = "", name;
        internal bool IsTemplate;
        internal bool ShowHiddenBookmarks;
        internal readonly ListTemplate OutlineList = new ListTemplate();
        private Window window;
        private readonly DocumentProperties props;

        internal Document(Application app, string name)
        {
            this.app = app;
            this.name = name;
            Main = new Story(this, StoryKind.Main);
            SectionList.Add(new SectionData(this));
            Style.SeedBuiltIn(this);
            // "Content status" has no WdBuiltInProperty constant; Word offers it by name only.
            props = new DocumentProperties(Enum.GetNames(typeof(WdBuiltInProperty)).Select(n => n.Substring("wdProperty".Length)).Concat(new[] { "Content status" }));
            props[(int)WdBuiltInProperty.wdPropertyAuthor].Value = app.UserName;
        }

        public Application Application => app;
        public string Name => name;
        public string Path => path;
        public string FullName => path.Length == 0 ? name : System.IO.Path.Combine(path, name);
        public bool Saved { get; set; } = true;
        public bool TrackRevisions { get; set; }
        /// <summary>Marked as final (Word's "Mark as Final"): its content status is "Final".</summary>
        public bool Final
        {
            get => Convert.ToString(props["Content status"].Value) == "Final";
            set => props["Content status"].Value = value ? "Final" : "";
        }
        public CommandBars CommandBars => app.CommandBars;
        public DocumentProperties BuiltInDocumentProperties => props;
        public Window ActiveWindow => window ?? (window = new Window(this));
        internal Window WindowIfAny => window;
        /// <summary>
        /// Only the one active window is listed, while Word lists every window open on the
        /// document.
        /// </summary>
        public WordCollection<Window> Windows => new WordCollection<Window>(() => new List<Window> { ActiveWindow });
        public Variables Variables => new Variables(this);
        public Microsoft.Vbe.Interop.VBProject VBProject => new Microsoft.Vbe.Interop.VBProject(Macros.Keys);
        internal readonly List<Variable> VariableList = new List<Variable>();

        /// <summary>The first range of each story in use; Range.NextStoryRange walks the others of its type.</summary>
        public StoryRanges StoryRanges => new StoryRanges(() => AllStories().GroupBy(s => Word.Range.StoryTypeOf(s)).Select(g => new Range(g.First(), 0, g.First().Length)).ToList());

        internal IEnumerable<Story> AllStories()
        {
            yield return Main;
            foreach (var f in FootnoteList.Where(f => !f.Ref.Gone)) yield return f.Text;
            foreach (var f in EndnoteList.Where(f => !f.Ref.Gone)) yield return f.Text;
            foreach (var c in CommentList.Where(c => !c.Scope0.Gone)) yield return c.Text;
            foreach (var s in ShapeList.Where(s => !s.Anchor0.Gone && s.Type == MsoShapeType.msoTextBox)) yield return s.TextFrame.Story;
            foreach (var d in SectionList) foreach (var h in d.Headers.Concat(d.Footers)) if (!h.LinkToPrevious) yield return h.story;
        }

        public Sections Sections => new Sections(() => SectionList.Select(d => new Section(this, d)).ToList());
        public Paragraphs Paragraphs => Content.Paragraphs;
        public Styles Styles => new Styles(this);
        public PageSetup PageSetup
        {
            get => new PageSetup { Targets = SectionList.Select(d => (FormatBag)d.PageSetup).ToList(), Doc = this };
            set => PageSetup.CopyFrom(value);
        }
        public Range Content => new Range(Main, 0, Main.Length);
        public Range Range(object Start = null, object End = null) =>
            new Range(Main, Start == null ? 0 : Convert.ToInt32(Start), End == null ? Main.Length : Convert.ToInt32(End));

        public Fields Fields => new Fields(() => FieldList.Where(f => f.Result.story == Main && !f.Res.Gone).OrderBy(f => f.Result.start).ToList(), this);
        public Tables Tables => new Tables(() => TableList.Where(t => !t.Range.Gone).OrderBy(t => t.Range.start).ToList());
        public InlineShapes InlineShapes => new InlineShapes(() => InlineShapeList.Where(s => s.Range.story == Main && !s.Range.Gone).OrderBy(s => s.Range.start).ToList());
        public Shapes Shapes => new Shapes(() => ShapeList.Where(s => s.Anchor.story == Main && !s.Anchor.Gone).ToList(), this, Main);
        public Comments Comments => new Comments(() => CommentList.Where(c => !c.Scope.Gone).OrderBy(c => c.Scope.start).ToList(), this);
        public ContentControls ContentControls => new ContentControls(() => ContentControlList.Where(c => !c.Range.Gone).OrderBy(c => c.Range.start).ToList(), this);
        public Bookmarks Bookmarks => new Bookmarks(this);
        public Revisions Revisions => new Revisions(() => RevisionList.Where(r => !r.Range.Gone).OrderBy(r => r.Range.start).ToList());
        public Footnotes Footnotes => new Footnotes(() => FootnoteList.Where(f => !f.Reference.Gone).OrderBy(f => f.Reference.start).ToList());
        public Endnotes Endnotes => new Endnotes(() => EndnoteList.Where(f => !f.Reference.Gone).OrderBy(f => f.Reference.start).Cast<Endnote>().ToList());
        public ListParagraphs ListParagraphs => new ListParagraphs(() => Main.ParaSpans().Where((p, i) => !Main.Paras[i].NoList && FindStyle(Main.Paras[i].Style)?.ListTemplate != null).Select(p => new Paragraph(Main, p)).ToList());
        /// <summary>TOC fields without a \c switch are tables of contents; with \c, tables of figures.</summary>
        public TablesOfContents TablesOfContents => new TablesOfContents(() => FieldList.Where(f => !f.Res.Gone && f.Type == WdFieldType.wdFieldTOC && !f.Code.Text.Contains("\\c")).ToList());
        public TablesOfFigures TablesOfFigures => new TablesOfFigures(() => FieldList.Where(f => !f.Res.Gone && f.Type == WdFieldType.wdFieldTOC && f.Code.Text.Contains("\\c")).ToList());
        /// <summary>No spelling or grammar checker here: the lists are empty.</summary>
        public ProofreadingErrors SpellingErrors => new ProofreadingErrors(() => new List<Range>());
        public ProofreadingErrors GrammaticalErrors => new ProofreadingErrors(() => new List<Range>());

        /// <summary>The template named by the document (Normal when none); set with a path.</summary>
        public object AttachedTemplate
        {
            get => app.GetTemplate(TemplatePath);
            set { TemplatePath = value is Template t ? t.FullName : Convert.ToString(value); Saved = false; }
        }

        public void Activate() => ActiveWindow.Activate();

        /// <summary>
        /// Only wdSaveChanges saves; wdPromptToSaveChanges closes without asking and without
        /// saving, where Word would ask the user. OriginalFormat and RouteDocument are ignored.
        /// </summary>
        public void Close(object SaveChanges = null, object OriginalFormat = null, object RouteDocument = null)
        {
            if (SaveChanges != null && Convert.ToInt32(SaveChanges) == (int)WdSaveOptions.wdSaveChanges) Save();
            app.CloseDocument(this);
        }

        public void Save()
        {
            // A document never saved goes to the current directory under its own name plus .docx
            // or .dotx, with no Save As dialog as Word shows; whatever the extension, the file is
            // written in the plain line format.
            if (path.Length == 0) { path = Environment.CurrentDirectory; if (System.IO.Path.GetExtension(name) == "") name += IsTemplate ? ".dotx" : ".docx"; }
            DocFile.Write(this, FullName);
            Saved = true;
        }

        public void SaveAs(object FileName = null, object FileFormat = null, object LockComments = null, object Password = null,
            object AddToRecentFiles = null, object WritePassword = null, object ReadOnlyRecommended = null, object EmbedTrueTypeFonts = null,
            object SaveNativePictureFormat = null, object SaveFormsData = null, object SaveAsAOCELetter = null, object Encoding = null,
            object InsertLineBreaks = null, object AllowSubstitutions = null, object LineEnding = null, object AddBiDiMarks = null)
        {
            // FileFormat, the passwords, Encoding and every other option are ignored: only the
            // file's extension counts, and only to decide whether the document is a template.
            string full = System.IO.Path.GetFullPath(Convert.ToString(FileName ?? FullName));
            path = System.IO.Path.GetDirectoryName(full);
            name = System.IO.Path.GetFileName(full);
            IsTemplate = DocFile.IsTemplateName(name);
            Save();
        }

        public void SaveAs2(object FileName = null, object FileFormat = null) => SaveAs(FileName, FileFormat);

        public void DeleteAllComments() { foreach (var c in CommentList.ToList()) c.Delete(); }
        public void AcceptAllRevisions() { foreach (var r in RevisionList.ToList()) r.Accept(); }
        public void RejectAllRevisions() { foreach (var r in RevisionList.ToList()) r.Reject(); }
        /// <summary>
        /// Empty: there is no undo list here, while Word clears the document's list of actions that
        /// can be undone.
        /// </summary>
        public void UndoClear() { }

        /// <summary>The items Word offers for a cross reference of this type (headings, numbered
        /// items, bookmarks, foot/endnotes, or a caption label such as "Figure").</summary>
        /// <summary>The items' texts in a 1-based array, as Word gives them.</summary>
        public object GetCrossReferenceItems(object ReferenceType)
        {
            var texts = CrossRefTargets(ReferenceType).Select(t => t.Item2).ToArray();
            var items = Array.CreateInstance(typeof(string), new[] { texts.Length }, new[] { 1 });
            for (int i = 0; i < texts.Length; i++) items.SetValue(texts[i], i + 1);
            return items;
        }

        // ---- model work -------------------------------------------------------------------------

        internal event Action Changed;
        internal void OnChanged() { Saved = false; Changed?.Invoke(); }

        internal Style FindStyle(string name) =>
            StyleList.FirstOrDefault(s => string.Equals(s.NameLocal, name, StringComparison.OrdinalIgnoreCase));

        internal Style StyleOf(object value)
        {
            if (value is Style st) return st;
            if (value is string s) return FindStyle(s) ?? throw new COMException("The requested member of the collection does not exist.");
            if (value == null) return FindStyle("Normal");
            return Style.ByBuiltIn(this, Convert.ToInt32(value));
        }

        /// <summary>Applying a paragraph style replaces the paragraph's direct formatting; a character style sets only the font.</summary>
        internal void ApplyStyle(Story story, int para, object style)
        {
            var st = StyleOf(style);
            var p = story.Paras[para];
            if (st.Type == WdStyleType.wdStyleTypeCharacter) { p.Font.CopyFrom(st.Font); OnChanged(); return; }
            p.Style = st.NameLocal;
            p.Font.Own.Clear();
            p.Format.Own.Clear();
            OnChanged();
        }

        /// <summary>Replaces [s, e) of the story by text and returns where the text went. With
        /// TrackRevisions on, the old text stays as a deletion and the new one is an insertion.</summary>
        internal int Edit(Story story, int s, int e, string text)
        {
            // Only the main story records revisions here; in Word, edits in headers, footers and
            // notes are tracked as well.
            if (TrackRevisions && story.Kind == StoryKind.Main)
            {
                if (e > s)
                {
                    var ins = RevisionList.FirstOrDefault(r => r.Type == WdRevisionType.wdRevisionInsert && r.Range.story == story && r.Range.start <= s && r.Range.end >= e);
                    if (ins != null) story.Remove(s, e);
                    else { RevisionList.Add(new Revision(this, WdRevisionType.wdRevisionDelete, new Range(story, s, e))); s = e; }
                }
                if (!string.IsNullOrEmpty(text))
                {
                    s = story.Insert(s, text);
                    RevisionList.Add(new Revision(this, WdRevisionType.wdRevisionInsert, new Range(story, s, s + text.Length)));
                }
                return s;
            }
            story.Remove(s, e);
            return story.Insert(s, text);
        }

        internal Clip Snapshot(Story story, int s, int e) =>
            new Clip { Raw = story.Buf.Substring(s, e - s), Paras = story.ParasIn(s, e).Select(i => story.Paras[i].Clone()).ToList() };

        internal int Insert(Story story, int s, int e, Clip clip)
        {
            int p = Edit(story, s, e, clip.Raw);
            int pi = story.ParaIndexAt(p), n = clip.Raw.Count(Story.IsParaEnd);
            for (int j = 0; clip.Paras != null && j < n && j < clip.Paras.Count && pi + j < story.Paras.Count; j++)
            {
                var src = clip.Paras[j];
                var dst = story.Paras[pi + j];
                dst.Style = FindStyle(src.Style) != null ? src.Style : "Normal";
                dst.Font.CopyFrom(src.Font);
                dst.Format.CopyFrom(src.Format);
            }
            return p;
        }

        // sections ------------------------------------------------------------------------------

        internal void SectionsInserted(int at, int count) { for (int i = 0; i < count; i++) { var d = new SectionData(this, SectionList[at]); SectionList.Insert(at, d); foreach (var h in SectionList[at + 1].Headers.Concat(SectionList[at + 1].Footers)) h.link = true; } }
        internal void SectionsRemoved(int at, int count) { SectionList.RemoveRange(at, Math.Min(count, SectionList.Count - 1 - at)); }

        internal List<(int Start, int End)> SectionSpans()
        {
            var spans = new List<(int, int)>();
            int st = 0;
            for (int i = 0; i < Main.Length; i++) if (Main.Buf[i] == Story.SectionMark) { spans.Add((st, i + 1)); st = i + 1; }
            spans.Add((st, Main.Length));
            return spans;
        }

        internal IEnumerable<Section> SectionsOf(Range r)
        {
            if (r.story.Kind == StoryKind.Header || r.story.Kind == StoryKind.Footer)
                return new[] { new Section(this, r.story.HeaderFooter.Owner) };
            if (r.story != Main) return new[] { new Section(this, SectionList[0]) };
            var spans = SectionSpans();
            var list = new List<Section>();
            for (int i = 0; i < spans.Count; i++)
                if (spans[i].End > r.start && (spans[i].Start < r.end || (r.start == r.end && spans[i].Start <= r.start))) list.Add(new Section(this, SectionList[i]));
            if (list.Count == 0) list.Add(new Section(this, SectionList[SectionList.Count - 1]));
            return list;
        }

        // pages (no renderer: a page ends at a page break or a section break that starts a new page) --

        internal bool SectionBreakStartsPage(Story story, int markPos)
        {
            int k = story.CountMarks(0, markPos, Story.SectionMark);
            var next = k + 1 < SectionList.Count ? SectionList[k + 1] : null;
            return next == null || next.PageSetup.SectionStart != WdSectionStart.wdSectionContinuous && next.PageSetup.SectionStart != WdSectionStart.wdSectionNewColumn;
        }

        private int pagesVersion = -1;
        private List<int> pagesCache;

        internal List<int> PageStarts()
        {
            if (pagesVersion == Main.Version) return pagesCache;
            var starts = new List<int> { 0 };
            for (int i = 0; i < Main.Length - 1; i++)
            {
                char c = Main.Buf[i];
                if (c == '\f' || (c == Story.SectionMark && SectionBreakStartsPage(Main, i))) starts.Add(i + 1);
            }
            pagesCache = starts;
            pagesVersion = Main.Version;
            return starts;
        }

        internal int PageAt(Story story, int pos)
        {
            // A header or footer counts as standing on its section's first page, and any other
            // story that is not the main one on the first page; in Word a PAGE field in a header
            // shows the number of each page it is printed on.
            if (story.Kind == StoryKind.Header || story.Kind == StoryKind.Footer)
            {
                int si = SectionList.IndexOf(story.HeaderFooter.Owner);
                pos = SectionSpans()[Math.Max(0, si)].Start;
            }
            else if (story != Main) pos = 0;
            var starts = PageStarts();
            return starts.Count(s => s <= pos && (s == 0 || s <= Math.Min(pos, Main.Length - 1)));
        }

        /// <summary>Page number as printed: numbering restarts where a section says so.</summary>
        internal int AdjustedPageAt(Story story, int pos)
        {
            int page = PageAt(story, pos);
            var spans = SectionSpans();
            for (int i = SectionList.Count - 1; i >= 0; i--)
            {
                if (spans[i].Start > (story == Main ? pos : spans[Math.Max(0, SectionList.IndexOf(story.HeaderFooter?.Owner))].Start)) continue;
                var pn = SectionList[i].Headers[0].PageNumbers;
                if (pn.RestartNumberingAtSection) return pn.StartingNumber + page - PageAt(Main, spans[i].Start);
            }
            return page;
        }

        internal int OutlineLevelOf(Story story, int para) => (int)story.Paras[para].Format.OutlineLevel;

        // objects --------------------------------------------------------------------------------

        internal InlineShape AddInlineShape(Range at, MsoShapeType type, string source)
        {
            int p = Edit(at.story, at.start, at.end, "\u0001");
            var s = new InlineShape(this, new Range(at.story, p, p + 1), type, source);
            InlineShapeList.Add(s);
            return s;
        }

        internal Field AddField(Range at, string code, string result = null)
        {
            int p = Edit(at.story, at.start, at.end, result ?? "");
            var f = new Field(this, new Range(at.story, p, p + (result ?? "").Length), code);
            FieldList.Add(f);
            if (result == null) f.Update();
            return f;
        }

        /// <summary>The reference types by the names Word's dialog gives them (English and Japanese Word).</summary>
        private static readonly Dictionary<string, WdReferenceType> RefTypeNames = new Dictionary<string, WdReferenceType>
        {
            { "Numbered item", WdReferenceType.wdRefTypeNumberedItem }, { "Heading", WdReferenceType.wdRefTypeHeading },
            { "Bookmark", WdReferenceType.wdRefTypeBookmark }, { "Footnote", WdReferenceType.wdRefTypeFootnote }, { "Endnote", WdReferenceType.wdRefTypeEndnote },
            { "番号付きの項目", WdReferenceType.wdRefTypeNumberedItem }, { "見出し", WdReferenceType.wdRefTypeHeading },
            { "ブックマーク", WdReferenceType.wdRefTypeBookmark }, { "脚注", WdReferenceType.wdRefTypeFootnote }, { "文末脚注", WdReferenceType.wdRefTypeEndnote },
        };

        internal List<Tuple<Range, string>> CrossRefTargets(object type)
        {
            if (type is string name && RefTypeNames.TryGetValue(name, out var named)) type = named;
            var list = new List<Tuple<Range, string>>();
            var spans = Main.ParaSpans();
            Func<int, Range> textOf = i => new Range(Main, spans[i].Start, spans[i].End - 1);
            if (type is string label && !int.TryParse(label, out _))
            {
                for (int i = 0; i < spans.Count; i++)
                {
                    string t = Main.Text(spans[i].Start, spans[i].End - 1);
                    if (t.StartsWith(label + " ") || t.StartsWith(label + "\u00A0")) list.Add(Tuple.Create(textOf(i), t));
                }
                return list;
            }
            switch ((WdReferenceType)Convert.ToInt32(type))
            {
                case WdReferenceType.wdRefTypeHeading:
                    for (int i = 0; i < spans.Count; i++)
                        if (OutlineLevelOf(Main, i) < 10) list.Add(Tuple.Create(textOf(i), Main.Text(spans[i].Start, spans[i].End - 1)));
                    break;
                case WdReferenceType.wdRefTypeNumberedItem:
                    for (int i = 0; i < spans.Count; i++)
                    {
                        var lf = new ListFormat(Main, spans[i].Start);
                        if (lf.ListType != WdListType.wdListNoNumbering) list.Add(Tuple.Create(textOf(i), lf.ListString + " " + Main.Text(spans[i].Start, spans[i].End - 1)));
                    }
                    break;
                case WdReferenceType.wdRefTypeBookmark:
                    foreach (var b in Bookmarks) list.Add(Tuple.Create(b.Range, b.Name));
                    break;
                case WdReferenceType.wdRefTypeFootnote:
                    foreach (var f in Footnotes) list.Add(Tuple.Create(f.Reference, f.Index + " " + f.Range.Text.TrimEnd('\r')));
                    break;
                case WdReferenceType.wdRefTypeEndnote:
                    foreach (var f in Endnotes) list.Add(Tuple.Create(f.Reference, f.Index + " " + f.Range.Text.TrimEnd('\r')));
                    break;
            }
            return list;
        }

        private int refCounter = 100000000;

        internal Field AddCrossReference(Range at, object type, WdReferenceKind kind, object item, bool hyperlink, bool position)
        {
            if (type is string name && RefTypeNames.TryGetValue(name, out var named)) type = named;
            var targets = CrossRefTargets(type);
            var target = item is string s && !int.TryParse(s, out _)
                ? targets.FirstOrDefault(t => t.Item2 == s) : targets.ElementAtOrDefault(Convert.ToInt32(item) - 1);
            if (target == null) throw new COMException("The requested member of the collection does not exist.");
            string bm;
            if (type is int || type is Enum || !(type is string)) { if (Convert.ToInt32(type) == (int)WdReferenceType.wdRefTypeBookmark) bm = target.Item2; else bm = null; }
            else bm = null;
            if (bm == null)
            {
                var existing = BookmarkList.FirstOrDefault(b => b.Name.StartsWith("_Ref") && b.Range.start == target.Item1.start && b.Range.end == target.Item1.end);
                bm = existing?.Name ?? AddBookmark("_Ref" + refCounter++, target.Item1).Name;
            }
            string code;
            switch (kind)
            {
                case WdReferenceKind.wdPageNumber: code = "PAGEREF " + bm; break;
                case WdReferenceKind.wdFootnoteNumber: case WdReferenceKind.wdEndnoteNumber: code = "NOTEREF " + bm; break;
                case WdReferenceKind.wdFootnoteNumberFormatted: case WdReferenceKind.wdEndnoteNumberFormatted: code = "NOTEREF " + bm + " \\f"; break;
                case WdReferenceKind.wdNumberRelativeContext: code = "REF " + bm + " \\r"; break;
                case WdReferenceKind.wdNumberNoContext: code = "REF " + bm + " \\n"; break;
                case WdReferenceKind.wdNumberFullContext: code = "REF " + bm + " \\w"; break;
                case WdReferenceKind.wdPosition: code = "REF " + bm + " \\p"; break;
                case WdReferenceKind.wdOnlyLabelAndNumber: code = "REF " + bm + " \\# label"; break;
                case WdReferenceKind.wdOnlyCaptionText: code = "REF " + bm + " \\# text"; break;
                default: code = "REF " + bm; break;
            }
            if (position && kind != WdReferenceKind.wdPosition) code += " \\p";
            if (hyperlink) code += " \\h";
            return AddField(at, " " + code + " ");
        }

        internal Bookmark AddBookmark(string name, Range r)
        {
            BookmarkList.RemoveAll(b => string.Equals(b.Name, name, StringComparison.OrdinalIgnoreCase));
            var b = new Bookmark(name, new Range(r.story, r.start, r.end));
            BookmarkList.Add(b);
            return b;
        }

        /// <summary>A field's result computed from the model, or null to keep the current one.</summary>
        internal string Evaluate(Field f)
        {
            var args = Tokens(f.Code.Text);
            if (args.Count == 0) return null;
            int at = f.Result.start;
            var story = f.Result.story;
            switch (args[0].ToUpperInvariant())
            {
                case "PAGE": return AdjustedPageAt(story, at).ToString();
                case "NUMPAGES": return PageAt(Main, Main.Length).ToString();
                case "SECTION": return SectionsOf(f.Result).First().Index.ToString();
                case "SECTIONPAGES":
                {
                    var sec = SectionsOf(f.Result).First().Range;
                    return (PageAt(Main, sec.End - 1) - PageAt(Main, sec.Start) + 1).ToString();
                }
                case "SEQ":
                {
                    if (args.Count < 2) return null;
                    int n = 0;
                    // \s n: numbering starts again after each heading of level 1..n
                    int si = args.IndexOf("\\s"), level = si > 0 && si + 1 < args.Count && int.TryParse(args[si + 1], out int l) ? l : 0;
                    var heads = level == 0 ? null : Enumerable.Range(0, Main.Paras.Count).Where(i => OutlineLevelOf(Main, i) <= level).ToList();
                    int lastHead = -1;
                    foreach (var g in FieldList.Where(x => x.Result.story == Main && !x.Res.Gone).OrderBy(x => x.Result.start))
                    {
                        var a = Tokens(g.Code.Text);
                        if (a.Count < 2 || !a[0].Equals("SEQ", StringComparison.OrdinalIgnoreCase) || !a[1].Equals(args[1], StringComparison.OrdinalIgnoreCase)) continue;
                        if (heads != null)
                        {
                            int h = heads.BinarySearch(Main.ParaIndexAt(g.Result.start));
                            h = h >= 0 ? h : ~h - 1;
                            if (h != lastHead) { n = 0; lastHead = h; }
                        }
                        int ri = a.IndexOf("\\r");
                        if (ri > 0 && ri + 1 < a.Count) n = int.Parse(a[ri + 1]);
                        else if (!a.Contains("\\c")) n++;
                        if (g == f) break;
                    }
                    return args.Contains("\\h") ? "" : n.ToString();
                }
                case "REF":
                case "PAGEREF":
                case "NOTEREF":
                {
                    var b = args.Count > 1 ? BookmarkList.FirstOrDefault(x => !x.Range0.Gone && x.Name.Equals(args[1], StringComparison.OrdinalIgnoreCase)) : null;
                    if (b == null) return "Error! Reference source not found.";
                    string where = b.Range.start < at ? "above" : "below";
                    string res;
                    if (args[0].Equals("PAGEREF", StringComparison.OrdinalIgnoreCase)) res = AdjustedPageAt(b.Range.story, b.Range.start).ToString();
                    else if (args[0].Equals("NOTEREF", StringComparison.OrdinalIgnoreCase))
                        res = (FootnoteList.Concat(EndnoteList).FirstOrDefault(n => n.Reference.start >= b.Range.start && n.Reference.start <= b.Range.end)?.Index ?? 0).ToString();
                    else if (args.Contains("\\n") || args.Contains("\\r") || args.Contains("\\w")) res = new ListFormat(b.Range.story, b.Range.start).ListString;
                    else if (args.Contains("\\p") && args.Count == 3) return where;
                    else
                    {
                        res = b.Range.Text;
                        int hash = args.IndexOf("\\#");
                        if (hash > 0 && hash + 1 < args.Count)
                        {
                            // caption parts: label and number end where the caption's SEQ field ends
                            var seq = FieldList.FirstOrDefault(x => x.Result.story == b.Range.story && x.Result.start >= b.Range.start && x.Result.end <= b.Range.end && x.Type == WdFieldType.wdFieldSequence);
                            int cut = seq == null ? res.Length : seq.Result.end - b.Range.start;
                            res = args[hash + 1] == "label" ? res.Substring(0, cut) : res.Substring(cut).TrimStart(' ', ':', '.', '\u3000', '-', '\t');
                        }
                    }
                    if (args.Contains("\\p")) res += " " + where;
                    return res;
                }
                case "STYLEREF":
                {
                    if (args.Count < 2) return null;
                    var spans = Main.ParaSpans();
                    int pi = story == Main ? Main.ParaIndexAt(at) : spans.Count - 1;
                    // "STYLEREF 1" names the built-in heading of that level; \s, \n, \r, \w give the paragraph's number
                    string styleName = int.TryParse(args[1], out int headingLevel) ? "Heading " + headingLevel : args[1];
                    bool number = args.Contains("\\s") || args.Contains("\\n") || args.Contains("\\r") || args.Contains("\\w");
                    Func<int, string> refText = i => number ? new ListFormat(Main, spans[i].Start).ListString.TrimEnd('.', ' ') : Main.Text(spans[i].Start, spans[i].End - 1);
                    for (int i = pi; i >= 0; i--)
                        if (Main.Paras[i].Style.Equals(styleName, StringComparison.OrdinalIgnoreCase)) return refText(i);
                    for (int i = pi + 1; i < spans.Count; i++)
                        if (Main.Paras[i].Style.Equals(styleName, StringComparison.OrdinalIgnoreCase)) return refText(i);
                    return "Error! No text of specified style in document.";
                }
                case "TOC":
                {
                    // \o "1-3": headings of those outline levels; \c "Figure": the captions of that label
                    int ci = args.IndexOf("\\c"), oi = args.IndexOf("\\o");
                    string label = ci > 0 && ci + 1 < args.Count ? args[ci + 1] : null;
                    var range = oi > 0 && oi + 1 < args.Count ? args[oi + 1].Split('-') : new[] { "1", "9" };
                    int from = int.Parse(range[0]), to = int.Parse(range[range.Length - 1]);
                    var spans = Main.ParaSpans();
                    var texts = new List<string>();
                    f.EntryStyles = new List<string>();
                    for (int i = 0; i < spans.Count; i++)
                    {
                        if (f.Result.story == Main && spans[i].End > f.Result.start && spans[i].Start <= f.Result.end) continue;
                        string t = Main.Text(spans[i].Start, spans[i].End - 1), page = "\t" + AdjustedPageAt(Main, spans[i].Start);
                        int level = OutlineLevelOf(Main, i);
                        if (label != null ? !t.StartsWith(label + " ") : level < from || level > to || t.Trim().Length == 0) continue;
                        string number = label == null ? new ListFormat(Main, spans[i].Start).ListString : "";
                        texts.Add((number.Length > 0 ? number + " " : "") + t + page);
                        f.EntryStyles.Add(label != null ? "Table of Figures" : "TOC " + level);
                    }
                    return texts.Count > 0 ? string.Join("\r", texts) : "No table of contents entries found.";
                }
                case "FILENAME": return Name;
                case "TEMPLATE": return ((Template)AttachedTemplate).Name;
                case "USERNAME": return app.UserName;
                case "AUTHOR": return Convert.ToString(props[(int)WdBuiltInProperty.wdPropertyAuthor].Value);
                case "TITLE": return Convert.ToString(props[(int)WdBuiltInProperty.wdPropertyTitle].Value);
                case "DOCPROPERTY": return args.Count > 1 ? Convert.ToString(props[args[1]].Value) : null;
                default: return null;
            }
        }

        internal static List<string> Tokens(string code)
        {
            var list = new List<string>();
            foreach (Match m in Regex.Matches(code ?? "", "\"([^\"]*)\"|(\\S+)"))
            {
                string t = m.Groups[1].Success ? m.Groups[1].Value : m.Groups[2].Value;
                // a switch may run into its argument, as in \r5
                if (!m.Groups[1].Success && t.Length > 2 && t[0] == '\\' && t[1] != '\\') { list.Add(t.Substring(0, 2)); list.Add(t.Substring(2)); }
                else list.Add(t);
            }
            return list;
        }
    }

    public class Documents : WordCollection<Document>
    {
        private readonly Application app;
        internal Documents(Application app) : base(() => app.DocumentList, d => d.Name) { this.app = app; }

        /// <summary>A new document from the template file (its text, sections and styles), or a blank one.</summary>
        public Document Add(object Template = null, object NewTemplate = null, object DocumentType = null, object Visible = null)
        {
            // DocumentType is ignored.
            var doc = new Document(app, "Document" + ++app.DocCounter);
            string t = Convert.ToString(Template ?? "");
            if (t.Length > 0)
            {
                // based on a template, the document is attached to it; based on a document, to that one's template
                DocFile.Read(doc, t);
                if (DocFile.IsTemplateName(t) || doc.TemplatePath.Length == 0) doc.TemplatePath = System.IO.Path.GetFullPath(t);
                doc.Macros.Clear();
                doc.BuildingBlockList.Clear();
            }
            if (NewTemplate != null && Convert.ToBoolean(NewTemplate)) { doc.IsTemplate = true; doc.name = "Template" + app.DocCounter; }
            doc.Saved = true;
            app.AddDocument(doc, Visible == null || Convert.ToBoolean(Visible), false);
            return doc;
        }

        /// <summary>
        /// ReadOnly, the passwords, Format, Encoding and the other options are ignored; the file
        /// must be in the plain line format that DocFile.Read takes.
        /// </summary>
        public Document Open(object FileName, object ConfirmConversions = null, object ReadOnly = null, object AddToRecentFiles = null,
            object PasswordDocument = null, object PasswordTemplate = null, object Revert = null, object WritePasswordDocument = null,
            object WritePasswordTemplate = null, object Format = null, object Encoding = null, object Visible = null,
            object OpenAndRepair = null, object DocumentDirection = null, object NoEncodingDialog = null, object XMLTransform = null)
        {
            string full = System.IO.Path.GetFullPath(Convert.ToString(FileName));
            var open = app.DocumentList.FirstOrDefault(d => string.Equals(d.FullName, full, StringComparison.OrdinalIgnoreCase));
            if (open != null) { if (Visible == null || Convert.ToBoolean(Visible)) open.Activate(); return open; }
            if (!File.Exists(full)) throw new COMException("Sorry, we couldn't find your file. (" + full + ")");
            var doc = new Document(app, System.IO.Path.GetFileName(full)) { path = System.IO.Path.GetDirectoryName(full), IsTemplate = DocFile.IsTemplateName(full) };
            DocFile.Read(doc, full);
            doc.Saved = true;
            app.AddDocument(doc, Visible == null || Convert.ToBoolean(Visible), true);
            return doc;
        }

        public void Close(object SaveChanges = null, object OriginalFormat = null, object RouteDocument = null)
        {
            foreach (var d in app.DocumentList.ToList()) d.Close(SaveChanges, OriginalFormat, RouteDocument);
        }
    }

    /// <summary>A template file (same plain format as documents): styles, building blocks, macros.</summary>
    public class Template
    {
        internal readonly Document Content;
        internal Template(Document content, string fullName) { Content = content; FullName = fullName; }
        public string FullName { get; }
        public string Path => System.IO.Path.GetDirectoryName(FullName) ?? "";
        public string Name => System.IO.Path.GetFileName(FullName);
        public Styles Styles => Content.Styles;
        public BuildingBlockTypes BuildingBlockTypes => new BuildingBlockTypes(Content);
        public BuildingBlockEntries BuildingBlockEntries => new BuildingBlockEntries(() => Content.BuildingBlockList);
        public Microsoft.Vbe.Interop.VBProject VBProject => Content.VBProject;
        public Document OpenAsDocument() => Content.app.Documents.Open(FullName);
    }

    public class Sections : WordCollection<Section> { internal Sections(Func<IList<Section>> s) : base(s) { } }

    public class Section
    {
        private readonly Document doc;
        internal readonly SectionData Data;
        internal Section(Document doc, SectionData data) { this.doc = doc; Data = data; }
        public int Index => doc.SectionList.IndexOf(Data) + 1;
        public PageSetup PageSetup { get => Data.PageSetup; set => Data.PageSetup.CopyFrom(value); }
        public Borders Borders { get => Data.Borders; set => Data.Borders.CopyFrom(value); }
        public HeadersFooters Headers => new HeadersFooters(Data.Headers);
        public HeadersFooters Footers => new HeadersFooters(Data.Footers);
        public Range Range { get { var sp = doc.SectionSpans()[Math.Max(0, Index - 1)]; return new Range(doc.Main, sp.Start, sp.End); } }
        public override bool Equals(object obj) => obj is Section s && s.Data == Data;
        public override int GetHashCode() => Data.GetHashCode();
    }

    public class HeadersFooters : WordCollection<HeaderFooter>
    {
        internal HeadersFooters(HeaderFooter[] items) : base(() => items) { }
    }

    public class PageNumbers
    {
        public bool RestartNumberingAtSection { get; set; }
        public int StartingNumber { get; set; } = 1;
        public bool ShowFirstPageNumber { get; set; } = true;
    }

    /// <summary>A header or footer of a section: its own story; linked to the previous section's
    /// one (LinkToPrevious), it shows that one's text.</summary>
    public class HeaderFooter
    {
        private readonly Document doc;
        internal readonly SectionData Owner;
        internal readonly Story story;
        internal bool link;
        internal HeaderFooter(Document doc, SectionData owner, bool header, WdHeaderFooterIndex index)
        {
            this.doc = doc; Owner = owner; IsHeader = header; Index = index;
            story = new Story(doc, header ? StoryKind.Header : StoryKind.Footer) { HeaderFooter = this };
            story.Paras[0].Style = header ? "Header" : "Footer";
            link = doc.SectionList.Count > 0;
        }

        /// <summary>Takes over the other's text, formatting and floating shapes (its own shapes go).</summary>
        internal void CopyFrom(HeaderFooter other)
        {
            link = other.link;
            story.CopyFrom(other.story);
            doc.ShapeList.RemoveAll(s => s.Anchor0.story == story);
            foreach (var s in doc.ShapeList.Where(s => s.Anchor0.story == other.story && !s.Anchor0.Gone).ToList()) doc.ShapeList.Add(s.CopyTo(story));
            PageNumbers.RestartNumberingAtSection = other.PageNumbers.RestartNumberingAtSection;
            PageNumbers.StartingNumber = other.PageNumbers.StartingNumber;
        }

        public bool IsHeader { get; }
        public WdHeaderFooterIndex Index { get; }
        public bool Exists { get; set; } = true;
        public PageNumbers PageNumbers { get; } = new PageNumbers();

        private HeaderFooter Previous
        {
            get
            {
                int i = doc.SectionList.IndexOf(Owner);
                if (i <= 0) return null;
                var prev = doc.SectionList[i - 1];
                return (IsHeader ? prev.Headers : prev.Footers)[(int)Index - 1];
            }
        }

        internal HeaderFooter Effective => link && Previous != null ? Previous.Effective : this;

        public bool LinkToPrevious
        {
            get => link && Previous != null;
            set
            {
                if (Previous == null) { link = false; return; }
                if (link && !value) { var src = Previous.Effective; link = false; CopyFrom(src); link = false; }
                else link = value;
            }
        }

        public Range Range => new Range(Effective.story, 0, Effective.story.Length);
        public Shapes Shapes => new Shapes(() => doc.ShapeList.Where(s => s.Anchor.story == Effective.story && !s.Anchor.Gone).ToList(), doc, Effective.story);
    }
}
