// Stand-in for the VBA project objects Word hands out (Document.VBProject / Template.VBProject,
// Microsoft.Vbe.Interop), read late-bound by the project to list macro names. Here a project is the
// "#macro Module.Procedure" list of the document file: one component per module, one line per procedure.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;

namespace Microsoft.Vbe.Interop
{
    public class VBProject
    {
        internal VBProject(IEnumerable<string> macroNames)
        {
            VBComponents = new VBComponents(macroNames
                .GroupBy(n => n.Contains(".") ? n.Substring(0, n.LastIndexOf('.')) : "Module1")
                .Select(g => new VBComponent(g.Key, g.Select(n => n.Substring(n.LastIndexOf('.') + 1)).ToList())).ToList());
        }
        public VBComponents VBComponents { get; }
    }

    public class VBComponents : IEnumerable
    {
        private readonly List<VBComponent> items;
        internal VBComponents(List<VBComponent> items) { this.items = items; }
        public int Count => items.Count;
        public VBComponent this[object Index] => Index is string s ? items.First(c => c.Name == s) : items[Convert.ToInt32(Index) - 1];
        public IEnumerator GetEnumerator() => items.GetEnumerator();
    }

    public class VBComponent
    {
        internal VBComponent(string name, List<string> procs) { Name = name; CodeModule = new CodeModule(procs); }
        public string Name { get; }
        public CodeModule CodeModule { get; }
    }

    public enum vbext_ProcKind { vbext_pk_Proc = 0, vbext_pk_Let = 1, vbext_pk_Set = 2, vbext_pk_Get = 3 }

    /// <summary>Line n (1-based) holds procedure n; there are no declaration lines.</summary>
    public class CodeModule
    {
        private readonly List<string> procs;
        internal CodeModule(List<string> procs) { this.procs = procs; }
        public int CountOfDeclarationLines => 0;
        public int CountOfLines => procs.Count;
        public string ProcOfLine(int Line, ref int ProcKind)
        {
            ProcKind = (int)vbext_ProcKind.vbext_pk_Proc;
            return Line >= 1 && Line <= procs.Count ? procs[Line - 1] : "";
        }
        public int ProcCountLines(string ProcName, int ProcKind) => procs.Contains(ProcName) ? 1 : 0;
    }
}
