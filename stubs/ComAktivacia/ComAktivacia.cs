// Stand-in for COM activation by ProgId (Microsoft.VisualBasic.Interaction.CreateObject): under Mono CreateObject
// answers "Cannot create ActiveX component" for every ProgId. Here CreateObject("X.Y") makes a class of the program
// whose ProgId attribute or full name is "X.Y" (ProgIds compared as the registry does, without case): first among the
// assemblies loaded, then among the .dll and .exe files of the program's folder, where a COM server registered with
// its codebase would be found. A ProgId that no class answers goes on to Visual Basic's own CreateObject.
// It is a standard module in namespace ObneDor, so Visual Basic code in the ObneDor namespaces finds it before the
// imported Microsoft.VisualBasic.Interaction: a call CreateObject("X.Y") reaches it unchanged.
using System;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Runtime.InteropServices;
using Microsoft.VisualBasic.CompilerServices;

namespace ObneDor
{
    [StandardModule]
    public static class ComAktivacia
    {
        public static object CreateObject(string ProgId, string ServerName = "")
        {
            Type typ = NajdiTyp(AppDomain.CurrentDomain.GetAssemblies(), ProgId);
            if (typ == null)
            {
                var nacitane = AppDomain.CurrentDomain.GetAssemblies().Where(a => !a.IsDynamic).Select(a => a.GetName().Name);
                var subory = Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "*.dll")
                    .Concat(Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "*.exe"))
                    .Where(s => !nacitane.Contains(Path.GetFileNameWithoutExtension(s), StringComparer.OrdinalIgnoreCase));
                typ = NajdiTyp(subory.Select(Nacitaj).Where(a => a != null), ProgId);
            }
            if (typ == null)
                return Microsoft.VisualBasic.Interaction.CreateObject(ProgId, ServerName);
            return Activator.CreateInstance(typ);
        }

        private static Type NajdiTyp(System.Collections.Generic.IEnumerable<Assembly> assemblies, string progId)
        {
            foreach (var assembly in assemblies)
            {
                Type[] typy;
                try { typy = assembly.GetTypes(); }
                catch (ReflectionTypeLoadException ex) { typy = ex.Types.Where(t => t != null).ToArray(); }
                catch (Exception) { continue; }
                foreach (var typ in typy)
                {
                    if (!typ.IsClass || typ.IsAbstract) continue;
                    ProgIdAttribute atribut;
                    try { atribut = (ProgIdAttribute)Attribute.GetCustomAttribute(typ, typeof(ProgIdAttribute), false); }
                    catch (Exception) { continue; }
                    if (string.Equals(atribut?.Value, progId, StringComparison.OrdinalIgnoreCase) || typ.FullName == progId)
                        return typ;
                }
            }
            return null;
        }

        private static Assembly Nacitaj(string subor)
        {
            try { return Assembly.LoadFrom(subor); }
            catch (Exception) { return null; }
        }
    }
}
