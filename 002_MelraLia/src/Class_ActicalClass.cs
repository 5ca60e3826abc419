/*
 * Presents a COM class to managed code as a set of typed get/set accessor pairs. No member has a
 * managed body: each is declared extern with runtime InternalCall, so the CLR forwards every call
 * through the runtime-callable wrapper to the COM object created from the class GUID. The class
 * declares no fields, so every value read back comes from the COM side rather than from a managed
 * copy. A getter and setter of one property share one DispId, which lets late-bound callers see
 * the pair as a single property. Calls can come in any order, and setting one value touches no
 * other in the managed layer.
 */
namespace MelraLia
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Implements the MelraLia::Class_Actical coclass. From this coclass you can 
    /// create an instance of the coclass or query for any of the coclass's 
    /// interfaces.
    /// </summary>
    [ComImport]
    [TypeLibType(((short) 2))]
    [Guid("31ECF098-A055-4ACA-BAFD-F65F189F3509")]
    [ClassInterface(((short) 0))]
    [ComSourceInterfaces("MelraLia.__Class_Actical\0\0")]
    public class Class_ActicalClass : _Class_Actical, Class_Actical
    {
        /// <summary>
        /// Each accessor relies on the wrapper's marshaling alone; here the COM single-precision
        /// value comes back as a float with no managed conversion or range check.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        [DispId(0x68030029)]
        public virtual extern float get_SubjectHeight();
        /// <summary>
        /// Setters take their value by reference with In and Out, so the caller must pass a
        /// variable, not a literal. The COM side may write back into it, so after a call such as
        /// set_SubjectHeight(ref h) with h = 1.5f, h holds whatever the object left there.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        [DispId(0x68030029)]
        public virtual extern void set_SubjectHeight([In, Out] ref float p0);
        /// <summary>
        /// Members of a pair need not sit next to each other or in get-then-set order; the shared
        /// DispId, not the position, links a setter to its getter.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        [DispId(0x68030028)]
        public virtual extern void set_SubjectWeight([In, Out] ref float p0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        [DispId(0x68030028)]
        public virtual extern float get_SubjectWeight();
        /// <summary>
        /// The enum crosses the COM boundary as its underlying integer, so any value the COM object
        /// returns appears here even if no named member of enmACLoggingMode matches it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        [DispId(0x68030027)]
        public virtual extern enmACLoggingMode get_AcquisitionMode();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        [DispId(0x68030027)]
        public virtual extern void set_AcquisitionMode([In, Out] ref enmACLoggingMode p0);
        /// <summary>
        /// A short limits the value to the range -32768 to 32767; values beyond that cannot be
        /// expressed through this setter.
        /// </summary>
        [DispId(0x68030022)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_EpochLength([In, Out] ref short p0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        [DispId(0x68030022)]
        public virtual extern short get_EpochLength();
        /// <summary>
        /// System.DateTime is marshaled as an OLE Automation date, so precision finer than that
        /// format holds may not survive a set followed by a get.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        [DispId(0x68030020)]
        public virtual extern void set_StartTime([In, Out] ref System.DateTime p0);
        [DispId(0x68030020)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern System.DateTime get_StartTime();
        [DispId(0x6803001f)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern System.DateTime get_StartDate();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        [DispId(0x6803001f)]
        public virtual extern void set_StartDate([In, Out] ref System.DateTime p0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        [DispId(0x6803001e)]
        public virtual extern void set_BatteryDate([In, Out] ref System.DateTime p0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        [DispId(0x6803001e)]
        public virtual extern System.DateTime get_BatteryDate();
        /// <summary>
        /// The returned BSTR is turned into a managed string by the wrapper, which also frees the
        /// native copy; a null BSTR comes back as null.
        /// </summary>
        [DispId(0x6803001d)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern string get_SerialNumber();
        /// <summary>
        /// Passing null sends a null BSTR; because the parameter is also Out, the string variable
        /// may be replaced by one the COM object writes back.
        /// </summary>
        [DispId(0x6803001d)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_SerialNumber([In, MarshalAs(UnmanagedType.BStr), Out] ref string p0);
        /// <summary>
        /// A byte holds 0 to 255, so a value such as 300 cannot be passed here without an explicit
        /// cast, and that cast wraps it to 44.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        [DispId(0x6803001c)]
        public virtual extern void set_FirmwareVersion([In, Out] ref byte p0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        [DispId(0x6803001c)]
        public virtual extern byte get_FirmwareVersion();
        /// <summary>
        /// The int crosses as a 32-bit signed value, so negative counts are representable and are
        /// not rejected on the managed side.
        /// </summary>
        [DispId(0x6803001b)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_BytesUsed([In, Out] ref int p0);
        [DispId(0x6803001b)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int get_BytesUsed();
        [DispId(0x6803001a)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ActivityCalibration([In, Out] ref byte p0);
        [DispId(0x6803001a)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern byte get_ActivityCalibration();
        /// <summary>
        /// Like the other int setter, this performs no validation; whatever the COM object accepts
        /// or rejects decides the outcome, and failures surface as a COM exception through the
        /// wrapper.
        /// </summary>
        [DispId(0x68030010)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_MarkerCount([In, Out] ref int p0);
        [DispId(0x68030010)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int get_MarkerCount();
        [DispId(0x6803000e)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern string get_SubjectIdentity();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        [DispId(0x6803000e)]
        public virtual extern void set_SubjectIdentity([In, MarshalAs(UnmanagedType.BStr), Out] ref string p0);
        /// <summary>
        /// String setters all follow the same BStr by-reference pattern as set_SerialNumber,
        /// including the write-back into the caller's variable.
        /// </summary>
        [DispId(0x6803000d)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_SubjectGender([In, MarshalAs(UnmanagedType.BStr), Out] ref string p0);
        [DispId(0x6803000d)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern string get_SubjectGender();
        [DispId(0x6803000c)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern string get_SubjectGUID();
        [DispId(0x6803000c)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_SubjectGUID([In, MarshalAs(UnmanagedType.BStr), Out] ref string p0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        [DispId(0x6803000b)]
        public virtual extern void set_SubjectDOB([In, Out] ref System.DateTime p0);
        [DispId(0x6803000b)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern System.DateTime get_SubjectDOB();
        /// <summary>
        /// The MarshalAs on the return value makes the result a BSTR rather than another string
        /// format, matching the other string getters.
        /// </summary>
        [DispId(0x6803000a)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_TimeZoneAbbrev();
        [DispId(0x6803000a)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_TimeZoneAbbrev([In, MarshalAs(UnmanagedType.BStr), Out] ref string p0);
        /// <summary>
        /// bool is marshaled by default as a VARIANT_BOOL for COM, so true crosses as -1 and false
        /// as 0.
        /// </summary>
        [DispId(0x68030009)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_AutoDSTadjust([In, Out] ref bool p0);
        [DispId(0x68030009)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool get_AutoDSTadjust();
        /// <summary>
        /// The short is passed in and may be written back, so a caller reusing the variable should
        /// reread it after the call.
        /// </summary>
        [DispId(0x68030008)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_GMToffset([In, Out] ref short p0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        [DispId(0x68030008)]
        public virtual extern short get_GMToffset();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        [DispId(0x68030007)]
        public virtual extern void set_SubjectInitials([In, MarshalAs(UnmanagedType.BStr), Out] ref string p0);
        /// <summary>
        /// This last getter, like every other, reads the live value from the COM object on each
        /// call, so repeated calls can return different strings if the object changes between them.
        /// </summary>
        [DispId(0x68030007)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern string get_SubjectInitials();
    }
}
