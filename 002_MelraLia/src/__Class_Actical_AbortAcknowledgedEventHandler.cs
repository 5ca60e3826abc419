/*
 * Handler for the argument-free abort-acknowledged event; ComVisible false hides it from COM.
 */
using System.Runtime.InteropServices;

namespace MelraLia
{
    [ComVisible(false)]
    public delegate void __Class_Actical_AbortAcknowledgedEventHandler();
}
