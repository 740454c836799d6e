// Stand-in for Microsoft.Office.Interop.Word: paragraphs and the objects anchored in the text
// (fields, tables, shapes, revisions, comments, content controls, bookmarks, notes, building blocks).
// Each holds a Range that moves with edits. Written from the calls this project makes.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Runtime.InteropServices;
using Microsoft.Office.Core;

namespace Microsoft.Office.Interop.Word
{
    public class Paragraphs : WordCollection<Paragraph>
    {
        private readonly Story story;
        internal Paragraphs(Func<IList<Paragraph>> s, Story story) : base(s) { this.story = story; }
        /// <summary>Adds a paragraph mark at the end of the story (or before Range) and returns the new paragraph.</summary>
        public Paragraph Add(object Range = null)
        {
            int at = Range is Range r ? r.Start : story.Length - 1;
            story.Doc.Edit(story, at, at, "\r");
            return new Paragraph(story, story.ParaIndexAt(Range is Range ? at : story.Length - 1));
        }
    }

    public class ListParagraphs : WordCollection<Paragraph> { internal ListParagraphs(Func<IList<Paragraph>> s) : base(s) { } }

    public class Paragraph
    {
        private readonly Range range;
        internal Paragraph(Story story, int index)
        {
            var sp = story.ParaSpans()[index];
            range = new Range(story, sp.Start, sp.End);
        }

        internal Paragraph(Story story, (int Start, int End) span) { range = new Range(story, span.Start, span.End); }

        private ParaData Data => range.story.Paras[range.story.ParaIndexAt(range.start)];
        public Range Range => new Range(range.story, range.start, range.end);
        public object Style { get => range.Style; set => range.Style = value; }
        public ParagraphFormat Format { get => Data.Format; set => Data.Format.CopyFrom(value); }
        public WdOutlineLevel OutlineLevel { get => Data.Format.OutlineLevel; set => Data.Format.OutlineLevel = value; }
        public WdParagraphAlignment Alignment { get => Data.Format.Alignment; set => Data.Format.Alignment = value; }
        public int PageBreakBefore { get => Data.Format.PageBreakBefore; set => Data.Format.PageBreakBefore = value; }
        public float LeftIndent { get => Data.Format.LeftIndent; set => Data.Format.LeftIndent = value; }
        public float RightIndent { get => Data.Format.RightIndent; set => Data.Format.RightIndent = value; }
        public float FirstLineIndent { get => Data.Format.FirstLineIndent; set => Data.Format.FirstLineIndent = value; }
        public float CharacterUnitLeftIndent { get => Data.Format.CharacterUnitLeftIndent; set => Data.Format.CharacterUnitLeftIndent = value; }
        public float CharacterUnitRightIndent { get => Data.Format.CharacterUnitRightIndent; set => Data.Format.CharacterUnitRightIndent = value; }
        public float CharacterUnitFirstLineIndent { get => Data.Format.CharacterUnitFirstLineIndent; set => Data.Format.CharacterUnitFirstLineIndent = value; }
        public float SpaceBefore { get => Data.Format.SpaceBefore; set => Data.Format.SpaceBefore = value; }
        public float SpaceAfter { get => Data.Format.SpaceAfter; set => Data.Format.SpaceAfter = value; }
        public int KeepWithNext { get => Data.Format.KeepWithNext; set => Data.Format.KeepWithNext = value; }
        public TabStops TabStops => Data.Format.TabStops;
        public Shading Shading => Data.Format.Shading;
        public Paragraph Next(object Count = null)
        {
            int i = range.story.ParaIndexAt(range.start) + (Count == null ? 1 : Convert.ToInt32(Count));
            return i < range.story.Paras.Count ? new Paragraph(range.story, i) : null;
        }
        public Paragraph Previous(object Count = null)
        {
            int i = range.story.ParaIndexAt(range.start) - (Count == null ? 1 : Convert.ToInt32(Count));
            return i >= 0 ? new Paragraph(range.story, i) : null;
        }
    }

    public class Fields : WordCollection<Field>
    {
        private readonly Document doc;
        private readonly Selection selection;
        internal Fields(Func<IList<Field>> s, Document doc) : base(s) { this.doc = doc; }
        /// <summary>Selection.Fields: a field added at the selection leaves it after the field.</summary>
        internal Fields(Fields of, Document doc, Selection selection) : base(() => of.List) { this.doc = doc; this.selection = selection; }

        /// <summary>Inserts a field at Range: Type gives the keyword (wdFieldEmpty: Text is the whole code).</summary>
        public Field Add(Range Range, object Type = null, object Text = null, object PreserveFormatting = null)
        {
            var t = Type == null ? WdFieldType.wdFieldEmpty : (WdFieldType)Convert.ToInt32(Type);
            string kw = t == WdFieldType.wdFieldEmpty ? "" : Field.Keyword(t);
            // PreserveFormatting is ignored here, so the code never gets the \* MERGEFORMAT switch
            // that Word adds when it is true.
            string code = " " + (kw + " " + Convert.ToString(Text ?? "")).Trim() + " ";
            bool atSelection = selection != null && selection.r.story == Range.story && selection.r.start == Range.start && selection.r.end == Range.end;
            var field = doc.AddField(Range, code);
            if (atSelection) selection.r.SetRange(field.Res.end, field.Res.end);
            return field;
        }

        /// <summary>
        /// This always returns 0 in this stub, and the bool from each Field.Update is dropped. Word
        /// instead returns the index of the first field whose update gave an error.
        /// </summary>
        public int Update() { foreach (var f in this) f.Update(); return 0; }
        public void Unlink() { foreach (var f in this) f.Unlink(); }
    }

    /// <summary>A field: its code (own text) and its result (text in the story, updated from the model).</summary>
    public class Field
    {
        private readonly Document doc;
        internal readonly Range Res;
        private readonly Story codeStory;
        internal Field(Document doc, Range result, string code)
        {
            this.doc = doc;
            Res = result;
            codeStory = new Story(doc, StoryKind.Other);
            codeStory.Insert(0, code ?? "");
        }

        private static readonly Dictionary<WdFieldType, string> Keywords = new Dictionary<WdFieldType, string>
        {
            { WdFieldType.wdFieldRef, "REF" }, { WdFieldType.wdFieldSequence, "SEQ" }, { WdFieldType.wdFieldPage, "PAGE" },
            { WdFieldType.wdFieldNumPages, "NUMPAGES" }, { WdFieldType.wdFieldPageRef, "PAGEREF" }, { WdFieldType.wdFieldHyperlink, "HYPERLINK" },
            { WdFieldType.wdFieldStyleRef, "STYLEREF" }, { WdFieldType.wdFieldTOC, "TOC" }, { WdFieldType.wdFieldSection, "SECTION" },
            { WdFieldType.wdFieldSectionPages, "SECTIONPAGES" }, { WdFieldType.wdFieldDate, "DATE" }, { WdFieldType.wdFieldTime, "TIME" },
            { WdFieldType.wdFieldAuthor, "AUTHOR" }, { WdFieldType.wdFieldTitle, "TITLE" }, { WdFieldType.wdFieldFileName, "FILENAME" },
            { WdFieldType.wdFieldQuote, "QUOTE" }, { WdFieldType.wdFieldSymbol, "SYMBOL" }, { WdFieldType.wdFieldExpression, "EQ" },
            { WdFieldType.wdFieldNoteRef, "NOTEREF" }, { WdFieldType.wdFieldRefDoc, "RD" }, { WdFieldType.wdFieldTOCEntry, "TC" },
            { WdFieldType.wdFieldIndexEntry, "XE" }, { WdFieldType.wdFieldIndex, "INDEX" }, { WdFieldType.wdFieldTemplate, "TEMPLATE" },
            { WdFieldType.wdFieldUserName, "USERNAME" }, { WdFieldType.wdFieldDocProperty, "DOCPROPERTY" }, { WdFieldType.wdFieldIf, "IF" },
            { WdFieldType.wdFieldFormula, "=" }, { WdFieldType.wdFieldIncludePicture, "INCLUDEPICTURE" }, { WdFieldType.wdFieldIncludeText, "INCLUDETEXT" },
            { WdFieldType.wdFieldListNum, "LISTNUM" }, { WdFieldType.wdFieldMacroButton, "MACROBUTTON" }, { WdFieldType.wdFieldAutoNum, "AUTONUM" },
            { WdFieldType.wdFieldSet, "SET" }, { WdFieldType.wdFieldCitation, "CITATION" }, { WdFieldType.wdFieldBibliography, "BIBLIOGRAPHY" },
        };

        internal static string Keyword(WdFieldType t) => Keywords.TryGetValue(t, out var k) ? k : t.ToString().Substring(7).ToUpperInvariant();

        public Range Code => new Range(codeStory, 0, codeStory.Length - 1);
        public Range Result => Res.Duplicate;
        public WdFieldType Type
        {
            get
            {
                var kw = Document.Tokens(Code.Text).FirstOrDefault() ?? "";
                if (kw.StartsWith("=")) return WdFieldType.wdFieldFormula;
                var hit = Keywords.FirstOrDefault(k => k.Value.Equals(kw, StringComparison.OrdinalIgnoreCase));
                return hit.Value != null ? hit.Key : WdFieldType.wdFieldEmpty;
            }
        }
        /// <summary>
        /// Every field reports hot in this stub. Word reports the kind by field type, for example
        /// cold for fields without a result such as XE.
        /// </summary>
        public WdFieldKind Kind => WdFieldKind.wdFieldKindHot;
        public bool ShowCodes { get; set; }
        internal List<string> EntryStyles;
        public bool Locked { get; set; }
        public int Index => doc.Fields.ToList().IndexOf(this) + 1;
        public void Select() => Res.Select();

        /// <summary>Recomputes the result from the model (page, sequence, reference ...); true if it could
        /// (false when the result is Word's error text, e.g. a reference to a missing bookmark).</summary>
        public bool Update()
        {
            if (Locked) return false;
            string v = doc.Evaluate(this);
            if (v == null) return true;
            if (v != Res.Text) { int s = Res.start; int p = doc.Edit(Res.story, Res.start, Res.end, v); Res.SetRange(p, p + v.Length); Res.Gone = false; }
            // a table of contents: each entry paragraph gets the style of its level (TOC 1 ..., Table of Figures)
            for (int j = 0; EntryStyles != null && j < EntryStyles.Count; j++)
            {
                int pi = Res.story.ParaIndexAt(Res.start) + j;
                if (pi < Res.story.Paras.Count && doc.FindStyle(EntryStyles[j]) != null) Res.story.Paras[pi].Style = EntryStyles[j];
            }
            return !v.StartsWith("Error!");
        }

        /// <summary>Replaces the field by its result text.</summary>
        public void Unlink() => doc.FieldList.Remove(this);
        public void Delete() { doc.Edit(Res.story, Res.start, Res.end, ""); doc.FieldList.Remove(this); }
    }

    public enum WdFieldKind { wdFieldKindNone = 0, wdFieldKindHot = 1, wdFieldKindWarm = 2, wdFieldKindCold = 3 }

    public class Tables : WordCollection<Table> { internal Tables(Func<IList<Table>> s) : base(s) { } }
    public class Cells : WordCollection<Cell> { internal Cells(Func<IList<Cell>> s) : base(s) { } }

    /// <summary>A table: its cells are consecutive paragraphs of the story, row by row.</summary>
    public class Table
    {
        internal readonly List<Cell> CellList = new List<Cell>();
        internal Table(Story story, int firstPara, int rows, int cols, float[] widths)
        {
            var spans = story.ParaSpans();
            for (int r = 0; r < rows; r++)
                for (int c = 0; c < cols; c++)
                {
                    var sp = spans[firstPara + r * cols + c];
                    CellList.Add(new Cell(this, new Range(story, sp.Start, sp.End), r + 1, c + 1, widths != null && c < widths.Length ? widths[c] : 72f));
                }
            Rows = rows; ColumnsCount = cols;
        }
        internal int Rows, ColumnsCount;
        public Range Range => new Range(CellList[0].Range.story, CellList.Min(c => c.Range.Start), CellList.Max(c => c.Range.End));
        public Cell Cell(int Row, int Column) => CellList.First(c => c.RowIndex == Row && c.ColumnIndex == Column);
        public Borders Borders { get; } = new Borders();
        /// <summary>
        /// Assigning a style here only stores the value. Word applies the table style's formatting
        /// to the table.
        /// </summary>
        public object Style { get; set; }
    }

    public class Cell
    {
        private readonly Range range;
        internal Cell(Table t, Range r, int row, int col, float width) { Table = t; range = r; RowIndex = row; ColumnIndex = col; Width = width; }
        internal Range Range0 => range;
        public Table Table { get; }
        public Range Range => range.Duplicate;
        public int RowIndex { get; }
        public int ColumnIndex { get; }
        public float Width { get; set; }
        public Borders Borders { get; } = new Borders();
        public Shading Shading { get; } = new Shading();
        public void Select() => range.Select();
    }

    public class InlineShapes : WordCollection<InlineShape> { internal InlineShapes(Func<IList<InlineShape>> s) : base(s) { } }

    /// <summary>A picture or object in the text line: one character (chr(1)) of the story.</summary>
    public class InlineShape
    {
        private readonly Document doc;
        internal readonly Range Range0;
        internal readonly MsoShapeType shapeType;
        internal InlineShape(Document doc, Range r, MsoShapeType type, string source) { this.doc = doc; Range0 = r; shapeType = type; Source = source; }
        internal string Source;
        public Range Range => Range0.Duplicate;
        /// <summary>
        /// These are fixed starting sizes in this stub. In Word, an inline picture takes its size
        /// from the inserted image.
        /// </summary>
        public float Width { get; set; } = 144f;
        public float Height { get; set; } = 108f;
        public WdInlineShapeType Type => shapeType == MsoShapeType.msoPicture ? WdInlineShapeType.wdInlineShapePicture
            : shapeType == MsoShapeType.msoLinkedPicture ? WdInlineShapeType.wdInlineShapeLinkedPicture
            : shapeType == MsoShapeType.msoLinkedOLEObject ? WdInlineShapeType.wdInlineShapeLinkedOLEObject : WdInlineShapeType.wdInlineShapeEmbeddedOLEObject;
        public void Select() => Range0.Select();
        public void Delete() { doc.InlineShapeList.Remove(this); doc.Edit(Range0.story, Range0.start, Range0.end, ""); }

        /// <summary>Makes it a floating shape anchored at its paragraph (its character leaves the text).</summary>
        public Shape ConvertToShape()
        {
            var story = Range0.story;
            int p = Range0.start;
            var shape = new Shape(doc, new Range(story, p, p), shapeType, Source) { Width = Width, Height = Height };
            Delete();
            doc.ShapeList.Add(shape);
            return shape;
        }
    }

    public class Shapes : WordCollection<Shape>
    {
        private readonly Document doc;
        private readonly Story story;
        internal Shapes(Func<IList<Shape>> s, Document doc, Story story) : base(s) { this.doc = doc; this.story = story; }

        /// <summary>A text box anchored at Anchor (default: the start of this story).</summary>
        public Shape AddTextbox(MsoTextOrientation Orientation, float Left, float Top, float Width, float Height, object Anchor = null)
        {
            var a = Anchor as Range;
            var shape = new Shape(doc, a != null ? new Range(a.story, a.Start, a.Start) : new Range(story, 0, 0), MsoShapeType.msoTextBox, null)
            { Left = Left, Top = Top, Width = Width, Height = Height, Orientation = Orientation };
            doc.ShapeList.Add(shape);
            shape.Name = "Text Box " + doc.ShapeList.Count;
            return shape;
        }
    }

    public class ShapeRange : WordCollection<Shape> { internal ShapeRange(Func<IList<Shape>> s) : base(s) { } }

    /// <summary>A floating shape anchored to a paragraph; a text box has its own text story.</summary>
    public class Shape
    {
        private readonly Document doc;
        internal readonly Range Anchor0;
        internal Shape(Document doc, Range anchor, MsoShapeType type, string source)
        {
            this.doc = doc; Anchor0 = anchor; Type = type; Source = source;
            TextFrame = new TextFrame(new Story(doc, StoryKind.TextFrame));
            WrapFormat = new WrapFormat { Type = WdWrapType.wdWrapSquare };
        }
        internal string Source;
        public string Name { get; set; } = "";
        public MsoShapeType Type { get; }
        public Range Anchor => Anchor0.Duplicate;
        public float Left { get; set; }
        public float Top { get; set; }
        public float Width { get; set; }
        public float Height { get; set; }
        public MsoTextOrientation Orientation { get; set; } = MsoTextOrientation.msoTextOrientationHorizontal;
        public TextFrame TextFrame { get; }
        public WrapFormat WrapFormat { get; }
        public FillFormat Fill { get; } = new FillFormat();
        public LineFormat Line { get; } = new LineFormat();
        public void Select() => Anchor0.Select();
        public void Delete() => doc.ShapeList.Remove(this);

        /// <summary>A copy at the same place in another story (a header taking over the previous one's).</summary>
        internal Shape CopyTo(Story story)
        {
            int p = Math.Min(Anchor0.start, story.Length - 1);
            var s = new Shape(doc, new Range(story, p, p), Type, Source) { Name = Name, Left = Left, Top = Top, Width = Width, Height = Height, Orientation = Orientation };
            s.TextFrame.Story.CopyFrom(TextFrame.Story);
            s.TextFrame.MarginTop = TextFrame.MarginTop; s.TextFrame.MarginBottom = TextFrame.MarginBottom;
            s.TextFrame.MarginLeft = TextFrame.MarginLeft; s.TextFrame.MarginRight = TextFrame.MarginRight;
            s.WrapFormat.Type = WrapFormat.Type; s.Fill.Visible = Fill.Visible; s.Line.Visible = Line.Visible;
            return s;
        }

        /// <summary>Back into the text line at its anchor.</summary>
        public InlineShape ConvertToInlineShape()
        {
            Delete();
            var s = doc.AddInlineShape(Anchor0, Type, Source);
            s.Width = Width; s.Height = Height;
            return s;
        }
    }

    public class TextFrame
    {
        private readonly Story story;
        internal Story Story => story;
        internal TextFrame(Story s) { story = s; }
        public Range TextRange => new Range(story, 0, story.Length);
        public bool HasText => story.Length > 1;
        public float MarginTop { get; set; } = 3.6f;
        public float MarginBottom { get; set; } = 3.6f;
        public float MarginLeft { get; set; } = 7.2f;
        public float MarginRight { get; set; } = 7.2f;
    }

    public class WrapFormat { public WdWrapType Type { get; set; } }
    public class FillFormat { public MsoTriState Visible { get; set; } = MsoTriState.msoTrue; }
    public class LineFormat { public MsoTriState Visible { get; set; } = MsoTriState.msoTrue; }

    public class Revisions : WordCollection<Revision>
    {
        internal Revisions(Func<IList<Revision>> s) : base(s) { }
        public void AcceptAll() { foreach (var r in this) r.Accept(); }
        public void RejectAll() { foreach (var r in this) r.Reject(); }
    }

    /// <summary>A tracked change: inserted or deleted text, a change of formatting, or a change of a section's page setup.</summary>
    public class Revision
    {
        private readonly Document doc;
        internal readonly Range Range0;
        internal SectionData Section;
        internal List<FormatBag> Formats;
        internal List<Dictionary<string, object>> FormatsBefore;
        private readonly Dictionary<string, object> before;
        internal Revision(Document doc, WdRevisionType type, Range r)
        {
            this.doc = doc; Type = type; Range0 = r; Author = doc.Application.UserName; Date = DateTime.Now;
            if (type == WdRevisionType.wdRevisionSectionProperty) before = new Dictionary<string, object>(doc.SectionsOf(r).First().PageSetup.Own);
        }
        public WdRevisionType Type { get; }
        public Range Range => Range0.Duplicate;
        public string Author { get; }
        public DateTime Date { get; }
        public int Index => doc.Revisions.ToList().IndexOf(this) + 1;

        public void Accept()
        {
            doc.RevisionList.Remove(this);
            if (Type == WdRevisionType.wdRevisionDelete) Range0.story.Remove(Range0.start, Range0.end);
        }

        public void Reject()
        {
            doc.RevisionList.Remove(this);
            if (Type == WdRevisionType.wdRevisionInsert) Range0.story.Remove(Range0.start, Range0.end);
            if (Formats != null)
                for (int i = 0; i < Formats.Count; i++) { Formats[i].Own = new Dictionary<string, object>(FormatsBefore[i]); Formats[i].OnChanged(); }
            if (Type == WdRevisionType.wdRevisionSectionProperty && Section != null)
            {
                bool track = doc.TrackRevisions;
                doc.TrackRevisions = false;
                Section.PageSetup.Own = new Dictionary<string, object>(before);
                doc.TrackRevisions = track;
            }
        }
    }

    public class Comments : WordCollection<Comment>
    {
        private readonly Document doc;
        internal Comments(Func<IList<Comment>> s, Document doc) : base(s) { this.doc = doc; }
        public Comment Add(Range Range, object Text = null)
        {
            var c = new Comment(doc, new Range(Range.story, Range.Start, Range.End), Convert.ToString(Text ?? ""));
            doc.CommentList.Add(c);
            return c;
        }
    }

    public class Comment
    {
        private readonly Document doc;
        internal readonly Story Text;
        internal readonly Range Scope0;
        internal Comment(Document doc, Range scope, string t)
        {
            this.doc = doc; Scope0 = scope; Author = doc.Application.UserName;
            Text = new Story(doc, StoryKind.Comment);
            Text.Insert(0, t);
        }
        public Range Scope => Scope0.Duplicate;
        public Range Range => new Range(Text, 0, Text.Length - 1);
        public string Author { get; set; }
        /// <summary>
        /// This is empty here, whereas Word fills a new comment's initials from
        /// Application.UserInitials.
        /// </summary>
        public string Initial { get; set; } = "";
        public void Delete() => doc.CommentList.Remove(this);
    }

    public class ContentControls : WordCollection<ContentControl>
    {
        private readonly Document doc;
        internal ContentControls(Func<IList<ContentControl>> s, Document doc) : base(s) { this.doc = doc; }
        public ContentControl Add(WdContentControlType Type = WdContentControlType.wdContentControlRichText, object Range = null)
        {
            var r = Range as Range ?? doc.ActiveWindow.Selection.Range;
            var c = new ContentControl(doc, new Range(r.story, r.Start, r.End), Type);
            doc.ContentControlList.Add(c);
            return c;
        }
    }

    /// <summary>A content control over a range; while its range is empty it shows the placeholder text.</summary>
    public class ContentControl
    {
        private readonly Document doc;
        internal readonly Range Range0;
        internal ContentControl(Document doc, Range r, WdContentControlType type) { this.doc = doc; Range0 = r; Type = type; }
        public WdContentControlType Type { get; }
        public Range Range => Range0.Duplicate;
        public string Tag { get; set; } = "";
        public string Title { get; set; } = "";
        public string PlaceholderText { get; private set; } = "";
        public bool ShowingPlaceholderText { get; private set; }

        public void SetPlaceholderText(object BuildingBlock = null, object Range = null, object Text = null)
        {
            PlaceholderText = Text != null ? Convert.ToString(Text) : Range is Range r ? r.Text : "";
            if (Range0.start == Range0.end && PlaceholderText.Length > 0) { Range0.InsertAfter(PlaceholderText); ShowingPlaceholderText = true; }
        }

        public void Delete(bool DeleteContents = false)
        {
            doc.ContentControlList.Remove(this);
            if (DeleteContents) doc.Edit(Range0.story, Range0.start, Range0.end, "");
        }
    }

    public class Bookmarks : WordCollection<Bookmark>
    {
        private readonly Document doc;
        /// <summary>Hidden bookmarks (names starting with "_", as cross references make) are left out unless ShowHidden.</summary>
        internal Bookmarks(Document doc) : base(() => doc.BookmarkList.Where(b => !b.Range0.Gone && (doc.ShowHiddenBookmarks || !b.Name.StartsWith("_"))).OrderBy(b => b.Range0.start).ToList(), b => b.Name) { this.doc = doc; }
        public bool ShowHidden { get => doc.ShowHiddenBookmarks; set => doc.ShowHiddenBookmarks = value; }
        public Bookmark Add(string Name, object Range = null) => doc.AddBookmark(Name, Range as Range ?? doc.ActiveWindow.Selection.Range);
        public bool Exists(string Name) => doc.BookmarkList.Any(b => string.Equals(b.Name, Name, StringComparison.OrdinalIgnoreCase) && !b.Range0.Gone);
    }

    public class Bookmark
    {
        internal readonly Range Range0;
        internal Bookmark(string name, Range r) { Name = name; Range0 = r; }
        public string Name { get; }
        public Range Range => Range0.Duplicate;
        public void Select() => Range0.Select();
        public void Delete() => Range0.story.Doc.BookmarkList.Remove(this);
    }

    public class Footnotes : WordCollection<Footnote> { internal Footnotes(Func<IList<Footnote>> s) : base(s) { } }
    public class Endnotes : WordCollection<Endnote> { internal Endnotes(Func<IList<Endnote>> s) : base(s) { } }

    public class Endnote : Footnote { internal Endnote(Document doc, Range reference, string t) : base(doc, reference, t, true) { } }

    /// <summary>A foot- or endnote: the reference mark (chr(2)) in the text and the note's own text.</summary>
    public class Footnote
    {
        internal readonly Story Text;
        private readonly List<Footnote> list;
        internal readonly Range Ref;
        internal Footnote(Document doc, Range reference, string t, bool endnote)
        {
            Ref = reference;
            list = endnote ? doc.EndnoteList : doc.FootnoteList;
            Text = new Story(doc, endnote ? StoryKind.Endnote : StoryKind.Footnote);
            Text.Insert(0, t);
        }
        internal Range Reference0 => Ref;
        public Range Reference => Ref.Duplicate;
        public Range Range => new Range(Text, 0, Text.Length - 1);
        public int Index => list.Where(f => !f.Ref.Gone).OrderBy(f => f.Ref.start).ToList().IndexOf(this) + 1;
        public void Delete() { list.Remove(this); Ref.story.Doc.Edit(Ref.story, Ref.start, Ref.end, ""); }
    }

    public class Variables : WordCollection<Variable>
    {
        private readonly Document doc;
        internal Variables(Document doc) : base(() => doc.VariableList, v => v.Name) { this.doc = doc; }
        public Variable Add(string Name, object Value = null)
        {
            if (doc.VariableList.Any(v => string.Equals(v.Name, Name, StringComparison.OrdinalIgnoreCase))) throw new COMException("This object already exists.");
            var v = new Variable(doc, Name) { Value = Convert.ToString(Value ?? "") };
            doc.VariableList.Add(v);
            doc.OnChanged();
            return v;
        }
    }

    /// <summary>A document variable (name and text), saved with the document.</summary>
    public class Variable
    {
        private readonly Document doc;
        internal Variable(Document doc, string name) { this.doc = doc; Name = name; }
        public string Name { get; }
        public string Value { get; set; }
        public int Index => doc.VariableList.IndexOf(this) + 1;
        public void Delete() { doc.VariableList.Remove(this); doc.OnChanged(); }
    }

    public class StoryRanges : WordCollection<Range> { internal StoryRanges(Func<IList<Range>> s) : base(s) { } }

    public class ProofreadingErrors : WordCollection<Range> { internal ProofreadingErrors(Func<IList<Range>> s) : base(s) { } }
    public class TablesOfContents : WordCollection<Field> { internal TablesOfContents(Func<IList<Field>> s) : base(s) { } }
    public class TablesOfFigures : WordCollection<Field> { internal TablesOfFigures(Func<IList<Field>> s) : base(s) { } }

    /// <summary>A building block of a template: paragraphs (style, text), fields and tables that Insert puts at a range.</summary>
    public class BuildingBlock
    {
        private readonly Document owner;
        internal readonly List<(string Style, string Text)> Paras = new List<(string, string)>();
        internal readonly List<(int Start, int End, string Code)> Fields = new List<(int, int, string)>();
        internal readonly List<(int Para, int Rows, int Cols)> Tables = new List<(int, int, int)>();
        internal BuildingBlock(Document owner, WdBuildingBlockTypes type, string category, string name, string description)
        { this.owner = owner; TypeId = type; CategoryName = category; Name = name; Description = description; }
        internal WdBuildingBlockTypes TypeId;
        internal string CategoryName;
        public string Name { get; set; }
        public string Description { get; set; }
        public string Value => string.Concat(Paras.Select(p => p.Text));

        /// <summary>Inserts the block at Where (replacing its text); RichText keeps the block's styles.</summary>
        public Range Insert(Range Where, object RichText = null)
        {
            var doc = Where.story.Doc;
            string raw = string.Concat(Paras.Select(p => p.Text));
            if (Paras.Count > 0 && raw.EndsWith("\r") && (RichText == null || !Convert.ToBoolean(RichText))) raw = raw.Substring(0, raw.Length - 1);
            // The paragraph styles go with the clip whether or not RichText is set, and RichText
            // only decides whether the final paragraph mark is kept. In Word, RichText false
            // inserts the block as plain text without its formatting.
            var clip = new Clip { Raw = raw, Paras = Paras.Select(p => new ParaData(doc) { Style = p.Style }).ToList() };
            int at = doc.Insert(Where.story, Where.Start, Where.End, clip);
            foreach (var f in Fields.Where(f => f.End <= raw.Length)) doc.FieldList.Add(new Field(doc, new Range(Where.story, at + f.Start, at + f.End), f.Code));
            int first = Where.story.ParaIndexAt(at);
            foreach (var t in Tables) doc.TableList.Add(new Table(Where.story, first + t.Para, t.Rows, t.Cols, null));
            // a cover page is remembered, so that WordBasic.RemoveCoverPage can take it out again
            if (TypeId == WdBuildingBlockTypes.wdTypeCoverPage) doc.CoverPage = new Range(Where.story, at, at + raw.Length);
            return new Range(Where.story, at, at + raw.Length);
        }
    }

    public class BuildingBlocks : WordCollection<BuildingBlock> { internal BuildingBlocks(Func<IList<BuildingBlock>> s) : base(s, b => b.Name) { } }
    public class BuildingBlockEntries : WordCollection<BuildingBlock> { internal BuildingBlockEntries(Func<IList<BuildingBlock>> s) : base(s, b => b.Name) { } }

    public class Category
    {
        private readonly Document doc;
        internal readonly WdBuildingBlockTypes TypeId;
        internal Category(Document doc, WdBuildingBlockTypes type, string name) { this.doc = doc; TypeId = type; Name = name; }
        public string Name { get; }
        public BuildingBlocks BuildingBlocks => new BuildingBlocks(() => doc.BuildingBlockList.Where(b => b.TypeId == TypeId && b.CategoryName == Name).ToList());
    }

    public class Categories : WordCollection<Category> { internal Categories(Func<IList<Category>> s) : base(s, c => c.Name) { } }

    public class BuildingBlockType
    {
        private readonly Document doc;
        internal BuildingBlockType(Document doc, WdBuildingBlockTypes t) { this.doc = doc; Index = (int)t; }
        public int Index { get; }
        public string Name => ((WdBuildingBlockTypes)Index).ToString().Substring(6);
        public Categories Categories => new Categories(() => doc.BuildingBlockList.Where(b => (int)b.TypeId == Index).Select(b => b.CategoryName).Distinct().Select(n => new Category(doc, (WdBuildingBlockTypes)Index, n)).ToList());
    }

    public class BuildingBlockTypes : WordCollection<BuildingBlockType>
    {
        internal BuildingBlockTypes(Document doc) : base(() => Enum.GetValues(typeof(WdBuildingBlockTypes)).Cast<WdBuildingBlockTypes>().Select(t => new BuildingBlockType(doc, t)).ToList()) { }
    }
}
