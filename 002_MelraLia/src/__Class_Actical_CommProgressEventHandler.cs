/*
 * Handler for progress events; ProgressText is a by-reference BSTR the handler can change.
 */
using System.Runtime.InteropServices;

namespace MelraLia
{
    [ComVisible(false)]
    public delegate void __Class_Actical_CommProgressEventHandler([In, Out, MarshalAs(UnmanagedType.BStr)] ref string ProgressText);
}
