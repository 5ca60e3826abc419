/*
 * Receives event callbacks from two event sources and relays each one to a delegate that callers
 * may assign. Each sealed class implements its source's event interface, and
 * ClassInterfaceType.None keeps COM from seeing anything but that interface. Every callback method
 * checks its delegate for null first, so an event with no handler is dropped without error. The
 * two classes match apart from their types.
 */
using System;
using System.Runtime.InteropServices;

namespace MelraLia
{
    /// <summary>
    /// This class is used to sink events for Actical.
    /// </summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FHidden)]
    public sealed class __Class_Actical_SinkHelper : __Class_Actical
    {
        /// <summary>
        /// These public delegate fields are where outside code attaches handlers; a null field
        /// means that event is ignored.
        /// </summary>
        public __Class_Actical_CommEventErrorEventHandler m_CommEventErrorDelegate;
        public __Class_Actical_CommProgressEventHandler m_CommProgressDelegate;
        public __Class_Actical_AbortAcknowledgedEventHandler m_AbortAcknowledgedDelegate;
        /// <summary>
        /// Integer cookie that stays zero until code that uses the sink sets it.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// The message is passed by ref, so a handler may replace the string and the new value
        /// flows back to the caller.
        /// </summary>
        public void CommEventError(Int32 errorCode, ref String message)
        {
            if (m_CommEventErrorDelegate != null)
                m_CommEventErrorDelegate(errorCode, ref message);
        }

        public void CommProgress(ref String progress)
        {
            if (m_CommProgressDelegate != null)
                m_CommProgressDelegate(ref progress);
        }

        public void AbortAcknowledged()
        {
            if (m_AbortAcknowledgedDelegate != null)
                m_AbortAcknowledgedDelegate();
        }

        /// <summary>
        /// The internal constructor limits creation to this assembly and starts with no handlers
        /// and a zero cookie.
        /// </summary>
        internal __Class_Actical_SinkHelper()
        {
            m_dwCookie = 0;
            m_CommEventErrorDelegate = null;
            m_CommProgressDelegate = null;
            m_AbortAcknowledgedDelegate = null;
        }
    }
 
    /// <summary>
    /// This class is used to sink events for DenverLogger.
    /// </summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FHidden)]
    public sealed class __Class_DenverLogger_SinkHelper : __Class_DenverLogger
    {
        public __Class_DenverLogger_CommEventErrorEventHandler m_CommEventErrorDelegate;
        public __Class_DenverLogger_CommProgressEventHandler m_CommProgressDelegate;
        public __Class_DenverLogger_AbortAcknowledgedEventHandler m_AbortAcknowledgedDelegate;
        public int m_dwCookie;

        /// <summary>
        /// As with the Actical sink, a handler may replace the ref message before it goes back to
        /// the caller.
        /// </summary>
        public void CommEventError(Int32 errorCode, ref String message)
        {
            if (m_CommEventErrorDelegate != null)
                m_CommEventErrorDelegate(errorCode, ref message);
        }

        public void CommProgress(ref String progress)
        {
            if (m_CommProgressDelegate != null)
                m_CommProgressDelegate(ref progress);
        }

        public void AbortAcknowledged()
        {
            if (m_AbortAcknowledgedDelegate != null)
                m_AbortAcknowledgedDelegate();
        }

        internal __Class_DenverLogger_SinkHelper()
        {
            m_dwCookie = 0;
            m_CommEventErrorDelegate = null;
            m_CommProgressDelegate = null;
            m_AbortAcknowledgedDelegate = null;
        }
    }
}
