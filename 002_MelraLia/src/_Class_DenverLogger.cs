/*
 * Describes a dual COM interface that exposes a logger's settings and subject details as pairs of
 * property accessors, plus one reset method. Each get and set share a single DispId, so late-bound
 * callers address a property by that number. Early-bound calls go through vtable slots fixed by
 * declaration order. Setters take their value by reference, as a by-reference property put does,
 * so callers must pass a variable rather than a literal.
 */
namespace MelraLia
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    /// <summary>
    /// No InterfaceType attribute is given, so the interface is dual by default and the order of
    /// declarations below must stay as it is; reordering, inserting or removing a member shifts
    /// every later vtable slot and makes calls reach the wrong native method.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
    [Guid("F2CDCA99-580A-41E0-B710-2CCFCE9743AF")]
    [ComImport]
    public interface _Class_DenverLogger
    {
        /// <summary>
        /// Enum values cross the boundary as their underlying integers, so a value the enum type
        /// does not define still passes through unchanged.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68040055)]
        enmDenverLoggingMode get_AcquisitionMode();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68040055)]
        void set_AcquisitionMode([In, Out] ref enmDenverLoggingMode p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68040054)]
        float get_SubjectHeight();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68040054)]
        void set_SubjectHeight([In, Out] ref float p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68040053)]
        float get_SubjectWeight();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68040053)]
        void set_SubjectWeight([In, Out] ref float p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6804004C)]
        enmDeviceType get_DeviceType();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6804004C)]
        void set_DeviceType([In, Out] ref enmDeviceType p0);
        /// <summary>
        /// This pair lists the setter before the getter, unlike most others; that order is part of
        /// the vtable layout and must be kept.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68040047)]
        void set_EpochLength([In, Out] ref short p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68040047)]
        short get_EpochLength();
        /// <summary>
        /// DateTime values are marshalled as OLE Automation DATE values, a floating-point day
        /// count, so their precision follows that format and not DateTime ticks.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68040046)]
        void set_StartTimeGMT([In, Out] ref DateTime p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68040046)]
        DateTime get_StartTimeGMT();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68040044)]
        void set_EndTimeGMT([In, Out] ref DateTime p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68040044)]
        DateTime get_EndTimeGMT();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68040041)]
        int get_GMToffset();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68040041)]
        void set_GMToffset([In, Out] ref int p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6804003D)]
        void set_BatteryDate([In, Out] ref DateTime p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6804003D)]
        DateTime get_BatteryDate();
        /// <summary>
        /// String properties marshal as BSTR in both directions; for the getter, the runtime copies
        /// the returned BSTR into a managed string and frees the native one.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6804002F)]
        void set_SubjectIdentity([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6804002F)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_SubjectIdentity();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6804002E)]
        void set_SubjectGender([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6804002E)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_SubjectGender();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6804002D)]
        void set_SubjectGUID([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6804002D)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_SubjectGUID();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6804002C)]
        void set_SubjectDOB([In, Out] ref DateTime p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6804002C)]
        DateTime get_SubjectDOB();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6804002B)]
        void set_SubjectInitials([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6804002B)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_SubjectInitials();
        /// <summary>
        /// Because the setter's string is an in/out reference, any change the server makes to it
        /// during the put is copied back into the caller's variable.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6804002A)]
        void set_EncodedSetup([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6804002A)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_EncodedSetup();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68040029)]
        void set_TZstandardAbbrev([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68040029)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_TZstandardAbbrev();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68040028)]
        void set_TZdaylightAbbrev([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68040028)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_TZdaylightAbbrev();
        /// <summary>
        /// A bool in a COM interface method marshals as VARIANT_BOOL by default, so true crosses as
        /// -1 and false as 0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68040027)]
        void set_AutoDSTadjust([In, Out] ref bool p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68040027)]
        bool get_AutoDSTadjust();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68040024)]
        enmTimeFormat get_TimeFormat();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68040024)]
        void set_TimeFormat([In, Out] ref enmTimeFormat p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68040023)]
        enmDateFormat get_DateFormat();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68040023)]
        void set_DateFormat([In, Out] ref enmDateFormat p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6804001B)]
        enmDataAvailable get_DataAvailable();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6804001B)]
        void set_DataAvailable([In, Out] ref enmDataAvailable p0);
        /// <summary>
        /// ScoreMin and ScoreMax are bytes, so each holds 0 to 255; nothing in this declaration
        /// makes ScoreMin stay below ScoreMax.
        /// </summary>
        [DispId(0x68040014)]
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_ScoreMin([In, Out] ref byte p0);
        [DispId(0x68040014)]
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        byte get_ScoreMin();
        [DispId(0x68040013)]
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_ScoreMax([In, Out] ref byte p0);
        [DispId(0x68040013)]
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        byte get_ScoreMax();
        /// <summary>
        /// This is the only plain method in the interface, and its DispId comes from the 0x6003
        /// range instead of the accessors' 0x6804 range; as the last declaration, it must keep that
        /// position to keep its vtable slot.
        /// </summary>
        [DispId(0x600300A2)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void subDenverConfigCRCreset();
    }
}
