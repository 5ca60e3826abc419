/*
 * Declares two IDispatch-only COM event interfaces with identical members: an error callback
 * carrying a number and a description, a progress callback carrying text, and an abort
 * acknowledgement with no arguments. Calls arrive through IDispatch Invoke, so each handler is
 * matched to the server's event by its DispId (1 to 3), not by declaration order.
 */
namespace MelraLia
{
    using MelraLia;
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("03F29DF4-677F-402E-9FF9-8EE20C2B48F4")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FHidden)]
    [ComImport]
    public interface __Class_DenverLogger
    {
        [DispId(1)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CommEventError([In] int ErrorNum, [Out, MarshalAs(UnmanagedType.BStr), In] ref string ErrorDescription);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(2)]
        void CommProgress([Out, MarshalAs(UnmanagedType.BStr), In] ref string ProgressText);

        [DispId(3)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void AbortAcknowledged();
    }

    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("F41AD6B4-3A47-46C3-B21C-6EE974CC1180")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FHidden)]
    [ComImport]
    public interface __Class_Actical
    {
        /// <summary>
        /// These DispIds repeat those of the first interface; changing any one stops it matching
        /// the event number the server raises.
        /// </summary>
        [DispId(1)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CommEventError([In] int ErrorNum, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string ErrorDescription);
        [DispId(2)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CommProgress([MarshalAs(UnmanagedType.BStr), Out, In] ref string ProgressText);
        [DispId(3)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void AbortAcknowledged();
    }
}
