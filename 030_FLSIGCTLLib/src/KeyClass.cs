/*
 * Creatable COM class with no generated class interface, so callers go through IKey or Key, and
 * its Set call is forwarded to the COM object.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace FLSIGCTLLib
{
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("647328CB-036B-4144-9772-A4D00AA5F5D9")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class KeyClass : IKey, Key
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]
        public virtual extern void Set([In] KeyType Type, [In][Optional][MarshalAs(UnmanagedType.Struct)] object Value);
    }
}
