// Stand-in written from its caller (041 AplikaciaDataEcosun.2.vb registers every enum of the
// ObneDor data assemblies so criteria can name their members): the registry of enum types that
// criteria may reference by name.
using System;
using System.Collections.Generic;

namespace DevExpress.Data.Filtering
{
    public static class EnumProcessingHelper
    {
        static readonly Dictionary<string, Type> registered = new Dictionary<string, Type>();

        public static void RegisterEnum(Type enumType)
        {
            if (enumType == null || !enumType.IsEnum) throw new ArgumentException("enumType");
            lock (registered) registered[enumType.FullName] = enumType;
        }
    }
}
