// Types of the MelraLia component's type library that the other files of this part and 003's Spectrum.vb use
// but no file declares: the coclass interfaces, event interfaces, two event delegates, the enums, and the
// members Spectrum.vb reads that the elided declarations lack.
using System;
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;

namespace MelraLia
{
    public enum enmLoggerPointer { Primary = 0, Secondary = 1 }
    public enum enmDenverLoggingMode { AF = 0 }
    public enum enmACLoggingMode { Activity = 0 }
    public enum enmDeviceType { Spectrum = 0 }
    public enum enmDateFormat { MM_DD_YY = 0, DateFormat_MMDD = MM_DD_YY }
    public enum enmTimeFormat { Twelve_Hour = 0, TimeFormat_12hourAMPM = Twelve_Hour }
    public enum enmDataAvailable { None = 0, Some = 1 }
    public enum enmDecodeResult { None = 0, Decoded = 1, Failed = 2 }

    [ComVisible(false)]
    public delegate void __Class_DenverLogger_CommEventErrorEventHandler([In] int ErrorNum, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string ErrorDescription);
    [ComVisible(false)]
    public delegate void __Class_DenverLogger_CommProgressEventHandler([In, Out, MarshalAs(UnmanagedType.BStr)] ref string ProgressText);

    /// <summary>The main object's coclass interface, with the members of Class_MainClass.</summary>
    [Guid("3F8F8892-8E7D-4730-ABEE-251ECBF7358C")]
    public interface Class_Main
    {
        short MaxCommunicationRetries { get; set; }
        bool LegacyClearMemoryOnConfigure { get; set; }
        int Configure(enmLoggerPointer LoggerType, enmDenverLoggingMode AcquisitionMode, int EpochLength, Class_Subject Subject, [Optional, DefaultParameterValue("")] string TimeZoneAbbrev, [Optional, DefaultParameterValue(true)] bool AutoDSTadjust, [Optional, DefaultParameterValue(0)] int LoggerLocalSetTime, [Optional, DefaultParameterValue(0)] int DataCollectionLocalStartTime, [Optional, DefaultParameterValue(0)] int DataCollectionLocalEndTime, [Optional, DefaultParameterValue(enmDateFormat.DateFormat_MMDD)] enmDateFormat DateFormat, [Optional, DefaultParameterValue(enmTimeFormat.TimeFormat_12hourAMPM)] enmTimeFormat TimeFormat, [Optional, DefaultParameterValue(0f)] ref float BatteryLifeRemaining, [Optional, DefaultParameterValue("")] ref string DeviceSerialNumber);
        DateTime LoggerSecondsToDate(int LoggerSeconds1970);
        int DateToLoggerSeconds(DateTime TheDate);
        int GetStatus(enmLoggerPointer LoggerType, ref string SimpleStatus, ref string LongStatus, ref Class_DenverLogger ActiwatchData, ref Class_Subject Subject, [Optional, DefaultParameterValue(0f)] ref float BatteryLifeRemaining);
        int Retrieve(enmLoggerPointer LoggerType, ref Class_DenverLogger ActiwatchData, ref Class_Subject Subject, ref enmDecodeResult DecodeResult, [Optional, DefaultParameterValue(false)] ref bool LowBatteryDetected, [Optional, DefaultParameterValue("")] ref string XMLfilePath, bool IgnoreWarnings = false, bool ReconfigureAfterRetrieve = true, bool AppendData = true);
        int Register(string RegistrationName, string RegistrationKey);
        void AbortComms();
    }

    /// <summary>The subject's coclass interface: Height and Weight of Class_SubjectClass, and the identity Spectrum reads.</summary>
    [Guid("531A697E-6356-41E9-B8F0-39EAD6985867")]
    public interface Class_Subject
    {
        float Height { get; set; }
        float Weight { get; set; }
        int Age { get; set; }
        string Gender { get; set; }
        string Identity { get; set; }
    }

    /// <summary>The logger's coclass interface: the members of Class_DenverLoggerClass that Spectrum reads, and its data.</summary>
    [Guid("F2CDCA99-580A-41E0-B710-2CCFCE9743AF")]
    public interface Class_DenverLogger
    {
        short EpochLength { get; set; }
        DateTime StartTimeGMT { get; set; }
        DateTime EndTimeGMT { get; set; }
        DateTime BatteryDate { get; set; }
        Array ActivityArray { get; }
        Array WristStatusArray { get; }
        int BytesUsed { get; }
        int Samples { get; }
        string SerialNumber { get; }
        int Resets { get; }
        string Model { get; }
        float BattLifeRemaining { get; }
    }

    [Guid("12A8AA07-DAB7-4A5F-80EF-B440431F2E9F")]
    public interface Class_Actical : _Class_Actical { }

    /// <summary>Event interfaces: the add/remove methods of the events of __Class_DenverLogger and __Class_Actical.</summary>
    [ComVisible(false)]
    public interface __Class_DenverLogger_Event
    {
        void add_CommEventError(__Class_DenverLogger_CommEventErrorEventHandler value);
        void remove_CommEventError(__Class_DenverLogger_CommEventErrorEventHandler value);
        void add_CommProgress(__Class_DenverLogger_CommProgressEventHandler value);
        void remove_CommProgress(__Class_DenverLogger_CommProgressEventHandler value);
        void add_AbortAcknowledged(__Class_DenverLogger_AbortAcknowledgedEventHandler value);
        void remove_AbortAcknowledged(__Class_DenverLogger_AbortAcknowledgedEventHandler value);
    }

    [ComVisible(false)]
    public interface __Class_Actical_Event
    {
        void add_CommEventError(__Class_Actical_CommEventErrorEventHandler value);
        void remove_CommEventError(__Class_Actical_CommEventErrorEventHandler value);
        void add_CommProgress(__Class_Actical_CommProgressEventHandler value);
        void remove_CommProgress(__Class_Actical_CommProgressEventHandler value);
        void add_AbortAcknowledged(__Class_Actical_AbortAcknowledgedEventHandler value);
        void remove_AbortAcknowledged(__Class_Actical_AbortAcknowledgedEventHandler value);
    }

    public partial class Class_DenverLoggerClass
    {
        public virtual extern Array ActivityArray { [MethodImpl(MethodImplOptions.InternalCall)] get; }
        public virtual extern Array WristStatusArray { [MethodImpl(MethodImplOptions.InternalCall)] get; }
        public virtual extern int BytesUsed { [MethodImpl(MethodImplOptions.InternalCall)] get; }
        public virtual extern int Samples { [MethodImpl(MethodImplOptions.InternalCall)] get; }
        public virtual extern string SerialNumber { [MethodImpl(MethodImplOptions.InternalCall)] get; }
        public virtual extern int Resets { [MethodImpl(MethodImplOptions.InternalCall)] get; }
        public virtual extern string Model { [MethodImpl(MethodImplOptions.InternalCall)] get; }
        public virtual extern float BattLifeRemaining { [MethodImpl(MethodImplOptions.InternalCall)] get; }
    }

    public partial class Class_SubjectClass
    {
        public virtual extern int Age { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        public virtual extern string Gender { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        public virtual extern string Identity { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
    }

    // The other halves of the event providers: Finalize, which Dispose calls, unadvises every sink still advised.
    internal sealed partial class __Class_Actical_EventProvider
    {
        private void Finalize()
        {
            if (m_ConnectionPoint == null) return;
            foreach (__Class_Actical_SinkHelper sink in m_aEventSinkHelpers) m_ConnectionPoint.Unadvise(sink.m_dwCookie);
            Marshal.ReleaseComObject(m_ConnectionPoint);
        }
    }

    internal sealed partial class __Class_DenverLogger_EventProvider
    {
        private void Finalize()
        {
            if (m_ConnectionPoint == null) return;
            foreach (__Class_DenverLogger_SinkHelper sink in m_aEventSinkHelpers) m_ConnectionPoint.Unadvise(sink.m_dwCookie);
            Marshal.ReleaseComObject(m_ConnectionPoint);
        }
    }
}
