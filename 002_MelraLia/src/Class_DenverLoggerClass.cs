/*
 * Exposes a COM object as a .NET class. Creating it with new asks COM for the object registered
 * under the Guid below. Every property and method is an extern member whose call the runtime
 * forwards to that object through the Class_DenverLogger interface, so no logic runs in managed
 * code. Setup, subject, time zone, format and score values are plain properties, each read and
 * written on its own, with no call order required. ComSourceInterfaces lets managed code hook the
 * object's events through the named source interface.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace MelraLia
{
    [ComImport]
    [Guid("C53D0EF1-7A28-4359-A9BF-EF4BB6FA4531")]
    [ComSourceInterfaces("MelraLia.__Class_DenverLogger\0\0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public partial class Class_DenverLoggerClass : Class_DenverLogger
    {
        /// <summary>
        /// Each DispId is the member's identifier for late-bound IDispatch calls and must keep
        /// matching the COM object's member. The In, Out on the setter value marks it for
        /// marshaling in both directions.
        /// </summary>
        [DispId(1745027157)]
        public virtual extern enmDenverLoggingMode AcquisitionMode { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In, Out] set; }
        [DispId(1745027156)]
        public virtual extern float SubjectHeight { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In, Out] set; }
        [DispId(1745027155)]
        public virtual extern float SubjectWeight { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In, Out] set; }
        [DispId(1745027148)]
        public virtual extern enmDeviceType DeviceType { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In, Out] set; }
        /// <summary>
        /// EpochLength is a 16-bit short, so values above 32767 cannot be stored. Declaring the
        /// setter before the getter changes nothing in C#.
        /// </summary>
        [DispId(1745027143)]
        public virtual extern short EpochLength { [MethodImpl(MethodImplOptions.InternalCall)] [param: In, Out] set; [MethodImpl(MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// DateTime values cross to COM as OLE Automation dates, which keep the time only to the
        /// millisecond.
        /// </summary>
        [DispId(1745027142)]
        public virtual extern DateTime StartTimeGMT { [MethodImpl(MethodImplOptions.InternalCall)] [param: In, Out] set; [MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(1745027140)]
        public virtual extern DateTime EndTimeGMT { [MethodImpl(MethodImplOptions.InternalCall)] [param: In, Out] set; [MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(1745027137)]
        public virtual extern int GMToffset { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In, Out] set; }
        [DispId(1745027133)]
        public virtual extern DateTime BatteryDate { [MethodImpl(MethodImplOptions.InternalCall)] [param: In, Out] set; [MethodImpl(MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// MarshalAs BStr on both the setter value and the getter return makes the runtime allocate
        /// and free a COM string on every call. A null string is passed as a null BSTR.
        /// </summary>
        [DispId(1745027119)]
        public virtual extern string SubjectIdentity { [MethodImpl(MethodImplOptions.InternalCall)] [param: In, Out, MarshalAs(UnmanagedType.BStr)] set; [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(1745027118)]
        public virtual extern string SubjectGender { [MethodImpl(MethodImplOptions.InternalCall)] [param: In, Out, MarshalAs(UnmanagedType.BStr)] set; [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(1745027117)]
        public virtual extern string SubjectGUID { [MethodImpl(MethodImplOptions.InternalCall)] [param: In, Out, MarshalAs(UnmanagedType.BStr)] set; [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(1745027116)]
        public virtual extern DateTime SubjectDOB { [MethodImpl(MethodImplOptions.InternalCall)] [param: In, Out] set; [MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(1745027115)]
        public virtual extern string SubjectInitials { [MethodImpl(MethodImplOptions.InternalCall)] [param: In, Out, MarshalAs(UnmanagedType.BStr)] set; [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(1745027114)]
        public virtual extern string EncodedSetup { [MethodImpl(MethodImplOptions.InternalCall)] [param: In, Out, MarshalAs(UnmanagedType.BStr)] set; [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(1745027113)]
        public virtual extern string TZstandardAbbrev { [MethodImpl(MethodImplOptions.InternalCall)] [param: In, Out, MarshalAs(UnmanagedType.BStr)] set; [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(1745027112)]
        public virtual extern string TZdaylightAbbrev { [MethodImpl(MethodImplOptions.InternalCall)] [param: In, Out, MarshalAs(UnmanagedType.BStr)] set; [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        /// <summary>
        /// A bool in a COM call is marshaled as VARIANT_BOOL by default, so true reaches the COM
        /// side as -1.
        /// </summary>
        [DispId(1745027111)]
        public virtual extern bool AutoDSTadjust { [MethodImpl(MethodImplOptions.InternalCall)] [param: In, Out] set; [MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(1745027108)]
        public virtual extern enmTimeFormat TimeFormat { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In, Out] set; }
        [DispId(1745027107)]
        public virtual extern enmDateFormat DateFormat { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In, Out] set; }
        [DispId(1745027099)]
        public virtual extern enmDataAvailable DataAvailable { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In, Out] set; }
        /// <summary>
        /// ScoreMin and ScoreMax are bytes, so each is limited to 0 through 255. Nothing in managed
        /// code checks that ScoreMin stays at or below ScoreMax.
        /// </summary>
        [DispId(1745027092)]
        public virtual extern byte ScoreMin { [MethodImpl(MethodImplOptions.InternalCall)] [param: In, Out] set; [MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(1745027091)]
        public virtual extern byte ScoreMax { [MethodImpl(MethodImplOptions.InternalCall)] [param: In, Out] set; [MethodImpl(MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// None of these members sets PreserveSig, so a failing HRESULT from the COM object
        /// surfaces as an exception, typically a COMException, rather than as a return value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809506)]
        public virtual extern void subDenverConfigCRCreset();
    }
}
