/*
 * Argument-free abort-acknowledged handler, with the same shape as the Actical delegate but a
 * separate type.
 */
using System.Runtime.InteropServices;

namespace MelraLia
{
    [ComVisible(false)]
    public delegate void __Class_DenverLogger_AbortAcknowledgedEventHandler();
}
