// Stand-in for Microsoft.Office.Interop.Word: formatting objects (Font, ParagraphFormat, PageSetup,
// Borders, Shading, tab stops), styles with Word's built-in names, and list numbering computed from
// the paragraphs. Written from the calls this project makes.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Runtime.InteropServices;
using System.Text;

namespace Microsoft.Office.Interop.Word
{
    public class Font : FormatBag
    {
        private Borders borders;
        private Shading shading;
        public string Name { get => G("Calibri"); set => S(value); }
        public string NameAscii { get => G(Name); set => S(value); }
        public string NameFarEast { get => G(Name); set => S(value); }
        public string NameOther { get => G(Name); set => S(value); }
        public float Size { get => G(11f); set => S(value); }
        public int Bold { get => G(0); set => S(value); }
        public int Italic { get => G(0); set => S(value); }
        public WdColor Color { get => G(WdColor.wdColorAutomatic); set => S(value); }
        public WdUnderline Underline { get => G(WdUnderline.wdUnderlineNone); set => S(value); }
        public WdColor UnderlineColor { get => G(WdColor.wdColorAutomatic); set => S(value); }
        public WdEmphasisMark EmphasisMark { get => G(WdEmphasisMark.wdEmphasisMarkNone); set => S(value); }
        public int StrikeThrough { get => G(0); set => S(value); }
        public int DoubleStrikeThrough { get => G(0); set => S(value); }
        public int Shadow { get => G(0); set => S(value); }
        public int Outline { get => G(0); set => S(value); }
        public int Emboss { get => G(0); set => S(value); }
        public int Engrave { get => G(0); set => S(value); }
        public int SmallCaps { get => G(0); set => S(value); }
        public int AllCaps { get => G(0); set => S(value); }
        public int Hidden { get => G(0); set => S(value); }
        public int Superscript { get => G(0); set { S(value); if (value != 0) S(0, nameof(Subscript)); } }
        public int Subscript { get => G(0); set { S(value); if (value != 0) S(0, nameof(Superscript)); } }
        public int Scaling { get => G(100); set => S(value); }
        public float Spacing { get => G(0f); set => S(value); }
        public int Position { get => G(0); set => S(value); }
        public float Kerning { get => G(0f); set => S(value); }
        public bool DisableCharacterSpaceGrid { get => G(false); set => S(value); }
        public WdAnimation Animation { get => G(WdAnimation.wdAnimationNone); set => S(value); }
        public WdColorIndex HighlightColorIndex { get => G(WdColorIndex.wdNoHighlight); set => S(value); }
        public Borders Borders { get => Targets?.Count > 0 ? ((Font)Targets[0]).Borders : borders ?? (borders = new Borders()); set => Borders.CopyFrom(value); }
        public Shading Shading => Targets?.Count > 0 ? ((Font)Targets[0]).Shading : shading ?? (shading = new Shading());
        public void Reset() { RealizeTargets(); if (Targets != null) foreach (var t in Targets) t.Own.Clear(); else Own.Clear(); OnChanged(); }
        public Font Duplicate { get { var f = new Font(); f.CopyFrom(this); return f; } }
    }

    public class ParagraphFormat : FormatBag
    {
        private Shading shading;
        private TabStops tabs;
        public WdParagraphAlignment Alignment { get => G(WdParagraphAlignment.wdAlignParagraphLeft); set => S(value); }
        public float LeftIndent { get => G(0f); set => S(value); }
        public float RightIndent { get => G(0f); set => S(value); }
        public float FirstLineIndent { get => G(0f); set => S(value); }
        public float CharacterUnitLeftIndent { get => G(0f); set => S(value); }
        public float CharacterUnitRightIndent { get => G(0f); set => S(value); }
        public float CharacterUnitFirstLineIndent { get => G(0f); set => S(value); }
        public WdOutlineLevel OutlineLevel { get => G(WdOutlineLevel.wdOutlineLevelBodyText); set => S(value); }
        public int PageBreakBefore { get => G(0); set => S(value); }
        public int MirrorIndents { get => G(0); set => S(value); }
        public int AutoAdjustRightIndent { get => G(-1); set => S(value); }
        public float SpaceBefore { get => G(0f); set => S(value); }
        public float SpaceAfter { get => G(0f); set => S(value); }
        public float LineUnitBefore { get => G(0f); set => S(value); }
        public float LineUnitAfter { get => G(0f); set => S(value); }
        public int SpaceBeforeAuto { get => G(0); set => S(value); }
        public int SpaceAfterAuto { get => G(0); set => S(value); }
        public float LineSpacing { get => G(12f); set => S(value); }
        public int LineSpacingRule { get => G(0); set => S(value); }
        public int DisableLineHeightGrid { get => G(0); set => S(value); }
        public int WidowControl { get => G(-1); set => S(value); }
        public int KeepWithNext { get => G(0); set => S(value); }
        public int KeepTogether { get => G(0); set => S(value); }
        public int NoLineNumber { get => G(0); set => S(value); }
        public int Hyphenation { get => G(-1); set => S(value); }
        public WdTextboxTightWrap TextboxTightWrap { get => G(WdTextboxTightWrap.wdTightNone); set => S(value); }
        public int FarEastLineBreakControl { get => G(-1); set => S(value); }
        public int WordWrap { get => G(-1); set => S(value); }
        public int HangingPunctuation { get => G(-1); set => S(value); }
        public int HalfWidthPunctuationOnTopOfLine { get => G(0); set => S(value); }
        public int AddSpaceBetweenFarEastAndAlpha { get => G(-1); set => S(value); }
        public int AddSpaceBetweenFarEastAndDigit { get => G(-1); set => S(value); }
        public WdBaselineAlignment BaseLineAlignment { get => G(WdBaselineAlignment.wdBaselineAlignAuto); set => S(value); }
        public Shading Shading => Targets?.Count > 0 ? ((ParagraphFormat)Targets[0]).Shading : shading ?? (shading = new Shading());
        public TabStops TabStops { get => Targets?.Count > 0 ? ((ParagraphFormat)Targets[0]).TabStops : tabs ?? (tabs = new TabStops()); set { var src = value.Items.ToList(); TabStops.Items.Clear(); TabStops.Items.AddRange(src); } }
        /// <summary>Removes direct paragraph formatting (back to the style's).</summary>
        public void Reset() { if (Targets != null) foreach (var t in Targets) t.Own.Clear(); else Own.Clear(); OnChanged(); }
        public ParagraphFormat Duplicate { get { var f = new ParagraphFormat(); f.CopyFrom(this); return f; } }
    }

    public class Shading : FormatBag
    {
        public WdTextureIndex Texture { get => G(WdTextureIndex.wdTextureNone); set => S(value); }
        public WdColor ForegroundPatternColor { get => G(WdColor.wdColorAutomatic); set => S(value); }
        public WdColor BackgroundPatternColor { get => G(WdColor.wdColorAutomatic); set => S(value); }
    }

    public class TabStop
    {
        public float Position { get; internal set; }
        public WdTabAlignment Alignment { get; set; }
        public WdTabLeader Leader { get; set; }
        public bool CustomTab => true;
        /// <summary>
        /// The body is empty in this stub, so the tab stop stays in its TabStops collection. In
        /// Word, TabStop.Clear removes that custom tab stop.
        /// </summary>
        public void Clear() { }
    }

    public class TabStops : WordCollection<TabStop>
    {
        internal readonly List<TabStop> Items;
        internal TabStops() : this(new List<TabStop>()) { }
        private TabStops(List<TabStop> items) : base(() => items) { Items = items; }
        public TabStop Add(float Position, object Alignment = null, object Leader = null)
        {
            Items.RemoveAll(t => t.Position == Position);
            var t = new TabStop { Position = Position, Alignment = (WdTabAlignment)Convert.ToInt32(Alignment ?? 0), Leader = (WdTabLeader)Convert.ToInt32(Leader ?? 0) };
            Items.Insert(Items.Count(x => x.Position < Position), t);
            return t;
        }
        public void ClearAll() => Items.Clear();
    }

    public class Border : FormatBag
    {
        public WdLineStyle LineStyle { get => G(WdLineStyle.wdLineStyleNone); set => S(value); }
        public WdColor Color { get => G(WdColor.wdColorAutomatic); set => S(value); }
        public WdLineWidth LineWidth { get => G(WdLineWidth.wdLineWidth050pt); set => S(value); }
        public bool Visible { get => LineStyle != WdLineStyle.wdLineStyleNone; set => LineStyle = value ? WdLineStyle.wdLineStyleSingle : WdLineStyle.wdLineStyleNone; }
    }

    /// <summary>Borders by WdBorderType, plus the page-border settings of a section.</summary>
    public class Borders : FormatBag, IEnumerable<Border>
    {
        private readonly Dictionary<WdBorderType, Border> items = new Dictionary<WdBorderType, Border>();
        public Border this[WdBorderType Index] => items.TryGetValue(Index, out var b) ? b : items[Index] = new Border();
        public int Count => 4;
        public IEnumerator<Border> GetEnumerator() => new[] { WdBorderType.wdBorderTop, WdBorderType.wdBorderLeft, WdBorderType.wdBorderBottom, WdBorderType.wdBorderRight }.Select(t => this[t]).GetEnumerator();
        System.Collections.IEnumerator System.Collections.IEnumerable.GetEnumerator() => GetEnumerator();

        internal new void CopyFrom(FormatBag other)
        {
            base.CopyFrom(other);
            if (other is Borders b) foreach (var kv in b.items) this[kv.Key].CopyFrom(kv.Value);
        }

        public int DistanceFrom { get => G(0); set => S(value); }
        public int AlwaysInFront { get => G(-1); set => S(value); }
        public int SurroundHeader { get => G(-1); set => S(value); }
        public int SurroundFooter { get => G(-1); set => S(value); }
        public int JoinBorders { get => G(0); set => S(value); }
        public int DistanceFromTop { get => G(24); set => S(value); }
        public int DistanceFromLeft { get => G(24); set => S(value); }
        public int DistanceFromBottom { get => G(24); set => S(value); }
        public int DistanceFromRight { get => G(24); set => S(value); }
        public int Shadow { get => G(0); set => S(value); }
        public int EnableFirstPageInSection { get => G(-1); set => S(value); }
        public int EnableOtherPagesInSection { get => G(-1); set => S(value); }
        public int Enable { get => this.Any(b => b.Visible) ? -1 : 0; set { foreach (var b in this) b.Visible = value != 0; } }
        public WdLineStyle OutsideLineStyle { get => this[WdBorderType.wdBorderTop].LineStyle; set { foreach (var b in this) b.LineStyle = value; } }
    }

    public class LineNumbering : FormatBag
    {
        public int Active { get => G(0); set => S(value); }
        public int CountBy { get => G(1); set => S(value); }
        public int StartingNumber { get => G(1); set => S(value); }
        public float DistanceFromText { get => G(0f); set => S(value); }
        public WdNumberingRule RestartMode { get => G(WdNumberingRule.wdRestartContinuous); set => S(value); }
    }

    public class TextColumns : FormatBag
    {
        public int Count { get => G(1); set => S(value); }
        public float Spacing { get => G(36f); set => S(value); }
        public int EvenlySpaced { get => G(-1); set => S(value); }
        public int LineBetween { get => G(0); set => S(value); }
        public void SetCount(int NumColumns) => Count = NumColumns;
    }

    /// <summary>A section's page setup (Letter, 1-inch margins by default). With TrackRevisions on, a
    /// change is recorded as a wdRevisionSectionProperty revision of the section.</summary>
    public class PageSetup : FormatBag
    {
        internal SectionData Section;
        internal Document Doc;
        private LineNumbering lineNumbering;
        private TextColumns textColumns;

        internal override void OnChanged() { if (Doc != null) Doc.Main.Version++; } // page breaks depend on SectionStart

        internal override void OnChanging()
        {
            if (Doc == null || Section == null || !Doc.TrackRevisions) return;
            var range = Doc.Sections.First(s => s.Data == Section).Range;
            if (!Doc.RevisionList.Any(r => r.Type == WdRevisionType.wdRevisionSectionProperty && r.Section == Section))
                Doc.RevisionList.Add(new Revision(Doc, WdRevisionType.wdRevisionSectionProperty, range) { Section = Section });
        }

        public WdOrientation Orientation
        {
            get => G(WdOrientation.wdOrientPortrait);
            set
            {
                if (value == Orientation) return;
                float w = PageWidth, h = PageHeight;
                S(value);
                PageWidth = h; PageHeight = w; // Word swaps the page size
            }
        }
        public float TopMargin { get => G(72f); set => S(value); }
        public float BottomMargin { get => G(72f); set => S(value); }
        public float LeftMargin { get => G(72f); set => S(value); }
        public float RightMargin { get => G(72f); set => S(value); }
        public float PageWidth { get => G(612f); set => S(value); }
        public float PageHeight { get => G(792f); set => S(value); }
        public float HeaderDistance { get => G(36f); set => S(value); }
        public float FooterDistance { get => G(36f); set => S(value); }
        public float Gutter { get => G(0f); set => S(value); }
        public WdGutterStyle GutterPos { get => G(WdGutterStyle.wdGutterPosLeft); set => S(value); }
        public WdGutterStyleOld GutterStyle { get => G(WdGutterStyleOld.wdGutterStyleLatin); set => S(value); }
        public int OddAndEvenPagesHeaderFooter { get => G(0); set => S(value); }
        public int DifferentFirstPageHeaderFooter { get => G(0); set => S(value); }
        public WdLayoutMode LayoutMode { get => G(WdLayoutMode.wdLayoutModeDefault); set => S(value); }
        public WdSectionStart SectionStart { get => G(WdSectionStart.wdSectionNewPage); set => S(value); }
        public float CharsLine { get => G(0f); set => S(value); }
        public float LinesPage { get => G(0f); set => S(value); }
        public WdPaperTray FirstPageTray { get => G(WdPaperTray.wdPrinterDefaultBin); set => S(value); }
        public WdPaperTray OtherPagesTray { get => G(WdPaperTray.wdPrinterDefaultBin); set => S(value); }
        public int SuppressEndnotes { get => G(0); set => S(value); }
        public WdVerticalAlignment VerticalAlignment { get => G(WdVerticalAlignment.wdAlignVerticalTop); set => S(value); }
        public int MirrorMargins { get => G(0); set => S(value); }
        public bool TwoPagesOnOne { get => G(false); set => S(value); }
        public bool BookFoldPrinting { get => G(false); set => S(value); }
        public bool BookFoldRevPrinting { get => G(false); set => S(value); }
        public int BookFoldPrintingSheets { get => G(1); set => S(value); }
        public LineNumbering LineNumbering
        {
            get => Targets?.Count > 0 ? ((PageSetup)Targets[0]).LineNumbering : lineNumbering ?? (lineNumbering = new LineNumbering());
            set { if (Targets != null) foreach (PageSetup t in Targets) t.LineNumbering.CopyFrom(value); else LineNumbering.CopyFrom(value); }
        }
        public TextColumns TextColumns
        {
            get => Targets?.Count > 0 ? ((PageSetup)Targets[0]).TextColumns : textColumns ?? (textColumns = new TextColumns());
            set { if (Targets != null) foreach (PageSetup t in Targets) t.TextColumns.CopyFrom(value); else TextColumns.CopyFrom(value); }
        }

        internal new void CopyFrom(FormatBag other)
        {
            base.CopyFrom(other);
            if (other is PageSetup p) { LineNumbering = p.LineNumbering; TextColumns = p.TextColumns; }
        }
    }

    /// <summary>
    /// This stub lists only part of Word's built-in styles. Word also has ids such as wdStyleIndex1
    /// and wdStyleList. BuildTable and SeedBuiltIn create only the styles listed here, so a
    /// negative id that Word accepts but this enum lacks reaches ByBuiltIn and throws its
    /// COMException.
    /// </summary>
    public enum WdBuiltinStyle
    {
        wdStyleNormal = -1, wdStyleHeading1 = -2, wdStyleHeading2 = -3, wdStyleHeading3 = -4, wdStyleHeading4 = -5,
        wdStyleHeading5 = -6, wdStyleHeading6 = -7, wdStyleHeading7 = -8, wdStyleHeading8 = -9, wdStyleHeading9 = -10,
        wdStyleTOC1 = -20, wdStyleTOC2 = -21, wdStyleTOC3 = -22, wdStyleTOC4 = -23, wdStyleTOC5 = -24, wdStyleTOC6 = -25,
        wdStyleTOC7 = -26, wdStyleTOC8 = -27, wdStyleTOC9 = -28, wdStyleNormalIndent = -29, wdStyleFootnoteText = -30,
        wdStyleCommentText = -31, wdStyleHeader = -32, wdStyleFooter = -33, wdStyleCaption = -35, wdStyleTableOfFigures = -36,
        wdStyleFootnoteReference = -39, wdStylePageNumber = -42, wdStyleEndnoteReference = -43, wdStyleEndnoteText = -44,
        wdStyleTitle = -63, wdStyleDefaultParagraphFont = -66, wdStyleBodyText = -67, wdStyleSubtitle = -75,
        wdStyleHyperlink = -86, wdStyleNormalTable = -106, wdStyleListParagraph = -180, wdStyleQuote = -181
    }

    public class Style
    {
        private readonly Document doc;
        private string name;
        internal string baseName = "", nextName = "";
        internal Style(Document doc, string name, WdStyleType type, bool builtIn)
        {
            this.doc = doc; this.name = name; Type = type; BuiltIn = builtIn;
            Font.Parent = () => BaseStyleObj?.Font;
            ParagraphFormat.Parent = () => BaseStyleObj?.ParagraphFormat;
        }

        private Style BaseStyleObj => baseName.Length == 0 || baseName == name ? null : doc.FindStyle(baseName);

        public string NameLocal { get => name; set { foreach (var p in doc.Main.Paras.Where(p => p.Style == name)) p.Style = value; name = value; } }
        public WdStyleType Type { get; }
        public bool BuiltIn { get; }
        /// <summary>
        /// Always true in this stub. Word returns true only for a built-in style that has been
        /// modified or applied in the document, or for a style created in the document.
        /// </summary>
        public bool InUse => true;
        public Font Font { get; } = new Font();
        public ParagraphFormat ParagraphFormat { get; } = new ParagraphFormat();
        public bool NoSpaceBetweenParagraphsOfSameStyle { get; set; }
        public object BaseStyle { get => BaseStyleObj; set => baseName = value == null || (value is string s && s.Length == 0) ? "" : doc.StyleOf(value).NameLocal; }
        public object NextParagraphStyle { get => nextName.Length == 0 ? this : doc.FindStyle(nextName) ?? this; set => nextName = doc.StyleOf(value).NameLocal; }
        /// <summary>The list level (1-9) this style is linked to in the document's outline list, 0 for none.</summary>
        public int ListLevelNumber { get; set; }
        public ListTemplate ListTemplate => ListLevelNumber > 0 ? doc.OutlineList : null;
        /// <summary>
        /// The ListTemplate argument is ignored here. The style is always linked to the document's
        /// single outline list (see the ListTemplate property above), whereas Word links it to the
        /// template passed in.
        /// </summary>
        public void LinkToListTemplate(ListTemplate ListTemplate, object ListLevelNumber = null) => this.ListLevelNumber = Convert.ToInt32(ListLevelNumber ?? 1);
        public void Delete() { if (BuiltIn) throw new COMException("Word cannot delete a built-in style."); doc.StyleList.Remove(this); foreach (var p in doc.Main.Paras.Where(p => p.Style == name)) p.Style = "Normal"; }
        public override string ToString() => name;

        private static readonly (WdBuiltinStyle Id, string Name, WdStyleType Type)[] BuiltIns = BuildTable();

        private static (WdBuiltinStyle, string, WdStyleType)[] BuildTable()
        {
            var list = new List<(WdBuiltinStyle, string, WdStyleType)>();
            foreach (WdBuiltinStyle id in Enum.GetValues(typeof(WdBuiltinStyle)).Cast<WdBuiltinStyle>().OrderByDescending(v => (int)v))
            {
                string n = id.ToString().Substring("wdStyle".Length);
                if (n.StartsWith("Heading") || n.StartsWith("TOC")) n = n.Substring(0, n.Length - 1) + " " + n.Substring(n.Length - 1);
                n = System.Text.RegularExpressions.Regex.Replace(n, "(?<=[a-z])(?=[A-Z])", " ");
                n = n.Replace("T O C", "TOC").Replace("Table Of Figures", "Table of Figures");
                var type = n.EndsWith("Reference") || n == "Default Paragraph Font" || n == "Hyperlink" || n == "Page Number" ? WdStyleType.wdStyleTypeCharacter
                    : n.StartsWith("Table") && n != "Table of Figures" || n == "Normal Table" ? WdStyleType.wdStyleTypeTable : WdStyleType.wdStyleTypeParagraph;
                list.Add((id, n, type));
            }
            return list.ToArray();
        }

        /// <summary>Word's built-in styles; Heading n has outline level n and is based on Normal.</summary>
        internal static void SeedBuiltIn(Document doc)
        {
            foreach (var b in BuiltIns)
            {
                var s = new Style(doc, b.Name, b.Type, true);
                if (b.Name != "Normal" && b.Type == WdStyleType.wdStyleTypeParagraph) s.baseName = "Normal";
                if (b.Name.StartsWith("Heading "))
                {
                    int level = b.Name[8] - '0';
                    s.ParagraphFormat.OutlineLevel = (WdOutlineLevel)level;
                    s.ParagraphFormat.KeepWithNext = -1;
                    s.Font.Size = level == 1 ? 16f : level == 2 ? 13f : 11f;
                    s.nextName = "Normal";
                }
                s.Seed = s.Font.Save() + "\t" + s.ParagraphFormat.Save();
                doc.StyleList.Add(s);
            }
        }

        internal string Seed = "";

        internal static Style ByBuiltIn(Document doc, int id)
        {
            var b = BuiltIns.FirstOrDefault(x => (int)x.Id == id);
            return (b.Name == null ? null : doc.FindStyle(b.Name)) ?? throw new COMException("The requested member of the collection does not exist.");
        }
    }

    public class Styles : WordCollection<Style>
    {
        private readonly Document doc;
        internal Styles(Document doc) : base(() => doc.StyleList, s => s.NameLocal) { this.doc = doc; }
        public new Style this[object Index] => Index is string ? base[Index] : Convert.ToInt32(Index) < 0 ? Style.ByBuiltIn(doc, Convert.ToInt32(Index)) : base[Index];
        public Style Add(string Name, object Type = null)
        {
            if (doc.FindStyle(Name) != null) throw new COMException("That style name already exists or is reserved for a built-in style.");
            var s = new Style(doc, Name, (WdStyleType)Convert.ToInt32(Type ?? WdStyleType.wdStyleTypeParagraph), false) { baseName = "Normal" };
            doc.StyleList.Add(s);
            return s;
        }
    }

    public class ListLevel
    {
        public ListLevel(int index) { Index = index; NumberFormat = string.Join(".", Enumerable.Range(1, index).Select(i => "%" + i)) + "."; }
        public int Index { get; }
        public Font Font { get; } = new Font();
        public string NumberFormat { get; set; }
        public WdListNumberStyle NumberStyle { get; set; } = WdListNumberStyle.wdListNumberStyleArabic;
        public int StartAt { get; set; } = 1;
        public float NumberPosition { get; set; }
        public float TextPosition { get; set; }
        public string LinkedStyle { get; set; } = "";
    }

    public class ListLevels : WordCollection<ListLevel> { internal ListLevels(IList<ListLevel> l) : base(() => l) { } }

    /// <summary>The document's outline-numbered list: nine levels that styles link to.</summary>
    public class ListTemplate
    {
        internal readonly List<ListLevel> Levels = Enumerable.Range(1, 9).Select(i => new ListLevel(i)).ToList();
        public ListLevels ListLevels => new ListLevels(Levels);
        public bool OutlineNumbered => true;
        public string Name { get; set; } = "";
    }

    /// <summary>A paragraph's numbering, counted from the paragraphs before it (arabic, roman and letters).</summary>
    public class ListFormat
    {
        private readonly Story story;
        private readonly int pos, end;
        internal ListFormat(Story story, int pos, int end = -1) { this.story = story; this.pos = pos; this.end = end < 0 ? pos : end; }
        private Style StyleAt(int i) => story.Paras[i].NoList ? null : story.Doc.FindStyle(story.Paras[i].Style);
        /// <summary>The paragraphs keep their style but lose its numbering.</summary>
        public void RemoveNumbers(object NumberType = null) { foreach (var i in story.ParasIn(pos, end)) story.Paras[i].NoList = true; story.Doc.OnChanged(); }
        /// <summary>
        /// The setter is empty in this stub, so assigning a level leaves the paragraph where it
        /// was. In Word, setting ListLevelNumber moves the paragraph to that level of its list.
        /// </summary>
        public int ListLevelNumber { get => StyleAt(story.ParaIndexAt(pos))?.ListLevelNumber ?? 0; set { } }
        public ListTemplate ListTemplate => StyleAt(story.ParaIndexAt(pos))?.ListTemplate;

        public WdListType ListType
        {
            get
            {
                if (ListTemplate == null) return WdListType.wdListNoNumbering;
                var levels = story.Doc.StyleList.Where(s => s.ListLevelNumber > 0).Select(s => s.ListLevelNumber).Distinct().Count();
                return levels > 1 ? WdListType.wdListOutlineNumbering : WdListType.wdListSimpleNumbering;
            }
        }

        public string ListString
        {
            get
            {
                int target = story.ParaIndexAt(pos);
                if (StyleAt(target)?.ListTemplate == null) return "";
                var lt = story.Doc.OutlineList;
                var counters = new int[10];
                for (int i = 0; i <= target; i++)
                {
                    int lvl = StyleAt(i)?.ListLevelNumber ?? 0;
                    if (lvl <= 0) continue;
                    counters[lvl] = counters[lvl] == 0 ? lt.Levels[lvl - 1].StartAt : counters[lvl] + 1;
                    for (int d = lvl + 1; d < 10; d++) counters[d] = 0;
                }
                int level = StyleAt(target).ListLevelNumber;
                var sb = new StringBuilder(lt.Levels[level - 1].NumberFormat);
                for (int l = 1; l <= 9; l++)
                    sb.Replace("%" + l, Format(Math.Max(counters[l], l < level ? 1 : counters[l]), lt.Levels[l - 1].NumberStyle));
                return sb.ToString();
            }
        }

        /// <summary>
        /// Letter styles wrap back after Z here, so 27 gives "A" where Word goes on with doubled
        /// letters ("AA"). Ordinal and text styles such as wdListNumberStyleOrdinal or
        /// wdListNumberStyleCardinalText fall to plain digits here, unlike Word's "1st" or "One".
        /// </summary>
        private static string Format(int n, WdListNumberStyle style)
        {
            switch (style)
            {
                case WdListNumberStyle.wdListNumberStyleUppercaseLetter: return ((char)('A' + (n - 1) % 26)).ToString();
                case WdListNumberStyle.wdListNumberStyleLowercaseLetter: return ((char)('a' + (n - 1) % 26)).ToString();
                case WdListNumberStyle.wdListNumberStyleUppercaseRoman: return Roman(n);
                case WdListNumberStyle.wdListNumberStyleLowercaseRoman: return Roman(n).ToLowerInvariant();
                case WdListNumberStyle.wdListNumberStyleArabicLZ: return n.ToString("00");
                case WdListNumberStyle.wdListNumberStyleNone: return "";
                default: return n.ToString();
            }
        }

        private static string Roman(int n)
        {
            var sb = new StringBuilder();
            int[] v = { 1000, 900, 500, 400, 100, 90, 50, 40, 10, 9, 5, 4, 1 };
            string[] s = { "M", "CM", "D", "CD", "C", "XC", "L", "XL", "X", "IX", "V", "IV", "I" };
            for (int i = 0; i < v.Length; i++) while (n >= v[i]) { sb.Append(s[i]); n -= v[i]; }
            return sb.ToString();
        }
    }
}
