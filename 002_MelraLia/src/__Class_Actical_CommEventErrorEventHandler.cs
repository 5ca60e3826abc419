/*
 * Handler for the communication error event; a changed ErrorDescription flows back by reference.
 */
using System.Runtime.InteropServices;

namespace MelraLia
{
    [ComVisible(false)]
    public delegate void __Class_Actical_CommEventErrorEventHandler([In] int ErrorNum, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string ErrorDescription);
}
