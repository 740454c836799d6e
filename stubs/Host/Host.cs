// Stand-in for Word as the program the add-in runs in: it loads the add-in as installed (from the install
// folder), makes the stand-in Word application, starts the add-in as the VSTO runtime would (Application,
// CreateRibbonObjects, Startup, the ribbon's Load) and opens the document, which raises the document events.
// HostWindow (HostWindow.cs) shows it; tests use this class directly.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Reflection;
using Microsoft.Office.Tools;
using Microsoft.Office.Tools.Ribbon;
using Word = Microsoft.Office.Interop.Word;

namespace WordHost
{
    /// <summary>The stand-in Word with the add-in loaded: its application, the add-in, its ribbon and clicks.</summary>
    public sealed class Host
    {
        /// <summary>Where the installer puts the add-in: ApplicationData\torviVia\Authoring Pro\.</summary>
        public static string InstallFolder =>
            Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "torviVia", "Authoring Pro") + Path.DirectorySeparatorChar;

        public Word.Application Application { get; }
        public AddIn AddIn { get; }
        /// <summary>The add-in's ribbon (the first CreateRibbonObjects returned).</summary>
        public OfficeRibbon Ribbon => AddIn.Ribbons.FirstOrDefault();
        public Word.Document Document => Application.Documents.Count > 0 ? Application.ActiveDocument : null;

        private Host(AddIn addIn)
        {
            Application = new Word.Application();
            AddIn = addIn;
        }

        /// <summary>Loads "Authoring Pro.dll" from the install folder, starts its add-in and opens the document (none: no document).</summary>
        public static Host Start(string documentPath)
        {
            string file = InstallFolder + "Authoring Pro.dll";
            if (!File.Exists(file))
                throw new FileNotFoundException("The add-in is not installed (see README: install the Free edition).", file);
            // Assemblies asked for by name (the add-in's types in its configuration, read with BinaryFormatter; its
            // resource reader) come from the add-in's folder, as VSTO gives each add-in its folder as its base.
            AppDomain.CurrentDomain.AssemblyResolve += (s, e) =>
            {
                string name = new AssemblyName(e.Name).Name;
                return AppDomain.CurrentDomain.GetAssemblies().FirstOrDefault(a => a.GetName().Name == name)
                    ?? (File.Exists(InstallFolder + name + ".dll") ? Assembly.LoadFrom(InstallFolder + name + ".dll") : null);
            };
            Assembly assembly = Assembly.LoadFrom(file);
            Type type = assembly.GetExportedTypes().First(t => typeof(AddIn).IsAssignableFrom(t) && !t.IsAbstract);
            var host = new Host((AddIn)Activator.CreateInstance(type));
            host.AddIn.Start(host.Application);
            if (!string.IsNullOrEmpty(documentPath)) host.Open(documentPath);
            return host;
        }

        /// <summary>Opens a document (the stand-in's file format); Word raises the document events.</summary>
        public Word.Document Open(string path) => Application.Documents.Open(Path.GetFullPath(path));

        /// <summary>The ribbon's controls, tabs and the Office menu's items included, depth first.</summary>
        public IEnumerable<RibbonControl> Controls
        {
            get
            {
                if (Ribbon == null) yield break;
                foreach (var c in Ribbon.Tabs.Cast<RibbonControl>().Concat(new[] { Ribbon.OfficeMenu }).SelectMany(Walk)) yield return c;
            }
        }

        private static IEnumerable<RibbonControl> Walk(RibbonControl c)
        {
            yield return c;
            foreach (var child in Children(c).SelectMany(Walk)) yield return child;
        }

        /// <summary>What a tab, group, box, button group or menu holds.</summary>
        public static IEnumerable<RibbonControl> Children(RibbonControl c)
        {
            switch (c)
            {
                case RibbonTab t: return t.Groups.Cast<RibbonControl>();
                case RibbonGroup g: return g.Items;
                case RibbonBox b: return b.Items;
                case RibbonButtonGroup bg: return bg.Items;
                case RibbonMenu m: return m.Items;
                default: return Enumerable.Empty<RibbonControl>();
            }
        }

        /// <summary>The ribbon control of that name, or null.</summary>
        public RibbonControl Find(string name) => Controls.FirstOrDefault(c => c.Name == name);

        /// <summary>Clicks a button or toggle as the user would (nothing happens while it is hidden or disabled).</summary>
        public void Click(string name)
        {
            var c = Find(name) ?? throw new ArgumentException("No ribbon control " + name);
            if (c is RibbonButton b) b.PerformClick();
            else if (c is RibbonToggleButton t) t.PerformClick();
            else throw new ArgumentException(name + " is not a button or toggle");
        }

        /// <summary>Unloads the add-in and closes the documents without saving.</summary>
        public void Stop()
        {
            AddIn.Stop();
            Application.Quit(false);
            // The finalizers of what was shown run now: under Mono, Windows Forms/GDI+ crash when they
            // run while a next start makes its windows.
            GC.Collect();
            GC.WaitForPendingFinalizers();
        }
    }
}
