// Stand-in for Microsoft.Office.Interop.Word: the one plain file format of this stand-in, used for
// documents and templates alike (UTF-8 text, one paragraph per line):
//   #template <path>                        the attached template (documents)
//   #macro <name><TAB><text>                a macro Application.Run can run (it types the text)
//   #style <name><TAB><type><TAB><base><TAB><next><TAB><list level><TAB><number format><TAB><font><TAB><paragraph format>
//   #property <name><TAB><value>            a built-in document property
//   #variable <name><TAB><value>            a document variable
//   #buildingblock <type><TAB><category><TAB><name><TAB><description>   then paragraph lines (and #field lines at
//                                           offsets in the block's text, #table lines before their cells) up to #end
//   #header <index><TAB><linked 0/1>        then paragraph lines up to #end (of the current section)
//   #footer <index><TAB><linked 0/1>        likewise
//   #section <page setup><TAB><restart 0/1><TAB><starting number>   ends a section (a section break when text follows)
//   #format <font><TAB><paragraph format>   direct formatting of the next paragraph
//   #table <rows> <columns> [width,width...]  the next rows x columns paragraphs are its cells
//   #field <start> <end><TAB><code>         a field of the main text (its result is the text start..end)
//   #run <start> <end><TAB><font>            character formatting of the main text start..end
//   #bookmark <name> <start> <end>
//   #comment <start> <end><TAB><text>
//   #footnote <position><TAB><text>  /  #endnote <position><TAB><text>   (the position holds the reference mark)
//   #shape <position> <type> <width> <height><TAB><source>   a floating shape anchored there
//   #inlineshape <position> <type> <width> <height><TAB><source>   the character at position (chr(1)) is the shape
//   <style><TAB><text>                      a paragraph
// Formatting is "Property=value;..."; text escapes \\, \f (page break), \v and \xHH (other control characters).
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;
using Microsoft.Office.Core;

namespace Microsoft.Office.Interop.Word
{
    /// <summary>
    /// Reads and writes a document or template as UTF-8 lines in the line format described above.
    /// Read sorts the lines in one pass: paragraphs go to a list, a #format applies to the
    /// paragraph line that follows it, a #table line records the paragraph index where it stands,
    /// each #section closes the header and footer blocks gathered since the previous one, and
    /// #field, #run, #bookmark, #comment, note and shape lines wait until the main text is set,
    /// since their offsets point into it. It then turns the last paragraph mark of every section
    /// but the final one into the section mark, and loads formats, section settings, headers and
    /// footers, tables and the deferred items. TrackRevisions is off meanwhile, so nothing loads as
    /// a revision. Write emits the parts in the order Read expects, skipping built-in styles still
    /// at their seeded formatting and objects whose ranges are gone.
    /// </summary>
    internal static class DocFile
    {
        internal static bool IsTemplateName(string name)
        {
            string ext = Path.GetExtension(name ?? "").ToLowerInvariant();
            return ext == ".dot" || ext == ".dotx" || ext == ".dotm";
        }

        private static string Escape(string s)
        {
            var sb = new StringBuilder();
            foreach (char c in s)
            {
                if (c == '\\') sb.Append("\\\\");
                else if (c == '\f') sb.Append("\\f");
                else if (c == '\v') sb.Append("\\v");
                else if (c < 0x20 && c != '\t' || c == Story.SectionMark) sb.Append("\\x").Append(((int)c).ToString("X2"));
                else sb.Append(c);
            }
            return sb.ToString();
        }

        private static string Unescape(string s)
        {
            var sb = new StringBuilder();
            for (int i = 0; i < s.Length; i++)
            {
                if (s[i] != '\\' || i + 1 >= s.Length) { sb.Append(s[i]); continue; }
                char n = s[++i];
                if (n == 'f') sb.Append('\f');
                else if (n == 'v') sb.Append('\v');
                else if (n == 'x' && i + 2 < s.Length) { sb.Append((char)int.Parse(s.Substring(i + 1, 2), NumberStyles.HexNumber)); i += 2; }
                else sb.Append(n);
            }
            return sb.ToString();
        }

        private static (string Style, string Text) ParaLine(string line)
        {
            int tab = line.IndexOf('\t');
            return tab < 0 ? ("Normal", Unescape(line) + "\r") : (line.Substring(0, tab), Unescape(line.Substring(tab + 1)) + "\r");
        }

        private static string[] Args(string rest, int n)
        {
            var a = rest.Split('\t');
            return a.Length >= n ? a : a.Concat(Enumerable.Repeat("", n - a.Length)).ToArray();
        }

        internal static void Read(Document doc, string path)
        {
            var lines = File.ReadAllLines(path, Encoding.UTF8);
            var body = new List<(string Style, string Text)>();
            var formats = new Dictionary<int, string[]>();
            var sections = new List<(int LastPara, string[] Args, List<(bool Header, int Index, bool Link, List<(string, string)> Paras)> Hf)>();
            var hf = new List<(bool, int, bool, List<(string, string)>)>();
            var tables = new List<(int First, string[] Args)>();
            var late = new List<string>();
            string[] pendingFormat = null;
            for (int i = 0; i < lines.Length; i++)
            {
                string line = lines[i];
                if (!line.StartsWith("#")) { if (pendingFormat != null) formats[body.Count] = pendingFormat; pendingFormat = null; body.Add(ParaLine(line)); continue; }
                int sp = line.IndexOf(' ');
                string key = sp < 0 ? line : line.Substring(0, sp), rest = sp < 0 ? "" : line.Substring(sp + 1);
                switch (key)
                {
                    case "#template": doc.TemplatePath = rest.Length == 0 ? "" : Path.GetFullPath(Path.Combine(Path.GetDirectoryName(Path.GetFullPath(path)), rest)); break;
                    case "#macro": { var a = Args(rest, 2); doc.Macros[a[0]] = a[1]; break; }
                    case "#variable": { var a = Args(rest, 2); doc.Variables.Add(a[0], Unescape(a[1])); break; }
                    case "#property": { var a = Args(rest, 2); doc.BuiltInDocumentProperties[a[0]].Value = a[1]; break; }
                    case "#style": ReadStyle(doc, Args(rest, 8)); break;
                    case "#format": pendingFormat = Args(rest, 2); break;
                    case "#table": tables.Add((body.Count, rest.Split(' '))); break;
                    case "#buildingblock":
                    case "#header":
                    case "#footer":
                    {
                        var paras = new List<(string, string)>();
                        var fields = new List<(int, int, string)>();
                        var blockTables = new List<(int, int, int)>();
                        while (++i < lines.Length && lines[i] != "#end")
                        {
                            // a building block's #field lines give its fields, at offsets in the block's text
                            if (lines[i].StartsWith("#field ")) { var w = lines[i].Substring(7).Split(new[] { '\t' }, 2); var n = w[0].Split(' '); fields.Add((int.Parse(n[0]), int.Parse(n[1]), w.Length > 1 ? w[1] : "")); }
                            // and its #table lines its tables, whose cells are the paragraphs that follow
                            else if (lines[i].StartsWith("#table ")) { var n = lines[i].Substring(7).Split(' '); blockTables.Add((paras.Count, int.Parse(n[0]), int.Parse(n[1]))); }
                            else paras.Add(ParaLine(lines[i]));
                        }
                        var a = Args(rest, 4);
                        if (key == "#buildingblock")
                        {
                            var bb = new BuildingBlock(doc, (WdBuildingBlockTypes)Enum.Parse(typeof(WdBuildingBlockTypes), a[0]), a[1], a[2], a[3]);
                            bb.Paras.AddRange(paras);
                            bb.Fields.AddRange(fields);
                            bb.Tables.AddRange(blockTables);
                            doc.BuildingBlockList.Add(bb);
                        }
                        else hf.Add((key == "#header", int.Parse(a[0]), a[1] == "1", paras));
                        break;
                    }
                    case "#section": sections.Add((body.Count - 1, Args(rest, 3), hf)); hf = new List<(bool, int, bool, List<(string, string)>)>(); break;
                    default: late.Add(line); break;
                }
            }
            if (body.Count == 0) body.Add(("Normal", "\r"));
            if (hf.Count > 0 || sections.Count == 0 || sections[sections.Count - 1].LastPara < body.Count - 1)
                sections.Add((body.Count - 1, new[] { "", "", "" }, hf));
            foreach (var s in sections.Take(sections.Count - 1))
                if (s.LastPara >= 0) body[s.LastPara] = (body[s.LastPara].Style, body[s.LastPara].Text.Substring(0, body[s.LastPara].Text.Length - 1) + Story.SectionMark);

            bool track = doc.TrackRevisions;
            doc.TrackRevisions = false;
            doc.Main.SetParagraphs(body);
            foreach (var f in formats) { doc.Main.Paras[f.Key].Font.Load(f.Value[0]); doc.Main.Paras[f.Key].Format.Load(f.Value[1]); }
            for (int k = 0; k < sections.Count && k < doc.SectionList.Count; k++)
            {
                var data = doc.SectionList[k];
                data.PageSetup.Load(sections[k].Args[0]);
                var pn = data.Headers[0].PageNumbers;
                pn.RestartNumberingAtSection = sections[k].Args[1] == "1";
                if (int.TryParse(sections[k].Args[2], out int start)) pn.StartingNumber = start;
                foreach (var h in sections[k].Hf)
                {
                    var target = (h.Item1 ? data.Headers : data.Footers)[h.Item2 - 1];
                    target.link = h.Item3;
                    if (h.Item4.Count > 0) target.story.SetParagraphs(h.Item4);
                }
            }
            foreach (var t in tables)
            {
                int rows = int.Parse(t.Args[0]), cols = int.Parse(t.Args[1]);
                var widths = t.Args.Length > 2 ? t.Args[2].Split(',').Select(w => float.Parse(w, CultureInfo.InvariantCulture)).ToArray() : null;
                doc.TableList.Add(new Table(doc.Main, t.First, rows, cols, widths));
            }
            foreach (var line in late) ReadAnchored(doc, line);
            doc.TrackRevisions = track;
        }

        private static void ReadStyle(Document doc, string[] a)
        {
            var s = doc.FindStyle(a[0]) ?? doc.Styles.Add(a[0], Enum.TryParse(a[1].StartsWith("wd") ? a[1] : "wdStyleType" + a[1], out WdStyleType t) ? t : WdStyleType.wdStyleTypeParagraph);
            if (a[2].Length > 0) s.baseName = a[2];
            if (a[3].Length > 0) s.nextName = a[3];
            if (int.TryParse(a[4], out int level) && level > 0)
            {
                s.ListLevelNumber = level;
                if (a[5].Length > 0) doc.OutlineList.Levels[level - 1].NumberFormat = a[5];
                doc.OutlineList.Levels[level - 1].LinkedStyle = s.NameLocal;
            }
            s.Font.Load(a[6]);
            s.ParagraphFormat.Load(a[7]);
        }

        private static void ReadAnchored(Document doc, string line)
        {
            int sp = line.IndexOf(' ');
            string key = line.Substring(0, sp);
            var parts = line.Substring(sp + 1).Split(new[] { '\t' }, 2);
            var w = parts[0].Split(' ');
            string text = parts.Length > 1 ? Unescape(parts[1]) : "";
            var main = doc.Main;
            Func<int, int> P = i => int.Parse(w[i]);
            switch (key)
            {
                case "#field": { var f = new Field(doc, new Range(main, P(0), P(1)), text); doc.FieldList.Add(f); break; }
                case "#run": main.NewRun(P(0), P(1), null).F.Load(text); break;
                case "#bookmark": doc.BookmarkList.Add(new Bookmark(w[0], new Range(main, P(1), P(2)))); break;
                case "#comment": doc.CommentList.Add(new Comment(doc, new Range(main, P(0), P(1)), text)); break;
                case "#footnote": doc.FootnoteList.Add(new Footnote(doc, new Range(main, P(0), P(0) + 1), text, false)); break;
                case "#endnote": doc.EndnoteList.Add(new Endnote(doc, new Range(main, P(0), P(0) + 1), text)); break;
                case "#shape":
                case "#inlineshape":
                {
                    var type = (MsoShapeType)Enum.Parse(typeof(MsoShapeType), w[1]);
                    float width = float.Parse(w[2], CultureInfo.InvariantCulture), height = float.Parse(w[3], CultureInfo.InvariantCulture);
                    if (key == "#shape") doc.ShapeList.Add(new Shape(doc, new Range(main, P(0), P(0)), type, text) { Width = width, Height = height });
                    else doc.InlineShapeList.Add(new InlineShape(doc, new Range(main, P(0), P(0) + 1), type, text) { Width = width, Height = height });
                    break;
                }
            }
        }

        private static void WriteParas(StringBuilder sb, Story story, bool withFormat)
        {
            var spans = story.ParaSpans();
            for (int i = 0; i < spans.Count; i++)
            {
                var p = story.Paras[Math.Min(i, story.Paras.Count - 1)];
                if (withFormat && (p.Font.Own.Count > 0 || p.Format.Own.Count > 0)) sb.Append("#format ").Append(p.Font.Save()).Append('\t').Append(p.Format.Save()).Append('\n');
                string t = story.Buf.Substring(spans[i].Start, spans[i].End - spans[i].Start);
                if (t.Length > 0 && Story.IsParaEnd(t[t.Length - 1])) t = t.Substring(0, t.Length - 1);
                sb.Append(p.Style).Append('\t').Append(Escape(t)).Append('\n');
            }
        }

        internal static void Write(Document doc, string path)
        {
            var sb = new StringBuilder();
            var inv = CultureInfo.InvariantCulture;
            if (doc.TemplatePath.Length > 0) sb.Append("#template ").Append(doc.TemplatePath).Append('\n');
            foreach (var m in doc.Macros) sb.Append("#macro ").Append(m.Key).Append('\t').Append(m.Value).Append('\n');
            foreach (Core.DocumentProperty p in doc.BuiltInDocumentProperties)
                if (Convert.ToString(p.Value).Length > 0) sb.Append("#property ").Append(p.Name).Append('\t').Append(Escape(Convert.ToString(p.Value))).Append('\n');
            foreach (var v in doc.VariableList) sb.Append("#variable ").Append(v.Name).Append('\t').Append(Escape(v.Value)).Append('\n');
            foreach (var s in doc.StyleList)
            {
                if (s.BuiltIn && s.Font.Save() + "\t" + s.ParagraphFormat.Save() == s.Seed && s.ListLevelNumber == 0) continue;
                string fmt = s.ListLevelNumber > 0 ? doc.OutlineList.Levels[s.ListLevelNumber - 1].NumberFormat : "";
                sb.Append("#style ").Append(string.Join("\t", s.NameLocal, s.Type, s.baseName, s.nextName, s.ListLevelNumber, fmt, s.Font.Save(), s.ParagraphFormat.Save())).Append('\n');
            }
            foreach (var b in doc.BuildingBlockList)
            {
                sb.Append("#buildingblock ").Append(string.Join("\t", b.TypeId, b.CategoryName, b.Name, b.Description)).Append('\n');
                for (int k = 0; k < b.Paras.Count; k++)
                {
                    foreach (var t in b.Tables.Where(t => t.Para == k)) sb.Append("#table ").Append(t.Rows).Append(' ').Append(t.Cols).Append('\n');
                    sb.Append(b.Paras[k].Style).Append('\t').Append(Escape(b.Paras[k].Text.TrimEnd('\r'))).Append('\n');
                }
                foreach (var f in b.Fields) sb.Append("#field ").Append(f.Start).Append(' ').Append(f.End).Append('\t').Append(f.Code).Append('\n');
                sb.Append("#end\n");
            }
            var spans = doc.SectionSpans();
            var tables = doc.TableList.Where(t => !t.Range.Gone).ToList();
            var paraSpans = doc.Main.ParaSpans();
            for (int k = 0; k < doc.SectionList.Count; k++)
            {
                var data = doc.SectionList[k];
                foreach (var h in data.Headers.Concat(data.Footers))
                {
                    sb.Append(h.IsHeader ? "#header " : "#footer ").Append((int)h.Index).Append('\t').Append(h.link ? 1 : 0).Append('\n');
                    if (!h.link) WriteParas(sb, h.story, false);
                    sb.Append("#end\n");
                }
                var sub = new StringBuilder();
                for (int i = 0; i < paraSpans.Count; i++)
                {
                    if (paraSpans[i].Start < spans[k].Start || paraSpans[i].Start >= spans[k].End) continue;
                    foreach (var t in tables.Where(t => t.CellList[0].Range0.start == paraSpans[i].Start))
                        sb.Append("#table ").Append(t.Rows).Append(' ').Append(t.ColumnsCount).Append(' ')
                          .Append(string.Join(",", t.CellList.Take(t.ColumnsCount).Select(c => c.Width.ToString(inv)))).Append('\n');
                    var p = doc.Main.Paras[i];
                    if (p.Font.Own.Count > 0 || p.Format.Own.Count > 0) sb.Append("#format ").Append(p.Font.Save()).Append('\t').Append(p.Format.Save()).Append('\n');
                    string text = doc.Main.Buf.Substring(paraSpans[i].Start, paraSpans[i].End - paraSpans[i].Start);
                    if (text.Length > 0 && Story.IsParaEnd(text[text.Length - 1])) text = text.Substring(0, text.Length - 1);
                    sb.Append(p.Style).Append('\t').Append(Escape(text)).Append('\n');
                }
                var pn = data.Headers[0].PageNumbers;
                sb.Append("#section ").Append(data.PageSetup.Save()).Append('\t').Append(pn.RestartNumberingAtSection ? 1 : 0).Append('\t').Append(pn.StartingNumber).Append('\n');
            }
            var main = doc.Main;
            foreach (var f in doc.FieldList.Where(f => f.Res.story == main && !f.Res.Gone))
                sb.Append("#field ").Append(f.Res.start).Append(' ').Append(f.Res.end).Append('\t').Append(Escape(f.Code.Text)).Append('\n');
            foreach (var x in main.Runs.Where(x => !x.R.Gone && x.R.end > x.R.start && x.F.Own.Count > 0))
                sb.Append("#run ").Append(x.R.start).Append(' ').Append(x.R.end).Append('\t').Append(Escape(x.F.Save())).Append('\n');
            foreach (var b in doc.BookmarkList.Where(b => b.Range0.story == main && !b.Range0.Gone))
                sb.Append("#bookmark ").Append(b.Name).Append(' ').Append(b.Range0.start).Append(' ').Append(b.Range0.end).Append('\n');
            foreach (var c in doc.CommentList.Where(c => c.Scope0.story == main && !c.Scope0.Gone))
                sb.Append("#comment ").Append(c.Scope0.start).Append(' ').Append(c.Scope0.end).Append('\t').Append(Escape(c.Range.Text)).Append('\n');
            foreach (var n in doc.FootnoteList.Where(n => !n.Ref.Gone)) sb.Append("#footnote ").Append(n.Ref.start).Append('\t').Append(Escape(n.Range.Text)).Append('\n');
            foreach (var n in doc.EndnoteList.Where(n => !n.Ref.Gone)) sb.Append("#endnote ").Append(n.Ref.start).Append('\t').Append(Escape(n.Range.Text)).Append('\n');
            foreach (var s in doc.ShapeList.Where(s => s.Anchor0.story == main && !s.Anchor0.Gone))
                sb.Append("#shape ").Append(s.Anchor0.start).Append(' ').Append(s.Type).Append(' ').Append(s.Width.ToString(inv)).Append(' ').Append(s.Height.ToString(inv)).Append('\t').Append(Escape(s.Source ?? "")).Append('\n');
            foreach (var s in doc.InlineShapeList.Where(s => s.Range0.story == main && !s.Range0.Gone))
                sb.Append("#inlineshape ").Append(s.Range0.start).Append(' ').Append(s.shapeType).Append(' ').Append(s.Width.ToString(inv)).Append(' ').Append(s.Height.ToString(inv)).Append('\t').Append(Escape(s.Source ?? "")).Append('\n');
            File.WriteAllText(path, sb.ToString(), new UTF8Encoding(false));
        }
    }
}
