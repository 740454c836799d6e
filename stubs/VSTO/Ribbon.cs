// Stand-in for the VSTO 3.0 ribbon model (Microsoft.Office.Tools.Ribbon in Microsoft.Office.Tools.Common.v9.0),
// written from the calls this project makes. It keeps the ribbon as plain objects (tabs, groups, controls)
// that a host can read to draw it and whose controls it can click (PerformClick).
using System;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using Microsoft.Office.Core;

namespace Microsoft.Office.Tools.Ribbon
{
    public enum RibbonBoxStyle { Horizontal = 0, Vertical = 1 }

    public enum RibbonControlIdType { Custom = 0, Office = 1 }

    public class RibbonUIEventArgs : EventArgs { }

    public class RibbonControlEventArgs : EventArgs { }

    /// <summary>Common base of the ribbon and its controls: a Component with a name and a tag.</summary>
    public abstract class RibbonComponent : Component
    {
        public string Name { get; set; }
        public object Tag { get; set; }

        // Nothing is laid out until a host draws the ribbon, so the layout calls of the designer code have no work to do.
        public void SuspendLayout() { }
        public void ResumeLayout(bool performLayout) { }
        public void PerformLayout() { }
    }

    public abstract class RibbonControl : RibbonComponent
    {
        private bool visible = true, enabled = true;
        public string Label { get; set; }
        public bool Visible { get { return visible; } set { visible = value; } }
        public bool Enabled { get { return enabled; } set { enabled = value; } }
        public string KeyTip { get; set; }
        public string ScreenTip { get; set; }
        public string SuperTip { get; set; }
        public Image Image { get; set; }
        public string OfficeImageId { get; set; }
        public bool ShowLabel { get; set; } = true;
        public bool ShowImage { get; set; }
        public RibbonControlSize ControlSize { get; set; }
    }

    public class RibbonControlCollection : Collection<RibbonControl> { }

    public class RibbonGroupCollection : Collection<RibbonGroup> { }

    public class RibbonTabCollection : Collection<RibbonTab> { }

    public class RibbonControlId
    {
        public RibbonControlIdType ControlIdType { get; set; }
        public string OfficeId { get; set; }
    }

    public class RibbonTab : RibbonControl
    {
        private readonly RibbonGroupCollection groups = new RibbonGroupCollection();
        private readonly RibbonControlId controlId = new RibbonControlId();
        public RibbonGroupCollection Groups { get { return groups; } }
        public RibbonControlId ControlId { get { return controlId; } }
    }

    public class RibbonGroup : RibbonControl
    {
        private readonly RibbonControlCollection items = new RibbonControlCollection();
        public RibbonControlCollection Items { get { return items; } }
    }

    public class RibbonBox : RibbonControl
    {
        private readonly RibbonControlCollection items = new RibbonControlCollection();
        public RibbonControlCollection Items { get { return items; } }
        public RibbonBoxStyle BoxStyle { get; set; }
    }

    public class RibbonButtonGroup : RibbonControl
    {
        private readonly RibbonControlCollection items = new RibbonControlCollection();
        public RibbonControlCollection Items { get { return items; } }
    }

    public class RibbonMenu : RibbonControl
    {
        private readonly RibbonControlCollection items = new RibbonControlCollection();
        public RibbonControlCollection Items { get { return items; } }
        public bool Dynamic { get; set; }
        public RibbonControlSize ItemSize { get; set; }
    }

    public class RibbonOfficeMenu : RibbonMenu { }

    public class RibbonButton : RibbonControl
    {
        public event EventHandler<RibbonControlEventArgs> Click;

        /// <summary>Clicks the button as the user would: nothing happens while it is hidden or disabled.</summary>
        public void PerformClick()
        {
            if (Visible && Enabled && Click != null) Click(this, new RibbonControlEventArgs());
        }
    }

    public class RibbonToggleButton : RibbonControl
    {
        public bool Checked { get; set; }
        public event EventHandler<RibbonControlEventArgs> Click;

        /// <summary>Clicks the toggle as the user would: it flips Checked, then raises Click.</summary>
        public void PerformClick()
        {
            if (!Visible || !Enabled) return;
            Checked = !Checked;
            if (Click != null) Click(this, new RibbonControlEventArgs());
        }
    }

    /// <summary>Base of a ribbon designed in code: its tabs, the Office menu's items and a Load event.</summary>
    public class OfficeRibbon : RibbonComponent
    {
        private readonly RibbonTabCollection tabs = new RibbonTabCollection();
        private readonly RibbonOfficeMenu officeMenu = new RibbonOfficeMenu();
        public RibbonTabCollection Tabs { get { return tabs; } }
        public RibbonOfficeMenu OfficeMenu { get { return officeMenu; } }
        /// <summary>The ribbon IDs (e.g. "Microsoft.Word.Document") this ribbon is shown for.</summary>
        public string RibbonType { get; set; }
        public event EventHandler<RibbonUIEventArgs> Load;

        /// <summary>Raised by the add-in once the ribbon is created, as Office does when it first shows the ribbon.</summary>
        public void PerformLoad()
        {
            if (Load != null) Load(this, new RibbonUIEventArgs());
        }
    }
}
