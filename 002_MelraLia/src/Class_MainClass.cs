/*
 * Wraps a creatable COM object whose calls all run inside that object. Configure takes a logger
 * type, mode, epoch length and a Class_Subject, plus optional time zone, time and format settings.
 * GetStatus and Retrieve pass Class_DenverLogger and Class_Subject references by ref, so the COM
 * side may fill in or replace the objects the caller holds. Two methods convert between DateTime
 * and int counts in opposite directions.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace MelraLia
{
    [ComImport]
    [Guid("CD7F7476-669C-430E-9927-206E67925D8C")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class Class_MainClass : Class_Main
    {
        /// <summary>
        /// MaxCommunicationRetries is a short, so it can hold at most 32767.
        /// </summary>
        [DispId(1745027077)]
        public virtual extern short MaxCommunicationRetries { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In, Out] set; }
        [DispId(1745027073)]
        public virtual extern bool LegacyClearMemoryOnConfigure { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In, Out] set; }
        /// <summary>
        /// Callers may omit the optional arguments and get "", true, 0, 0, 0, DateFormat_MMDD and
        /// TimeFormat_12hourAMPM. BatteryLifeRemaining and DeviceSerialNumber are in/out, so the
        /// COM side can write values back into the caller's variables. The int result is passed
        /// through uninterpreted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809353)]
        public virtual extern int Configure([In] enmLoggerPointer LoggerType, [In] enmDenverLoggingMode AcquisitionMode, [In] int EpochLength, [In][MarshalAs(UnmanagedType.Interface)] Class_Subject Subject, [In][Optional][DefaultParameterValue("")][MarshalAs(UnmanagedType.BStr)] string TimeZoneAbbrev, [In][Optional][DefaultParameterValue(true)] bool AutoDSTadjust, [In][Optional][DefaultParameterValue(0)] int LoggerLocalSetTime, [In][Optional][DefaultParameterValue(0)] int DataCollectionLocalStartTime, [In][Optional][DefaultParameterValue(0)] int DataCollectionLocalEndTime, [In][Optional][DefaultParameterValue(enmDateFormat.DateFormat_MMDD)] enmDateFormat DateFormat, [In][Optional][DefaultParameterValue(enmTimeFormat.TimeFormat_12hourAMPM)] enmTimeFormat TimeFormat, [Optional][DefaultParameterValue(0f)][In][Out] ref float BatteryLifeRemaining, [Optional][DefaultParameterValue("")][MarshalAs(UnmanagedType.BStr)][In][Out] ref string DeviceSerialNumber);
        /// <summary>
        /// The int argument limits the count to the range of a 32-bit signed value, about plus or
        /// minus 2.1 billion.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809354)]
        public virtual extern DateTime LoggerSecondsToDate([In] int LoggerSeconds1970);
        /// <summary>
        /// The result is an int count, so dates whose count falls outside the 32-bit range cannot
        /// be represented.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809355)]
        public virtual extern int DateToLoggerSeconds([In] DateTime TheDate);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809356)]
        public virtual extern int GetStatus([In] enmLoggerPointer LoggerType, [MarshalAs(UnmanagedType.BStr)][In][Out] ref string SimpleStatus, [MarshalAs(UnmanagedType.BStr)][In][Out] ref string LongStatus, [MarshalAs(UnmanagedType.Interface)][In][Out] ref Class_DenverLogger ActiwatchData, [MarshalAs(UnmanagedType.Interface)][In][Out] ref Class_Subject Subject, [Optional][In][Out] ref float BatteryLifeRemaining);
        /// <summary>
        /// When omitted, IgnoreWarnings is false, while ReconfigureAfterRetrieve and AppendData are
        /// true. DecodeResult, LowBatteryDetected and XMLfilePath are by-ref, so the COM side can
        /// set them for the caller to read after the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809357)]
        public virtual extern int Retrieve([In] enmLoggerPointer LoggerType, [MarshalAs(UnmanagedType.Interface)][In][Out] ref Class_DenverLogger ActiwatchData, [MarshalAs(UnmanagedType.Interface)][In][Out] ref Class_Subject Subject, [In][Out] ref enmDecodeResult DecodeResult, [Optional][In][Out] ref bool LowBatteryDetected, [Optional][In][Out][MarshalAs(UnmanagedType.BStr)] ref string XMLfilePath, [In] bool IgnoreWarnings = false, [In] bool ReconfigureAfterRetrieve = true, [In] bool AppendData = true);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809361)]
        public virtual extern int Register([In][MarshalAs(UnmanagedType.BStr)] string RegistrationName, [In][MarshalAs(UnmanagedType.BStr)] string RegistrationKey);
        /// <summary>
        /// Takes no arguments and returns nothing, so any effect is visible only through later
        /// calls on the same object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809362)]
        public virtual extern void AbortComms();
    }
}
