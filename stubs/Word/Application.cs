// Stand-in for Microsoft.Office.Interop.Word: the Word application (documents, windows, selection,
// unit conversions, macros, dialogs, options and the application events). It has no screen of its
// own: a window is a plain object whose position and state the host sets. Written from the calls
// this project makes.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Text;
using System.Linq;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using Microsoft.Office.Core;

namespace Microsoft.Office.Interop.Word
{
    public delegate void ApplicationEvents4_WindowActivateEventHandler(Document Doc, Window Wn);
    public delegate void ApplicationEvents4_WindowDeactivateEventHandler(Document Doc, Window Wn);
    public delegate void ApplicationEvents4_WindowSizeEventHandler(Document Doc, Window Wn);
    public delegate void ApplicationEvents4_DocumentChangeEventHandler();
    public delegate void ApplicationEvents4_DocumentOpenEventHandler(Document Doc);
    public delegate void ApplicationEvents4_NewDocumentEventHandler(Document Doc);
    public delegate void ApplicationEvents4_DocumentBeforeCloseEventHandler(Document Doc, ref bool Cancel);

    /// <summary>The PIA's base interface of Application; here an abstract class so that it can hold
    /// the Application property (C# allows no member named like its own class).</summary>
    public abstract class _Application
    {
        public Application Application => (Application)this;
        public abstract Document ActiveDocument { get; }
        public abstract Documents Documents { get; }
        public abstract Selection Selection { get; }
        public abstract Window ActiveWindow { get; }
    }

    [ComVisible(true), ProgId("Word.Application")]
    public class Application : _Application
    {
        internal readonly List<Document> DocumentList = new List<Document>();
        internal int DocCounter;
        internal Clip Clipboard;

        /// <summary>What Copy put here, else the system clipboard's text or picture (another program's copy).</summary>
        internal Clip GetClipboard()
        {
            if (Clipboard != null) return Clipboard;
            try
            {
                if (System.Windows.Forms.Clipboard.ContainsImage()) return new Clip { Raw = "", IsImage = true };
                if (System.Windows.Forms.Clipboard.ContainsText()) return new Clip { Raw = System.Windows.Forms.Clipboard.GetText().Replace("\r\n", "\r").Replace('\n', '\r') };
            }
            catch (Exception) { }
            throw new COMException("The clipboard is empty.");
        }
        private Document active;
        private readonly Dictionary<string, Template> templates = new Dictionary<string, Template>(StringComparer.OrdinalIgnoreCase);

        public Application()
        {
            docs = new Documents(this);
            Options = new Options();
            CommandBars = new CommandBars();
        }

        public event ApplicationEvents4_WindowActivateEventHandler WindowActivate;
        public event ApplicationEvents4_WindowDeactivateEventHandler WindowDeactivate;
        public event ApplicationEvents4_WindowSizeEventHandler WindowSize;
        public event ApplicationEvents4_DocumentChangeEventHandler DocumentChange;
        public event ApplicationEvents4_DocumentOpenEventHandler DocumentOpen;
        public event ApplicationEvents4_NewDocumentEventHandler NewDocument;
        public event ApplicationEvents4_DocumentBeforeCloseEventHandler DocumentBeforeClose;

        public string Name => "Microsoft Word";
        private readonly Documents docs;
        public override Documents Documents => docs;
        public Options Options { get; }
        public CommandBars CommandBars { get; }
        public bool Visible { get; set; } = true;
        public bool ScreenUpdating { get; set; } = true;
        public bool DisplayAlerts { get; set; } = true;
        public string UserName { get; set; } = Environment.UserName;
        public string Caption { get; set; } = "Microsoft Word";
        public string StartupPath { get; set; } = Environment.CurrentDirectory;
        public MsoLanguageID Language => (MsoLanguageID)System.Globalization.CultureInfo.CurrentUICulture.LCID;
        public Dialogs Dialogs => new Dialogs(this);
        /// <summary>Word's late-bound WordBasic commands (the ones the add-in calls).</summary>
        public object WordBasic => new WordBasicCommands(this);
        public FontNames FontNames => new FontNames(() => new InstalledFontCollection().Families.Select(f => f.Name).ToList());
        public CaptionLabels CaptionLabels => new CaptionLabels(() => CaptionLabelNames.Select(n => new CaptionLabel(n)).ToList());
        internal readonly List<string> CaptionLabelNames = new List<string> { "Equation", "Figure", "Table" };

        public Template NormalTemplate => GetTemplate("");
        public override Document ActiveDocument => active ?? throw new COMException("This command is not available because no document is open.");
        public override Window ActiveWindow => ActiveDocument.ActiveWindow;
        public override Selection Selection => ActiveWindow.Selection;
        public WordCollection<Window> Windows => new WordCollection<Window>(() => DocumentList.Select(d => d.ActiveWindow).ToList());

        public void Activate() { if (active != null) active.ActiveWindow.Activate(); }
        /// <summary>
        /// ScreenRefresh does nothing in this stub because there is no screen to redraw, unlike
        /// Word, which redraws its document windows.
        /// </summary>
        public void ScreenRefresh() { }
        /// <summary>
        /// Quit here only closes the documents, passing SaveChanges on and ignoring OriginalFormat
        /// and RouteDocument, unlike Word, which also ends the application itself.
        /// </summary>
        public void Quit(object SaveChanges = null, object OriginalFormat = null, object RouteDocument = null) => Documents.Close(SaveChanges);

        // unit conversions (72 points to the inch, 12 points to a line, 96 pixels to the inch)
        public float MillimetersToPoints(float Millimeters) => Millimeters * 72f / 25.4f;
        public float CentimetersToPoints(float Centimeters) => Centimeters * 72f / 2.54f;
        public float InchesToPoints(float Inches) => Inches * 72f;
        public float LinesToPoints(float Lines) => Lines * 12f;
        public float PicasToPoints(float Picas) => Picas * 12f;
        public float PointsToMillimeters(float Points) => Points * 25.4f / 72f;
        public float PointsToCentimeters(float Points) => Points * 2.54f / 72f;
        public float PointsToInches(float Points) => Points / 72f;
        public float PointsToLines(float Points) => Points / 12f;
        public float PointsToPicas(float Points) => Points / 12f;
        public float PointsToPixels(float Points, object fVertical = null) => Points * Dpi(fVertical) / 72f;
        public float PixelsToPoints(float Pixels, object fVertical = null) => Pixels * 72f / Dpi(fVertical);

        private static float Dpi(object vertical)
        {
            try { using (var g = Graphics.FromHwnd(IntPtr.Zero)) return vertical != null && Convert.ToBoolean(vertical) ? g.DpiY : g.DpiX; }
            catch { return 96f; }
        }

        /// <summary>Runs a macro the active document or its template lists ("#macro Name&lt;TAB&gt;text":
        /// the macro types its text at the selection); any other name fails as in Word.</summary>
        public object Run(string MacroName, params object[] args)
        {
            string name = MacroName ?? "";
            var docs = new List<Document>();
            if (active != null) { docs.Add(active); docs.Add(((Template)active.AttachedTemplate).Content); }
            foreach (var d in docs)
                foreach (var m in d.Macros)
                    if (string.Equals(m.Key, name, StringComparison.OrdinalIgnoreCase) || name.EndsWith("." + m.Key, StringComparison.OrdinalIgnoreCase)
                        || m.Key.EndsWith("." + name, StringComparison.OrdinalIgnoreCase))
                    {
                        Selection.TypeText(m.Value.Replace("\\r", "\r").Replace("\\t", "\t"));
                        return null;
                    }
            throw new COMException("Unable to run the specified macro", unchecked((int)0x80020009));
        }

        // ---- documents and windows --------------------------------------------------------------

        internal Template GetTemplate(string path)
        {
            string key = string.IsNullOrEmpty(path)
                ? System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Microsoft", "Templates", "Normal.dotm") : path;
            if (!templates.TryGetValue(key, out var t))
            {
                var content = new Document(this, System.IO.Path.GetFileName(key)) { IsTemplate = true };
                if (System.IO.File.Exists(key)) DocFile.Read(content, key);
                templates[key] = t = new Template(content, key);
            }
            return t;
        }

        internal void AddDocument(Document doc, bool visible, bool opened)
        {
            DocumentList.Add(doc);
            if (opened) DocumentOpen?.Invoke(doc); else NewDocument?.Invoke(doc);
            if (visible) doc.ActiveWindow.Activate();
            else if (active == null) { active = doc; DocumentChange?.Invoke(); }
        }

        internal void CloseDocument(Document doc)
        {
            bool cancel = false;
            DocumentBeforeClose?.Invoke(doc, ref cancel);
            if (cancel) return;
            DocumentList.Remove(doc);
            if (active != doc) return;
            if (doc.WindowIfAny != null) WindowDeactivate?.Invoke(doc, doc.WindowIfAny);
            active = null;
            var next = DocumentList.LastOrDefault();
            if (next != null) next.ActiveWindow.Activate(); else DocumentChange?.Invoke();
        }

        internal void OnActivate(Window w)
        {
            var doc = w.Document;
            if (active == doc && !away) return;
            if (!away && active != null && active.WindowIfAny != null) WindowDeactivate?.Invoke(active, active.WindowIfAny);
            away = false;
            if (active != doc) { active = doc; DocumentChange?.Invoke(); }
            WindowActivate?.Invoke(doc, w);
        }

        private bool away;
        /// <summary>Another program took the focus (the host calls this): Word deactivates the window;
        /// activating a window afterwards raises WindowActivate again.</summary>
        public void OnDeactivate(Window w) { away = true; WindowDeactivate?.Invoke(w.Document, w); }
        internal void OnSize(Window w) => WindowSize?.Invoke(w.Document, w);
    }

    public enum WdMeasurementUnits { wdInches = 0, wdCentimeters = 1, wdMillimeters = 2, wdPoints = 3, wdPicas = 4 }

    public class Options
    {
        public WdMeasurementUnits MeasurementUnit { get; set; } = System.Globalization.RegionInfo.CurrentRegion.IsMetric ? WdMeasurementUnits.wdCentimeters : WdMeasurementUnits.wdInches;
        public bool Pagination { get; set; } = true;
        public bool CheckSpellingAsYouType { get; set; } = true;
        public bool CheckGrammarAsYouType { get; set; } = true;
        public bool ReplaceSelection { get; set; } = true;
    }

    // No class named Windows: files that import this namespace write Windows.Forms.X for System.Windows.Forms.

    /// <summary>A document window: the same object for a document every time (events compare it).</summary>
    public class Window
    {
        private int left = 0, top = 0, width = 1024, height = 768;
        private WdWindowState state = WdWindowState.wdWindowStateNormal;
        internal Window(Document doc)
        {
            Document = doc;
            Selection = new Selection(this, doc.Main);
            ActivePane = new Pane(this);
        }

        public Document Document { get; }
        public Application Application => Document.Application;
        public Selection Selection { get; }
        public Pane ActivePane { get; }
        public View View => ActivePane.View;
        public string Caption => Document.Name;
        public bool Visible { get; set; } = true;
        public int Left { get => left; set { left = value; Document.Application.OnSize(this); } }
        public int Top { get => top; set { top = value; Document.Application.OnSize(this); } }
        public int Width { get => width; set { width = value; Document.Application.OnSize(this); } }
        public int Height { get => height; set { height = value; Document.Application.OnSize(this); } }
        public WdWindowState WindowState { get => state; set { state = value; Document.Application.OnSize(this); } }
        internal object ScrolledTo;

        public void Activate() => Document.Application.OnActivate(this);
        /// <summary>No screen to scroll: remembers what was to be shown.</summary>
        public void ScrollIntoView(object obj, object Start = null) => ScrolledTo = obj;
        public void Close(object SaveChanges = null, object RouteDocument = null) => Document.Close(SaveChanges);
    }

    public class Pane
    {
        internal Pane(Window w) { View = new View(w); }
        public View View { get; }
    }

    /// <summary>The window's view; SeekView moves the selection into a header/footer of the section
    /// at the selection, or back to the main text.</summary>
    public class View
    {
        private readonly Window window;
        private WdSeekView seek = WdSeekView.wdSeekMainDocument;
        internal View(Window w) { window = w; }
        public WdViewType Type { get; set; } = WdViewType.wdPrintView;
        public bool ShowAll { get; set; }
        public bool ShowFieldCodes { get; set; }
        public bool ShowRevisionsAndComments { get; set; } = true;
        public WdRevisionsView RevisionsView { get; set; } = WdRevisionsView.wdRevisionsViewFinal;
        public WdRevisionsMode MarkupMode { get; set; } = WdRevisionsMode.wdBalloonRevisions;
        public WdRevisionsMode RevisionsMode { get => MarkupMode; set => MarkupMode = value; }

        public WdSeekView SeekView
        {
            get => seek;
            set
            {
                var sel = window.Selection;
                var doc = window.Document;
                if (value == WdSeekView.wdSeekMainDocument)
                {
                    if (sel.r.story != doc.Main) { var sec = doc.SectionsOf(sel.Range).First(); sel.MoveTo(doc.Main, sec.Range.Start, sec.Range.Start); }
                    seek = value;
                    return;
                }
                var section = doc.SectionsOf(sel.Range).First();
                int page = doc.PageAt(sel.r.story, sel.r.start);
                bool header = value == WdSeekView.wdSeekPrimaryHeader || value == WdSeekView.wdSeekFirstPageHeader || value == WdSeekView.wdSeekEvenPagesHeader || value == WdSeekView.wdSeekCurrentPageHeader;
                WdHeaderFooterIndex index;
                if (value == WdSeekView.wdSeekCurrentPageHeader || value == WdSeekView.wdSeekCurrentPageFooter)
                {
                    // the header/footer that the page at the selection shows
                    int first = doc.PageAt(doc.Main, section.Range.Start);
                    index = section.PageSetup.DifferentFirstPageHeaderFooter != 0 && page == first ? WdHeaderFooterIndex.wdHeaderFooterFirstPage
                        : section.PageSetup.OddAndEvenPagesHeaderFooter != 0 && page % 2 == 0 ? WdHeaderFooterIndex.wdHeaderFooterEvenPages
                        : WdHeaderFooterIndex.wdHeaderFooterPrimary;
                }
                else index = value == WdSeekView.wdSeekFirstPageHeader || value == WdSeekView.wdSeekFirstPageFooter ? WdHeaderFooterIndex.wdHeaderFooterFirstPage
                    : value == WdSeekView.wdSeekEvenPagesHeader || value == WdSeekView.wdSeekEvenPagesFooter ? WdHeaderFooterIndex.wdHeaderFooterEvenPages
                    : WdHeaderFooterIndex.wdHeaderFooterPrimary;
                if (value == WdSeekView.wdSeekFootnotes || value == WdSeekView.wdSeekEndnotes) throw new COMException("This command is not available.");
                var hf = (header ? section.Headers : section.Footers)[index].Effective;
                sel.MoveTo(hf.story, 0, 0);
                seek = value;
            }
        }
    }

    public class Dialogs : WordCollection<Dialog>
    {
        private readonly Application app;
        internal Dialogs(Application app) : base(() => new List<Dialog>()) { this.app = app; }
        public new Dialog this[object Index] => new Dialog(app, (WdWordDialog)Convert.ToInt32(Index));
    }

    /// <summary>A built-in dialog: Insert Picture asks for a file and puts the picture at the
    /// selection (floating when FloatOverText); Insert Cross-reference lets the user pick an item.</summary>
    public class Dialog
    {
        private readonly Application app;
        internal Dialog(Application app, WdWordDialog type) { this.app = app; Type = type; }
        public WdWordDialog Type { get; }
        public bool FloatOverText { get; set; }
        public string Name { get; set; } = "";

        /// <summary>
        /// TimeOut is ignored in this stub, so the dialog stays open until the user closes it,
        /// unlike Word, which closes it once the given time has passed.
        /// </summary>
        public int Show(object TimeOut = null)
        {
            var sel = app.Selection;
            if (Type == WdWordDialog.wdDialogInsertPicture)
            {
                using (var dlg = new OpenFileDialog { Filter = "Pictures|*.png;*.jpg;*.jpeg;*.gif;*.bmp;*.emf;*.wmf;*.tif;*.tiff|All files|*.*" })
                {
                    if (dlg.ShowDialog() != DialogResult.OK) return 0;
                    Name = dlg.FileName;
                }
                var shape = sel.Doc.AddInlineShape(sel.Range, MsoShapeType.msoPicture, Name);
                try { using (var img = Image.FromFile(Name)) { shape.Width = img.Width * 72f / img.HorizontalResolution; shape.Height = img.Height * 72f / img.VerticalResolution; } }
                catch (Exception) { }
                sel.SetRange(shape.Range.End, shape.Range.End);
                if (FloatOverText) shape.ConvertToShape();
                return -1;
            }
            if (Type == WdWordDialog.wdDialogInsertCrossReference)
            {
                using (var form = new Form { Text = "Cross-reference", Width = 420, Height = 360, StartPosition = FormStartPosition.CenterScreen })
                {
                    var types = new ComboBox { Dock = DockStyle.Top, DropDownStyle = ComboBoxStyle.DropDownList };
                    var items = new ListBox { Dock = DockStyle.Fill };
                    var insert = new Button { Text = "Insert", Dock = DockStyle.Bottom, DialogResult = DialogResult.OK };
                    types.Items.AddRange(new object[] { "Numbered item", "Heading", "Bookmark", "Footnote", "Endnote" });
                    types.Items.AddRange(app.CaptionLabelNames.ToArray());
                    types.SelectedIndexChanged += (s, e) =>
                    {
                        items.Items.Clear();
                        object t = types.SelectedIndex < 5 ? (object)types.SelectedIndex : types.SelectedItem;
                        foreach (var i in (Array)sel.Doc.GetCrossReferenceItems(t)) items.Items.Add(i);
                    };
                    form.Controls.Add(items); form.Controls.Add(types); form.Controls.Add(insert);
                    form.AcceptButton = insert;
                    types.SelectedIndex = 1;
                    if (form.ShowDialog() != DialogResult.OK || items.SelectedIndex < 0) return 0;
                    object type = types.SelectedIndex < 5 ? (object)types.SelectedIndex : types.SelectedItem;
                    sel.InsertCrossReference(type, WdReferenceKind.wdContentText, items.SelectedIndex + 1);
                    return -1;
                }
            }
            // Only the Insert Picture and Insert Cross-reference dialogs do anything in this stub;
            // any other dialog throws, unlike Word, which shows it.
            throw new COMException("This dialog is not available.");
        }

        /// <summary>
        /// Display here carries out the dialog's action just as Show does, unlike Word, whose
        /// Display only shows the dialog and leaves its settings unapplied.
        /// </summary>
        public int Display(object TimeOut = null) => Show(TimeOut);
        /// <summary>
        /// Execute does nothing in this stub, unlike Word, which applies the dialog's current
        /// settings as if the user had clicked OK.
        /// </summary>
        public void Execute() { }
    }

    public class FontNames : WordCollection<string> { internal FontNames(Func<IList<string>> s) : base(s) { } }

    public class CaptionLabel
    {
        internal CaptionLabel(string name) { Name = name; }
        public string Name { get; }
        public bool BuiltIn => Name == "Equation" || Name == "Figure" || Name == "Table";
    }

    public class CaptionLabels : WordCollection<CaptionLabel> { internal CaptionLabels(Func<IList<CaptionLabel>> s) : base(s, c => c.Name) { } }

    /// <summary>The WordBasic commands the add-in calls through late binding.</summary>
    public class WordBasicCommands
    {
        private readonly Application app;
        internal WordBasicCommands(Application app) { this.app = app; }

        /// <summary>Takes out the cover page inserted from a building block, if the active document has one.</summary>
        public void RemoveCoverPage()
        {
            var doc = app.ActiveDocument;
            var r = doc.CoverPage;
            doc.CoverPage = null;
            if (r != null && !r.Gone && r.end > r.start) doc.Edit(r.story, r.start, r.end, "");
        }

        /// <summary>Marks the active document as final and saves it.</summary>
        public void MarkAsReadOnly()
        {
            var doc = app.ActiveDocument;
            doc.Final = true;
            doc.Save();
        }
    }
}
