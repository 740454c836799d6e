// Stand-in for Word's window: the ribbon's visible tabs, groups, buttons, toggles and menus (label, image,
// Enabled/Checked; a click fires them), the document's paragraphs with their styles (a row puts the insertion
// point at its end), the add-in's task panes docked at the right, and open/save of a document.
using System;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using Microsoft.Office.Tools.Ribbon;
using Word = Microsoft.Office.Interop.Word;

namespace WordHost
{
    public class HostWindow : Form
    {
        private readonly Host host;
        private readonly FlowLayoutPanel tabBar = new FlowLayoutPanel { Dock = DockStyle.Top, Height = 30 };
        private readonly FlowLayoutPanel ribbon = new FlowLayoutPanel { Dock = DockStyle.Top, Height = 150, AutoScroll = true, WrapContents = false, BorderStyle = BorderStyle.FixedSingle };
        private readonly ListView paragraphs = new ListView { Dock = DockStyle.Fill, View = View.Details, FullRowSelect = true, HideSelection = false, MultiSelect = false };
        private readonly Panel panes = new Panel { Dock = DockStyle.Right, Width = 320, Visible = false };
        private RibbonTab shownTab;
        private bool drawing;

        public HostWindow(Host host)
        {
            this.host = host;
            Text = "Word (stand-in)";
            ClientSize = new Size(1260, 720);
            StartPosition = FormStartPosition.Manual;
            Location = new Point(0, 0);
            paragraphs.Columns.Add("Style", 160);
            paragraphs.Columns.Add("Text", 520);
            paragraphs.Columns.Add("Section (at its first paragraph)", 560);
            paragraphs.SelectedIndexChanged += (s, e) =>
            {
                if (!drawing && paragraphs.SelectedIndices.Count == 1 && host.Document != null)
                {
                    // the insertion point at the end of the paragraph's text
                    int end = host.Document.Paragraphs[paragraphs.SelectedIndices[0] + 1].Range.End - 1;
                    host.Document.ActiveWindow.Selection.SetRange(end, end);
                }
            };
            // a task pane changes the document without a ribbon click: the list is drawn again once when the pointer
            // comes back (drawing it raises MouseLeave/MouseEnter again with the pointer still on it)
            bool pointerOut = false;
            paragraphs.MouseLeave += (s, e) => pointerOut |= !paragraphs.ClientRectangle.Contains(paragraphs.PointToClient(Cursor.Position));
            paragraphs.MouseEnter += (s, e) => { if (pointerOut) { pointerOut = false; DrawParagraphs(); } };
            Controls.Add(paragraphs);
            Controls.Add(panes);
            Controls.Add(ribbon);
            Controls.Add(tabBar);
            // The message bar sits on the Word window: it takes this window's place (in points).
            Move += (s, e) => PlaceWordWindow();
            Resize += (s, e) => PlaceWordWindow();
            RefreshAll();
        }

        private void PlaceWordWindow()
        {
            if (host.Document == null) return;
            var w = host.Document.ActiveWindow;
            // Word keeps its window's Left, Top, Width and Height (in points) by itself. Here they
            // follow this form instead, taking three quarters of each pixel value as points at 96
            // per inch, with integer division: a form 1280 pixels wide gives a Word window 960
            // points wide, and a Left of 10 gives 7.
            w.Left = Left * 3 / 4; w.Top = Top * 3 / 4; w.Width = Width * 3 / 4; w.Height = Height * 3 / 4;
        }

        /// <summary>Draws the ribbon, the paragraphs and the task panes again (after each click).</summary>
        public void RefreshAll()
        {
            Text = (host.Document != null ? host.Document.Name + " - " : "") + "Word (stand-in)";
            PlaceWordWindow();
            DrawTabs();
            DrawParagraphs();
            DockPanes();
        }

        private void DrawTabs()
        {
            tabBar.Controls.Clear();
            var file = new Button { Text = "File", AutoSize = true };
            var fileMenu = new ContextMenuStrip();
            fileMenu.Items.Add("Open...", null, (s, e) => OpenDocument());
            fileMenu.Items.Add("Save", null, (s, e) => { host.Document?.Save(); RefreshAll(); });
            fileMenu.Items.Add("Save As...", null, (s, e) => SaveDocumentAs());
            if (host.Ribbon != null && host.Ribbon.OfficeMenu.Items.Any(c => c.Visible))
            {
                fileMenu.Items.Add(new ToolStripSeparator());
                AddMenuItems(fileMenu.Items, host.Ribbon.OfficeMenu);
            }
            file.Click += (s, e) => fileMenu.Show(file, new Point(0, file.Height));
            tabBar.Controls.Add(file);
            var tabs = host.Ribbon == null ? new RibbonTab[0] : host.Ribbon.Tabs.Where(t => t.Visible && t.Groups.Count > 0).ToArray();
            if (!tabs.Contains(shownTab)) shownTab = tabs.FirstOrDefault();
            foreach (var tab in tabs)
            {
                var t = tab;
                var b = new Button { Text = t.Label ?? t.Name, UseMnemonic = false, AutoSize = true, Name = t.Name, FlatStyle = t == shownTab ? FlatStyle.Flat : FlatStyle.Standard };
                b.Click += (s, e) => { shownTab = t; RefreshAll(); };
                tabBar.Controls.Add(b);
            }
            var scrolled = ribbon.AutoScrollPosition;
            ribbon.Controls.Clear();
            if (shownTab == null) return;
            foreach (var group in shownTab.Groups.Where(g => g.Visible))
            {
                var buttons = new System.Collections.Generic.List<Control>();
                foreach (var c in group.Items) AddControl(buttons, c);
                // three to a column, as Word lays out small buttons
                var box = new GroupBox { Text = group.Label ?? group.Name };
                int x = 6, width = 0;
                for (int i = 0; i < buttons.Count; i++)
                {
                    var b = buttons[i];
                    b.Location = new Point(x, 18 + (i % 3) * 30);
                    box.Controls.Add(b);
                    width = Math.Max(width, b.PreferredSize.Width);
                    if (i % 3 == 2 || i == buttons.Count - 1) { x += width + 4; width = 0; }
                }
                box.Size = new Size(Math.Max(x + 2, TextRenderer.MeasureText(box.Text, box.Font).Width + 16), 116);
                ribbon.Controls.Add(box);
            }
            ribbon.AutoScrollPosition = new Point(-scrolled.X, -scrolled.Y);
        }

        private void AddControl(System.Collections.Generic.List<Control> flow, RibbonControl c)
        {
            if (!c.Visible) return;
            if (c is RibbonBox || c is RibbonButtonGroup)
            {
                foreach (var child in Host.Children(c)) AddControl(flow, child);
                return;
            }
            var b = new Button { AutoSize = true, UseMnemonic = false, Name = c.Name, Enabled = c.Enabled, TextImageRelation = TextImageRelation.ImageBeforeText };
            b.Text = c.ShowLabel ? c.Label : "";
            if (c.ShowImage) b.Image = Icon(c);
            if (b.Text == "" && b.Image == null) b.Text = c.ScreenTip ?? c.Name;
            // Word's tooltip shows the ScreenTip as a title with the SuperTip below it. Here one
            // plain tooltip shows the ScreenTip, and shows the SuperTip only when there is no
            // ScreenTip.
            new ToolTip().SetToolTip(b, c.ScreenTip ?? c.SuperTip ?? "");
            if (c is RibbonMenu menu)
            {
                b.Text += " \u25BE";
                var strip = new ContextMenuStrip();
                AddMenuItems(strip.Items, menu);
                b.Click += (s, e) => strip.Show(b, new Point(0, b.Height));
            }
            else if (c is RibbonToggleButton t)
            {
                if (t.Checked) { b.FlatStyle = FlatStyle.Flat; b.BackColor = Color.LightSteelBlue; }
                b.Click += (s, e) => Fire(t.Name);
            }
            else if (c is RibbonButton) b.Click += (s, e) => Fire(c.Name);
            b.Size = b.PreferredSize;
            flow.Add(b);
        }

        private void AddMenuItems(ToolStripItemCollection items, RibbonMenu menu)
        {
            foreach (var c in menu.Items.Where(i => i.Visible))
            {
                var item = new ToolStripMenuItem(c.Label ?? c.ScreenTip ?? c.Name, c.ShowImage || c.Image != null ? Icon(c) : null) { Enabled = c.Enabled, Name = c.Name, ToolTipText = c.ScreenTip };
                if (c is RibbonMenu sub) AddMenuItems(item.DropDownItems, sub);
                else { var name = c.Name; item.Click += (s, e) => Fire(name); }
                if (c is RibbonToggleButton t) item.Checked = t.Checked;
                items.Add(item);
            }
        }

        /// <summary>The control's picture, or a small square standing for an Office image id.</summary>
        private static Image Icon(RibbonControl c)
        {
            if (c.Image != null) return new Bitmap(c.Image, 16, 16);
            if (string.IsNullOrEmpty(c.OfficeImageId)) return null;
            var bmp = new Bitmap(16, 16);
            using (var g = Graphics.FromImage(bmp))
            {
                // Word draws the built-in picture named by OfficeImageId. Here the square's colour
                // comes from the id's hash code, with alpha forced to full and each colour channel
                // masked to at most 127, and the id's first letter is drawn in white on it.
                g.Clear(Color.FromArgb(unchecked((int)(0xFF000000 | (uint)c.OfficeImageId.GetHashCode() & 0x7F7F7F))));
                g.DrawString(c.OfficeImageId.Substring(0, 1), new Font(FontFamily.GenericSansSerif, 8), Brushes.White, 2, 1);
            }
            return bmp;
        }

        private void Fire(string name)
        {
            try { host.Click(name); }
            catch (Exception ex) { MessageBox.Show(this, ex.Message, Text); }
            RefreshAll();
        }

        private void DrawParagraphs()
        {
            drawing = true;
            paragraphs.BeginUpdate();
            paragraphs.Items.Clear();
            var doc = host.Document;
            if (doc != null)
            {
                int at = doc.ActiveWindow.Selection.Start, section = 0;
                foreach (Word.Paragraph p in doc.Paragraphs)
                {
                    var r = p.Range;
                    var s = r.Sections[1];
                    var item = new ListViewItem(new[] { Convert.ToString(p.Style), r.Text.TrimEnd('\r', '\f'), s.Index == section ? "" : SectionText(s) });
                    section = s.Index;
                    paragraphs.Items.Add(item);
                    if (at >= r.Start && at < r.End) item.Selected = true;
                }
            }
            paragraphs.EndUpdate();
            drawing = false;
        }

        /// <summary>Number, orientation, margins (top/bottom/left/right), the header's text and its text boxes' texts.</summary>
        private static string SectionText(Word.Section s)
        {
            var ps = s.PageSetup;
            var h = s.Headers[Word.WdHeaderFooterIndex.wdHeaderFooterPrimary];
            string boxes = string.Concat(h.Shapes.Cast<Word.Shape>().Select(b => " [box: " + b.TextFrame.TextRange.Text.Trim('\r') + "]"));
            return s.Index + " " + (ps.Orientation == Word.WdOrientation.wdOrientLandscape ? "landscape" : "portrait")
                + ", margins " + ps.TopMargin + "/" + ps.BottomMargin + "/" + ps.LeftMargin + "/" + ps.RightMargin
                + ", header" + (h.LinkToPrevious ? " (linked)" : "") + ": " + h.Range.Text.Trim('\r') + boxes;
        }

        /// <summary>Shows the add-in's visible task panes in the right-hand column.</summary>
        private void DockPanes()
        {
            panes.Visible = true;   // a pane in a hidden column would read as hidden
            foreach (var pane in host.AddIn.CustomTaskPanes)
            {
                if (!(pane.Control.Parent is Form frame) || frame.Parent == panes) continue;
                bool visible = frame.Visible;
                frame.TopLevel = false;
                frame.FormBorderStyle = FormBorderStyle.FixedToolWindow;
                // Word docks each custom task pane by its own DockPosition and width. Here every
                // pane's frame is stacked at the top of one right-hand column 320 pixels wide and
                // made at least 300 pixels high, whatever those settings are.
                frame.Dock = DockStyle.Top;
                frame.Height = Math.Max(300, frame.Height);
                panes.Controls.Add(frame);
                frame.Visible = visible;
            }
            panes.Visible = host.AddIn.CustomTaskPanes.Any(p => p.Visible);
        }

        private void OpenDocument()
        {
            using (var dlg = new OpenFileDialog())
                if (dlg.ShowDialog(this) == DialogResult.OK)
                {
                    host.Open(dlg.FileName);
                    RefreshAll();
                }
        }

        private void SaveDocumentAs()
        {
            if (host.Document == null) return;
            using (var dlg = new SaveFileDialog { FileName = host.Document.Name })
                if (dlg.ShowDialog(this) == DialogResult.OK)
                {
                    host.Document.SaveAs2(dlg.FileName);
                    RefreshAll();
                }
        }

        /// <summary>WordHost [document]: the add-in as installed, the document opened, the window shown.</summary>
        [STAThread]
        static int Main(string[] args)
        {
            System.Windows.Forms.Application.EnableVisualStyles();
            Host host;
            try { host = Host.Start(args.Length > 0 ? args[0] : null); }
            catch (Exception ex) { Console.Error.WriteLine(ex.Message); return 1; }
            System.Windows.Forms.Application.Run(new HostWindow(host));
            host.Stop();
            return 0;
        }
    }
}
