/*
 * Declares the dual COM interface that drives a logger session: configuration, status queries,
 * data retrieval, registration and abort. It also holds two settings, for retry count and legacy
 * memory clearing, and a pair of conversions between DateTime and a 32-bit second count. Results
 * come back as int return values and through by-reference parameters that the server fills,
 * including logger and subject objects.
 */
namespace MelraLia
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
    [Guid("3F8F8892-8E7D-4730-ABEE-251ECBF7358C")]
    [ComImport]
    public interface _Class_Main
    {
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68040005)]
        short get_MaxCommunicationRetries();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68040005)]
        void set_MaxCommunicationRetries([In, Out] ref short p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68040001)]
        bool get_LegacyClearMemoryOnConfigure();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68040001)]
        void set_LegacyClearMemoryOnConfigure([In, Out] ref bool p0);
        /// <summary>
        /// Parameters marked Optional with DefaultParameterValue let C# callers leave out trailing
        /// arguments. For example, omitting everything from TimeZoneAbbrev onward sends an empty
        /// zone string, AutoDSTadjust true, zero for all three times, MMDD dates and 12-hour AM/PM
        /// times.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030009)]
        int Configure([In] enmLoggerPointer LoggerType, [In] enmDenverLoggingMode AcquisitionMode, [In] int EpochLength, [In, MarshalAs(UnmanagedType.Interface)] Class_Subject Subject, [Optional, In, DefaultParameterValue("")][MarshalAs(UnmanagedType.BStr)] string TimeZoneAbbrev, [Optional, In, DefaultParameterValue(true)] bool AutoDSTadjust, [Optional, In, DefaultParameterValue(0)] int LoggerLocalSetTime, [Optional, In, DefaultParameterValue(0)] int DataCollectionLocalStartTime, [Optional, In, DefaultParameterValue(0)] int DataCollectionLocalEndTime, [Optional, In, DefaultParameterValue(enmDateFormat.DateFormat_MMDD)] enmDateFormat DateFormat, [Optional, In, DefaultParameterValue(enmTimeFormat.TimeFormat_12hourAMPM)] enmTimeFormat TimeFormat, [Optional, Out, DefaultParameterValue(0f), In] ref float BatteryLifeRemaining, [In, Out, Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr)] ref string DeviceSerialNumber);
        /// <summary>
        /// Both conversions use a signed 32-bit second count, so the int side can express only
        /// counts within plus or minus 2,147,483,647 seconds.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000A)]
        DateTime LoggerSecondsToDate([In] int LoggerSeconds1970);
        [DispId(0x6003000B)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int DateToLoggerSeconds([In] DateTime TheDate);
        /// <summary>
        /// ActiwatchData and Subject are in/out interface references, so the server can replace the
        /// object references the caller passes in.
        /// </summary>
        [DispId(0x6003000C)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetStatus([In] enmLoggerPointer LoggerType, [Out, MarshalAs(UnmanagedType.BStr), In] ref string SimpleStatus, [In, MarshalAs(UnmanagedType.BStr), Out] ref string LongStatus, [In, MarshalAs(UnmanagedType.Interface), Out] ref Class_DenverLogger ActiwatchData, [In, MarshalAs(UnmanagedType.Interface), Out] ref Class_Subject Subject, [Out, In, Optional] ref float BatteryLifeRemaining);
        /// <summary>
        /// The last three flags use C# default values: IgnoreWarnings false,
        /// ReconfigureAfterRetrieve true and AppendData true, unless the caller passes others.
        /// </summary>
        [DispId(0x6003000D)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int Retrieve([In] enmLoggerPointer LoggerType, [Out, MarshalAs(UnmanagedType.Interface), In] ref Class_DenverLogger ActiwatchData, [In, MarshalAs(UnmanagedType.Interface), Out] ref Class_Subject Subject, [Out, In] ref enmDecodeResult DecodeResult, [In, Out, Optional] ref bool LowBatteryDetected, [Optional, In, MarshalAs(UnmanagedType.BStr), Out] ref string XMLfilePath, [In] bool IgnoreWarnings = false, [In] bool ReconfigureAfterRetrieve = true, [In] bool AppendData = true);
        [DispId(0x60030011)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int Register([In, MarshalAs(UnmanagedType.BStr)] string RegistrationName, [In, MarshalAs(UnmanagedType.BStr)] string RegistrationKey);
        [DispId(0x60030012)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void AbortComms();
    }
}
