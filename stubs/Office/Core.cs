// Stand-in for the Office shared library (office.dll, namespace Microsoft.Office.Core), written from
// the calls this project makes: command bars (Ribbon accessibility, built-in icons), document
// properties, IAccessible and the few Mso enums. Not Microsoft's code.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;

namespace Microsoft.Office.Core
{
    public enum MsoTriState { msoTrue = -1, msoFalse = 0, msoCTrue = 1, msoTriStateMixed = -2, msoTriStateToggle = -3 }

    public enum MsoShapeType
    {
        msoShapeTypeMixed = -2, msoAutoShape = 1, msoCallout = 2, msoChart = 3, msoComment = 4, msoFreeform = 5,
        msoGroup = 6, msoEmbeddedOLEObject = 7, msoFormControl = 8, msoLine = 9, msoLinkedOLEObject = 10,
        msoLinkedPicture = 11, msoOLEControlObject = 12, msoPicture = 13, msoPlaceholder = 14, msoTextEffect = 15,
        msoMedia = 16, msoTextBox = 17, msoScriptAnchor = 18, msoTable = 19, msoCanvas = 20, msoDiagram = 21,
        msoInk = 22, msoInkComment = 23, msoSmartArt = 24
    }

    public enum MsoTextOrientation
    {
        msoTextOrientationMixed = -2, msoTextOrientationHorizontal = 1, msoTextOrientationUpward = 2,
        msoTextOrientationDownward = 3, msoTextOrientationVerticalFarEast = 4, msoTextOrientationVertical = 5,
        msoTextOrientationHorizontalRotatedFarEast = 6
    }

    public enum MsoLanguageID
    {
        msoLanguageIDMixed = -2, msoLanguageIDNone = 0, msoLanguageIDNoProofing = 1024,
        msoLanguageIDChineseHongKongSAR = 3076, msoLanguageIDSimplifiedChinese = 2052,
        msoLanguageIDTraditionalChinese = 1028, msoLanguageIDEnglishUK = 2057, msoLanguageIDEnglishUS = 1033,
        msoLanguageIDFrench = 1036, msoLanguageIDGerman = 1031, msoLanguageIDJapanese = 1041, msoLanguageIDKorean = 1042
    }

    public enum RibbonControlSize { RibbonControlSizeRegular = 0, RibbonControlSizeLarge = 1 }

    /// <summary>The accessibility interface a command bar exposes (only the call the project makes).</summary>
    public interface IAccessible
    {
        void accDoDefaultAction(object varChild);
        string accName(object varChild);
        object accRole(object varChild);
        int accChildCount { get; }
    }

    /// <summary>A command bar; its default action counts how often it was invoked.</summary>
    public class CommandBar : IAccessible
    {
        public string Name { get; }
        public int DefaultActionCount { get; private set; }
        internal CommandBar(string name) { Name = name; }
        public void accDoDefaultAction(object varChild) { DefaultActionCount++; }
        public string accName(object varChild) => Name;
        public object accRole(object varChild) => 0x16; // ROLE_SYSTEM_TOOLBAR
        public int accChildCount => 0;
    }

    public class CommandBars : IEnumerable
    {
        private readonly List<CommandBar> bars = new List<CommandBar> { new CommandBar("Ribbon") };

        /// <summary>By name (case-insensitive) or 1-based number.</summary>
        public CommandBar this[object Index]
        {
            get
            {
                if (Index is string s)
                    return bars.Find(b => string.Equals(b.Name, s, StringComparison.OrdinalIgnoreCase))
                           ?? throw new ArgumentException("The command bar '" + s + "' does not exist.");
                return bars[Convert.ToInt32(Index) - 1];
            }
        }

        public int Count => bars.Count;
        public IEnumerator GetEnumerator() => bars.GetEnumerator();

        /// <summary>The icon for a built-in control id: no Office image library here, so a plain
        /// Width x Height bitmap showing the id's first letter on a colour derived from the id.</summary>
        public Image GetImageMso(string idMso, int Width, int Height)
        {
            var bmp = new Bitmap(Width, Height);
            int h = 0;
            foreach (char c in idMso ?? "") h = h * 31 + c;
            using (var g = Graphics.FromImage(bmp))
            using (var font = new Font(FontFamily.GenericSansSerif, Math.Max(6, Height * 0.55f), GraphicsUnit.Pixel))
            {
                g.Clear(Color.FromArgb(255, 64 + (h & 0x7F), 64 + ((h >> 7) & 0x7F), 64 + ((h >> 14) & 0x7F)));
                string letter = string.IsNullOrEmpty(idMso) ? "?" : idMso.Substring(0, 1);
                g.DrawString(letter, font, Brushes.White, 0, 0);
            }
            return bmp;
        }
    }

    public class DocumentProperty
    {
        public string Name { get; }
        public object Value { get; set; }
        public DocumentProperty(string name, object value) { Name = name; Value = value; }
    }

    /// <summary>Document properties by name or 1-based number (for Word's built-in ones the number is
    /// the WdBuiltInProperty value, because the owner adds them in that order).</summary>
    public class DocumentProperties : IEnumerable
    {
        private readonly List<DocumentProperty> items = new List<DocumentProperty>();

        public DocumentProperties(IEnumerable<string> names)
        {
            foreach (var n in names) items.Add(new DocumentProperty(n, ""));
        }

        public DocumentProperty this[object Index]
        {
            get
            {
                if (Index is string s)
                    return items.Find(p => string.Equals(p.Name, s, StringComparison.OrdinalIgnoreCase))
                           ?? throw new ArgumentException("Invalid document property name: " + s);
                int i = Convert.ToInt32(Index);
                if (i < 1 || i > items.Count) throw new ArgumentException("Invalid document property number: " + i);
                return items[i - 1];
            }
        }

        public int Count => items.Count;
        public IEnumerator GetEnumerator() => items.GetEnumerator();
    }
}
