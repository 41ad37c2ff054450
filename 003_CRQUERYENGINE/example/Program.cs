/*
 * Lists by reflection the interop assembly's classes whose names end in Class and that carry a
 * GuidAttribute, sorted by name, with each CLSID upper-cased in braces. It then prints each method
 * of IQEConnection with its DispId, and finally creates one QEConnectionClass to see whether COM
 * activation works. The two lists read only metadata, so they print whether or not the COM server
 * is present.
 */
using System;
using System.Linq;
using System.Runtime.InteropServices;
using CRQUERYENGINE;

// Shows what CRQUERYENGINE holds: its coclasses with their CLSIDs and IQEConnection's dispatch ids,
// then tries to activate the query engine, which needs its COM server.
class Program
{
    static void Main()
    {
        Console.WriteLine("Coclasses (CLSID):");
        foreach (var t in typeof(QEConnectionClass).Assembly.GetTypes()
                     .Where(t => t.IsClass && t.Name.EndsWith("Class") && t.IsDefined(typeof(GuidAttribute), false))
                     .OrderBy(t => t.Name))
            Console.WriteLine("  {0,-28} {{{1}}}", t.Name, t.GUID.ToString().ToUpperInvariant());

        Console.WriteLine();
        Console.WriteLine("IQEConnection (DispId):");
        foreach (var m in typeof(IQEConnection).GetMethods())
        {
            // GetCustomAttribute returns null when a method has no DispIdAttribute, so this line
            // relies on every method of IQEConnection declaring one.
            var id = (DispIdAttribute)Attribute.GetCustomAttribute(m, typeof(DispIdAttribute));
            Console.WriteLine("  {0,3}  {1}", id.Value, m.Name);
        }

        Console.WriteLine();
        Console.WriteLine("new QEConnectionClass():");
        try
        {
            // The new object is discarded, because a successful construction alone shows that
            // activation worked.
            new QEConnectionClass();
            Console.WriteLine("  activated: the query engine's COM server is installed here.");
        }
        catch (DllNotFoundException e)
        {
            Console.WriteLine("  " + e.GetType().Name + ": " + e.Message);
            Console.WriteLine("  Activating the query engine needs its COM server (CLSID {" + typeof(QEConnectionClass).GUID.ToString().ToUpperInvariant() + "}),");
            Console.WriteLine("  registered on Windows; this machine has no COM runtime, so it can't have it.");
        }
        catch (COMException e)
        {
            Console.WriteLine("  " + e.GetType().Name + ": " + e.Message);
            Console.WriteLine("  Activating the query engine needs its COM server (CLSID {" + typeof(QEConnectionClass).GUID.ToString().ToUpperInvariant() + "}), which is not registered here.");
        }
    }
}
