// Stand-in for Microsoft.Office.Interop.Word: the plain in-memory document model behind the object
// model classes. A story (main text, a header/footer, a text box) is a string of characters in which
// '\r' ends a paragraph and SectionMark ends a section (shown as '\f', Word's chr(12), in Range.Text).
// Every Range registers with its story and moves with edits, as Word's ranges do.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Text;

namespace Microsoft.Office.Interop.Word
{
    /// <summary>Formatting values by property name. A value not set here comes from the parent (a
    /// paragraph's font from its style, a style's from its base style). A view over several bags
    /// (a Range covering several paragraphs) reads the first and writes all.</summary>
    public abstract class FormatBag
    {
        internal Dictionary<string, object> Own = new Dictionary<string, object>();
        internal Func<FormatBag> Parent;
        internal List<FormatBag> Targets;

        /// <summary>Builds the bags a write goes to when they differ from the ones read (the
        /// characters' runs of part of a paragraph), on the first write only.</summary>
        internal Func<List<FormatBag>> Realize;

        internal void RealizeTargets()
        {
            if (Realize == null) return;
            Targets = Realize();
            Realize = null;
        }

        internal T G<T>(T def = default(T), [CallerMemberName] string name = null)
        {
            if (Targets != null) return Targets.Count > 0 ? Targets[0].G(def, name) : def;
            if (Own.TryGetValue(name, out var v)) return (T)v;
            var p = Parent?.Invoke();
            return p != null ? p.G(def, name) : def;
        }

        /// <summary>Set on a range's formatting while its document tracks changes: makes a write a
        /// tracked formatting change (it gets the write to run).</summary>
        internal Action<Action> Track;

        internal void S<T>(T value, [CallerMemberName] string name = null)
        {
            if (Track != null) { var track = Track; Track = null; track(() => S(value, name)); Track = track; return; }
            RealizeTargets();
            if (Targets != null) foreach (var t in Targets) t.S(value, name);
            else { OnChanging(); Own[name] = value; }
            OnChanged();
        }

        internal virtual void OnChanging() { }
        internal virtual void OnChanged() { }

        internal void CopyFrom(FormatBag other)
        {
            var src = other.Targets != null && other.Targets.Count > 0 ? other.Targets[0] : other;
            RealizeTargets();
            if (Targets != null) { foreach (var t in Targets) t.CopyFrom(src); return; }
            Own = new Dictionary<string, object>(src.Own);
            OnChanged();
        }

        /// <summary>Own values as "name=value" pairs (for the document file).</summary>
        internal string Save() => string.Join(";", Own.Select(kv => kv.Key + "=" + kv.Value));

        internal void Load(string text)
        {
            foreach (var pair in (text ?? "").Split(new[] { ';' }, StringSplitOptions.RemoveEmptyEntries))
            {
                int eq = pair.IndexOf('=');
                if (eq < 0) continue;
                var prop = GetType().GetProperty(pair.Substring(0, eq));
                if (prop == null || !prop.CanWrite) continue;
                string v = pair.Substring(eq + 1);
                var t = prop.PropertyType;
                Own[prop.Name] = t.IsEnum ? Enum.Parse(t, v) : Convert.ChangeType(v, t, System.Globalization.CultureInfo.InvariantCulture);
            }
        }
    }

    /// <summary>The one base of the Word collections: 1-based default indexer (number or name),
    /// Count, First, Last and For Each.</summary>
    public class WordCollection<T> : IEnumerable<T> where T : class
    {
        private readonly Func<IList<T>> source;
        private readonly Func<T, string> nameOf;
        internal WordCollection(Func<IList<T>> source, Func<T, string> nameOf = null) { this.source = source; this.nameOf = nameOf; }
        internal IList<T> List => source();
        // for long collections (paragraphs, characters): count and one item without building all
        internal Func<int> CountOf;
        internal Func<int, T> ItemAt;

        public int Count => CountOf != null ? CountOf() : List.Count;
        public T First => Count > 0 ? this[1] : null;
        public T Last => Count > 0 ? this[Count] : null;

        public T this[object Index]
        {
            get
            {
                if (Index is string s && nameOf != null)
                    return List.FirstOrDefault(x => string.Equals(nameOf(x), s, StringComparison.OrdinalIgnoreCase))
                           ?? throw new System.Runtime.InteropServices.COMException("The requested member of the collection does not exist.");
                int i = Convert.ToInt32(Index);
                if (i < 1 || i > Count) throw new System.Runtime.InteropServices.COMException("The requested member of the collection does not exist.");
                return ItemAt != null ? ItemAt(i) : List[i - 1];
            }
        }

        public IEnumerator<T> GetEnumerator() => List.ToList().GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    internal enum StoryKind { Main, Header, Footer, TextFrame, Footnote, Endnote, Comment, Other }

    /// <summary>Per-paragraph data, kept in step with the paragraph ends of a story.</summary>
    internal sealed class ParaData
    {
        internal readonly Document Doc;
        internal string Style = "Normal";
        internal bool NoList;
        internal readonly Font Font = new Font();
        internal readonly ParagraphFormat Format = new ParagraphFormat();

        internal ParaData(Document doc)
        {
            Doc = doc;
            Font.Parent = () => Doc?.FindStyle(Style)?.Font;
            Format.Parent = () => Doc?.FindStyle(Style)?.ParagraphFormat;
        }

        internal ParaData Clone()
        {
            var p = new ParaData(Doc) { Style = Style, NoList = NoList };
            p.Font.CopyFrom(Font);
            p.Format.CopyFrom(Format);
            return p;
        }
    }

    internal sealed class Story
    {
        internal const char SectionMark = '\uE00C';
        internal readonly Document Doc;
        internal readonly StoryKind Kind;
        internal HeaderFooter HeaderFooter;
        internal string Buf = "\r";
        internal readonly List<ParaData> Paras = new List<ParaData>();
        private readonly List<WeakReference> ranges = new List<WeakReference>();

        internal Story(Document doc, StoryKind kind)
        {
            Doc = doc;
            Kind = kind;
            Paras.Add(new ParaData(doc));
        }

        internal int Length => Buf.Length;
        internal static bool IsParaEnd(char c) => c == '\r' || c == SectionMark;

        /// <summary>Character formatting: a run of text whose font differs from its paragraph's. Its
        /// range moves with edits and grows with text inserted inside it.</summary>
        internal sealed class Run { internal Range R; internal Font F; }
        internal readonly List<Run> Runs = new List<Run>();

        internal Run NewRun(int s, int e, Dictionary<string, object> own)
        {
            var run = new Run { R = new Range(this, s, e), F = new Font() };
            run.F.Parent = () => Paras[ParaIndexAt(run.R.start)].Font;
            if (own != null) run.F.Own = new Dictionary<string, object>(own);
            Runs.Add(run);
            return run;
        }

        internal Font RunAt(int pos) => Runs.FirstOrDefault(x => !x.R.Gone && x.R.start <= pos && pos < x.R.end)?.F;

        /// <summary>The runs that cover [s, e) exactly: runs are split at s and e, and text without
        /// one gets a new run (with no own values, so it reads as its paragraph).</summary>
        internal List<FormatBag> RunsFor(int s, int e)
        {
            Runs.RemoveAll(x => x.R.Gone || x.R.end <= x.R.start);
            foreach (int cut in new[] { s, e })
                foreach (var x in Runs.Where(x => x.R.start < cut && cut < x.R.end).ToList())
                {
                    NewRun(cut, x.R.end, x.F.Own);
                    x.R.SetRange(x.R.start, cut);
                }
            int p = s;
            foreach (var x in Runs.Where(x => x.R.start >= s && x.R.end <= e).OrderBy(x => x.R.start).ToList())
            {
                if (x.R.start > p) NewRun(p, x.R.start, null);
                p = x.R.end;
            }
            if (p < e) NewRun(p, e, null);
            return Runs.Where(x => x.R.start >= s && x.R.end <= e).Select(x => (FormatBag)x.F).ToList();
        }

        // caches of the text and the paragraph spans, valid while Version is unchanged
        internal int Version;
        private int textVersion = -1, spansVersion = -1;
        private string textCache;
        private List<(int Start, int End)> spansCache;

        internal string Text(int s, int e)
        {
            if (textVersion != Version) { textCache = Buf.Replace(SectionMark, '\f'); textVersion = Version; }
            s = Math.Max(0, Math.Min(s, textCache.Length));
            return textCache.Substring(s, Math.Max(0, Math.Min(e, textCache.Length) - s));
        }

        internal void Track(Range r) { ranges.Add(new WeakReference(r)); }

        internal List<Range> LiveRanges()
        {
            var live = new List<Range>(ranges.Count);
            int k = 0;
            for (int i = 0; i < ranges.Count; i++)
                if (ranges[i].Target is Range r) { live.Add(r); ranges[k++] = ranges[i]; }
            ranges.RemoveRange(k, ranges.Count - k);
            return live;
        }

        /// <summary>0-based paragraph holding position pos.</summary>
        internal int ParaIndexAt(int pos)
        {
            var spans = ParaSpans();
            int lo = 0, hi = spans.Count - 1;
            while (lo < hi)
            {
                int mid = (lo + hi) / 2;
                if (spans[mid].End <= pos) lo = mid + 1; else hi = mid;
            }
            return Math.Max(0, Math.Min(lo, Paras.Count - 1));
        }

        internal int CountMarks(int s, int e, char mark)
        {
            int n = 0;
            for (int i = Math.Max(0, s); i < Math.Min(e, Buf.Length); i++) if (Buf[i] == mark) n++;
            return n;
        }

        /// <summary>Start and end (after the mark) of each paragraph.</summary>
        internal List<(int Start, int End)> ParaSpans()
        {
            if (spansVersion == Version) return spansCache;
            var spans = new List<(int, int)>();
            int st = 0;
            for (int i = 0; i < Buf.Length; i++)
                if (IsParaEnd(Buf[i])) { spans.Add((st, i + 1)); st = i + 1; }
            if (st < Buf.Length) spans.Add((st, Buf.Length));
            spansCache = spans;
            spansVersion = Version;
            return spans;
        }

        /// <summary>Indices of the paragraphs the range [s, e) touches.</summary>
        internal IEnumerable<int> ParasIn(int s, int e)
        {
            var spans = ParaSpans();
            for (int i = 0; i < spans.Count; i++)
                if (spans[i].End > s && (spans[i].Start < e || (s == e && spans[i].Start <= s))) yield return i;
        }

        internal List<(int Start, int End)> SpansIn(int s, int e)
        {
            var spans = ParaSpans();
            return spans.Where(sp => sp.End > s && (sp.Start < e || (s == e && sp.Start <= s))).ToList();
        }

        /// <summary>Inserts text and returns where it went (the last paragraph mark stays last).</summary>
        internal int Insert(int pos, string text)
        {
            pos = Math.Max(0, Math.Min(pos, Buf.Length - 1));
            if (string.IsNullOrEmpty(text)) return pos;
            int pi = ParaIndexAt(pos);
            int newParas = text.Count(IsParaEnd);
            for (int i = 0; i < newParas; i++) Paras.Insert(pi, Paras[pi].Clone());
            if (Kind == StoryKind.Main) Doc.SectionsInserted(CountMarks(0, pos, SectionMark), text.Count(c => c == SectionMark));
            Buf = Buf.Insert(pos, text);
            Version++;
            int n = text.Length;
            // As in Word, a collapsed range at pos (an insertion point, an empty bookmark) stays before
            // the text; the range or selection that inserts it sets its own place after it.
            foreach (var r in LiveRanges())
            {
                if (r.start == pos && r.end == pos) continue;
                if (r.start >= pos) r.start += n;
                if (r.end > pos) r.end += n;
            }
            Doc.OnChanged();
            return pos;
        }

        internal void Remove(int s, int e)
        {
            e = Math.Min(e, Buf.Length - 1); // the last paragraph mark stays
            if (e <= s) return;
            int pi = ParaIndexAt(s);
            int gone = 0;
            for (int i = s; i < e; i++) if (IsParaEnd(Buf[i])) gone++;
            Paras.RemoveRange(pi, Math.Min(gone, Paras.Count - 1 - pi));
            if (Kind == StoryKind.Main) Doc.SectionsRemoved(CountMarks(0, s, SectionMark), CountMarks(s, e, SectionMark));
            Buf = Buf.Remove(s, e - s);
            Version++;
            int n = e - s;
            foreach (var r in LiveRanges())
            {
                if (r.start >= s && r.end <= e && (r.end > r.start || (r.start > s && r.start < e))) r.Gone = true;
                r.start = r.start >= e ? r.start - n : Math.Min(r.start, s);
                r.end = r.end >= e ? r.end - n : Math.Min(r.end, s);
            }
            Doc.OnChanged();
        }

        /// <summary>Replaces the whole text with the other story's paragraphs, their formatting and runs.</summary>
        internal void CopyFrom(Story other)
        {
            SetParagraphs(other.ParaSpans().Select((p, i) => (other.Paras[i].Style, other.Buf.Substring(p.Start, p.End - p.Start))).ToList());
            for (int i = 0; i < Paras.Count && i < other.Paras.Count; i++)
            {
                Paras[i].Font.CopyFrom(other.Paras[i].Font);
                Paras[i].Format.CopyFrom(other.Paras[i].Format);
            }
            foreach (var x in other.Runs.Where(x => !x.R.Gone && x.R.end > x.R.start).ToList()) NewRun(x.R.start, x.R.end, x.F.Own);
        }

        /// <summary>Replaces the whole text with the given paragraphs (style, text ending in its mark).</summary>
        internal void SetParagraphs(IList<(string Style, string Text)> paras)
        {
            Remove(0, Buf.Length);
            if (paras.Count == 0) return;
            string all = string.Concat(paras.Select(p => p.Text));
            Insert(0, all.Substring(0, all.Length - 1));
            for (int i = 0; i < paras.Count && i < Paras.Count; i++) Paras[i].Style = paras[i].Style;
        }
    }
}
