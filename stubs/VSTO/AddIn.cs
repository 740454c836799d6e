// Stand-in for the VSTO 3.0 add-in runtime (namespace Microsoft.Office.Tools: the add-in base class and custom task panes),
// written from the calls this project makes. A host (the stand-in Word) creates the add-in, calls Start and, at the end, Stop.
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using Microsoft.Office.Tools.Ribbon;
using Word = Microsoft.Office.Interop.Word;

namespace Microsoft.Office.Tools
{
    /// <summary>Base class of an add-in (ThisAddIn): the Word application it runs in, its ribbons and task panes.</summary>
    public class AddIn
    {
        private readonly CustomTaskPaneCollection customTaskPanes;
        private OfficeRibbon[] ribbons = new OfficeRibbon[0];

        public AddIn() { customTaskPanes = new CustomTaskPaneCollection(this); }

        public Word.Application Application { get; set; }
        public CustomTaskPaneCollection CustomTaskPanes { get { return customTaskPanes; } }
        /// <summary>The ribbons CreateRibbonObjects returned at Start.</summary>
        public OfficeRibbon[] Ribbons { get { return ribbons; } }

        public event EventHandler Startup;
        public event EventHandler Shutdown;

        /// <summary>The ribbons the add-in adds to Word; none unless the add-in overrides it.</summary>
        protected virtual OfficeRibbon[] CreateRibbonObjects() { return new OfficeRibbon[0]; }

        /// <summary>Loads the add-in into Word: creates its ribbons, raises Startup, then each ribbon's Load.</summary>
        public void Start(Word.Application application)
        {
            Application = application;
            ribbons = CreateRibbonObjects() ?? new OfficeRibbon[0];
            if (Startup != null) Startup(this, EventArgs.Empty);
            foreach (OfficeRibbon r in ribbons) r.PerformLoad();
        }

        /// <summary>Unloads the add-in: raises Shutdown, then closes its task panes and ribbons.</summary>
        public void Stop()
        {
            if (Shutdown != null) Shutdown(this, EventArgs.Empty);
            while (customTaskPanes.Count > 0) customTaskPanes.RemoveAt(customTaskPanes.Count - 1);
            foreach (OfficeRibbon r in ribbons) r.Dispose();
            ribbons = new OfficeRibbon[0];
        }
    }

    /// <summary>A pane holding a UserControl beside a Word window; shown in a tool window of its own while Visible.</summary>
    public class CustomTaskPane : IDisposable
    {
        private readonly Form frame;
        private readonly UserControl control;
        private readonly object window;

        internal CustomTaskPane(UserControl control, string title, object window)
        {
            this.control = control;
            this.window = window;
            frame = new Form();
            frame.FormBorderStyle = FormBorderStyle.SizableToolWindow;
            frame.ShowInTaskbar = false;
            frame.StartPosition = FormStartPosition.Manual;
            frame.ClientSize = new System.Drawing.Size(Math.Max(control.Width, 200), Math.Max(control.Height, 300));
            frame.Text = title;
            control.Dock = DockStyle.Fill;
            frame.Controls.Add(control);
            // Closing the tool window hides the pane, as closing a task pane does in Word.
            frame.FormClosing += (s, e) => { if (e.CloseReason == CloseReason.UserClosing) { e.Cancel = true; Visible = false; } };
        }

        public UserControl Control { get { return control; } }
        /// <summary>The Word window the pane belongs to.</summary>
        public object Window { get { return window; } }
        public string Title { get { return frame.Text; } }
        public bool Visible
        {
            get { return frame.Visible; }
            set { frame.Visible = value; }
        }

        public void Dispose()
        {
            frame.Controls.Remove(control);
            frame.Dispose();
        }
    }

    public class CustomTaskPaneCollection : IEnumerable<CustomTaskPane>
    {
        private readonly AddIn addIn;
        private readonly List<CustomTaskPane> panes = new List<CustomTaskPane>();

        internal CustomTaskPaneCollection(AddIn addIn) { this.addIn = addIn; }

        public int Count { get { return panes.Count; } }
        public CustomTaskPane this[int index] { get { return panes[index]; } }

        /// <summary>Adds a pane for the add-in's active Word window (hidden until Visible is set).</summary>
        public CustomTaskPane Add(UserControl control, string title)
        {
            return Add(control, title, addIn.Application == null ? null : addIn.Application.ActiveWindow);
        }

        public CustomTaskPane Add(UserControl control, string title, object window)
        {
            var pane = new CustomTaskPane(control, title, window);
            panes.Add(pane);
            return pane;
        }

        /// <summary>Removes the pane and closes it; the pane cannot be used afterwards.</summary>
        public bool Remove(CustomTaskPane customTaskPane)
        {
            if (!panes.Remove(customTaskPane)) return false;
            customTaskPane.Dispose();
            return true;
        }

        public void RemoveAt(int index) { Remove(panes[index]); }

        public IEnumerator<CustomTaskPane> GetEnumerator() { return panes.GetEnumerator(); }
        System.Collections.IEnumerator System.Collections.IEnumerable.GetEnumerator() { return GetEnumerator(); }
    }
}
