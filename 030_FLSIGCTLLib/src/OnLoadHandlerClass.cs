/*
 * Creatable COM class whose OnLoad has DispId 0 and is the DefaultMember, so late-bound calls on
 * the object itself invoke OnLoad in the COM implementation.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace FLSIGCTLLib
{
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [DefaultMember("OnLoad")]
    [Guid("BF82F9BF-ED09-40F0-859E-17B1CA34113A")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class OnLoadHandlerClass : IOnLoadHandler, OnLoadHandler
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0)]
        public virtual extern void OnLoad();
    }
}
