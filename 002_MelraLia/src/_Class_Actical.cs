/*
 * Declares a COM-imported interface through which managed code reads and writes the properties of
 * an unmanaged object. These properties cover subject details, recording settings such as
 * acquisition mode, epoch length and start date and time, device facts such as serial number,
 * firmware version, battery date, bytes used, calibration and marker count, and time-zone
 * settings. No managed class implements it. The runtime builds each call to the COM object from
 * these declarations alone, so the member order, signatures and marshaling attributes are the
 * whole contract. Each of the twenty properties appears as a get_ and set_ method pair sharing one
 * DispId, and every setter takes its value by ref, so the COM side can write back into the
 * caller's variable.
 */
namespace MelraLia {
    using System;
    
    
    /// <summary>
    /// Because of ComImport and the Guid, an instance is obtained only by casting a COM object's
    /// runtime wrapper to this interface. That cast works only if the object answers QueryInterface
    /// for this exact GUID, so changing the GUID breaks every caller. With no
    /// InterfaceTypeAttribute the interface is treated as dual, and vtable calls bind by
    /// declaration order. Members must therefore keep their current order, including the pairs
    /// where the setter comes before the getter; new members belong after the last one.
    /// </summary>
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4304)))]
    [global::System.Runtime.InteropServices.GuidAttribute("12A8AA07-DAB7-4A5F-80EF-B440431F2E9F")]
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    public interface _Class_Actical {
        
        /// <summary>
        /// InternalCall and SpecialName mean there is no C# body: the runtime's COM interop
        /// supplies the call. C# sees plain methods here, not a property, so callers write
        /// get_SubjectHeight() rather than SubjectHeight. The DispId is shared with
        /// set_SubjectHeight below, which is how late-bound IDispatch callers find the property.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027113)]
        float get_SubjectHeight();
        
        /// <summary>
        /// The value is marshaled both in and out, so the argument must be a writable float
        /// variable, not a literal. After the call that variable holds whatever the COM object left
        /// in it, which may differ from what was passed.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027113)]
        void set_SubjectHeight([global::System.Runtime.InteropServices.In] [global::System.Runtime.InteropServices.Out] ref float value);
        
        /// <summary>
        /// Same pattern as SubjectHeight: a float returned by value under its own DispId, paired
        /// with the setter that follows.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027112)]
        float get_SubjectWeight();
        
        /// <summary>
        /// Like set_SubjectHeight, the ref float is copied in and back out, so the caller's
        /// variable may change after the call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027112)]
        void set_SubjectWeight([global::System.Runtime.InteropServices.In] [global::System.Runtime.InteropServices.Out] ref float value);
        
        /// <summary>
        /// The component's logging mode is carried as the MelraLia.enmACLoggingMode enum, so a value
        /// outside that enum is passed through unchecked.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027111)]
        MelraLia.enmACLoggingMode get_AcquisitionMode();
        
        /// <summary>
        /// The enum crosses as its underlying integer, so any integer cast to enmACLoggingMode is
        /// passed to the COM side as is. Pass the value in a variable, since it may be rewritten on
        /// return.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027111)]
        void set_AcquisitionMode([global::System.Runtime.InteropServices.In] [global::System.Runtime.InteropServices.Out] ref MelraLia.enmACLoggingMode value);
        
        /// <summary>
        /// This setter is declared before its getter, and that order is part of the vtable layout.
        /// The value is a short, so it ranges from -32768 to 32767. A larger int must be narrowed
        /// by the caller: an unchecked cast of 40000 gives 40000 - 65536 = -25536.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027106)]
        void set_EpochLength([global::System.Runtime.InteropServices.In] [global::System.Runtime.InteropServices.Out] ref short value);
        
        /// <summary>
        /// Returns the same short that set_EpochLength writes, under the shared DispId 1745027106.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027106)]
        short get_EpochLength();
        
        /// <summary>
        /// DateTime is marshaled by default as an OLE Automation date, a floating-point day count.
        /// Precision and range therefore follow that format, not the full DateTime range. Start
        /// time and start date are separate properties with separate DispIds, each carrying a full
        /// DateTime.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027104)]
        void set_StartTime([global::System.Runtime.InteropServices.In] [global::System.Runtime.InteropServices.Out] ref System.DateTime value);
        
        /// <summary>
        /// Returns a DateTime converted back from the OLE Automation date the COM object holds.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027104)]
        System.DateTime get_StartTime();
        
        /// <summary>
        /// Same marshaling as set_StartTime: by ref and as an OLE Automation date, so the caller's
        /// DateTime variable may be updated on return.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027103)]
        void set_StartDate([global::System.Runtime.InteropServices.In] [global::System.Runtime.InteropServices.Out] ref System.DateTime value);
        
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027103)]
        System.DateTime get_StartDate();
        
        /// <summary>
        /// BatteryDate is also a DateTime crossing as an OLE Automation date. Its setter comes
        /// before its getter, which the vtable order requires.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027102)]
        void set_BatteryDate([global::System.Runtime.InteropServices.In] [global::System.Runtime.InteropServices.Out] ref System.DateTime value);
        
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027102)]
        System.DateTime get_BatteryDate();
        
        /// <summary>
        /// The string crosses as a BSTR. For a ref BSTR the runtime allocates one for the call,
        /// then turns whatever the COM object leaves into a new managed string that is assigned
        /// back to the caller's variable.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027101)]
        void set_SerialNumber([global::System.Runtime.InteropServices.In] [global::System.Runtime.InteropServices.Out] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] ref string value);
        
        /// <summary>
        /// The returned BSTR is copied into a managed string and the BSTR is then freed by the
        /// interop layer, so the caller has nothing to release.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027101)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_SerialNumber();
        
        /// <summary>
        /// The value is a byte, 0 to 255. An unchecked cast of an int such as 256 wraps to 0 before
        /// it reaches the COM object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027100)]
        void set_FirmwareVersion([global::System.Runtime.InteropServices.In] [global::System.Runtime.InteropServices.Out] ref byte value);
        
        /// <summary>
        /// Returns the byte stored by set_FirmwareVersion, under the shared DispId 1745027100.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027100)]
        byte get_FirmwareVersion();
        
        /// <summary>
        /// A 32-bit signed int passed by ref. The interface itself sets no range, so any int value
        /// reaches the COM object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027099)]
        void set_BytesUsed([global::System.Runtime.InteropServices.In] [global::System.Runtime.InteropServices.Out] ref int value);
        
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027099)]
        int get_BytesUsed();
        
        /// <summary>
        /// Also a byte, so the same 0 to 255 range and wrap-around on narrowing casts apply as for
        /// FirmwareVersion.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027098)]
        void set_ActivityCalibration([global::System.Runtime.InteropServices.In] [global::System.Runtime.InteropServices.Out] ref byte value);
        
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027098)]
        byte get_ActivityCalibration();
        
        /// <summary>
        /// MarkerCount has a setter as well as a getter, so the count can be written from managed
        /// code. It is a plain int, and negative values are not rejected by this declaration.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027088)]
        void set_MarkerCount([global::System.Runtime.InteropServices.In] [global::System.Runtime.InteropServices.Out] ref int value);
        
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027088)]
        int get_MarkerCount();
        
        /// <summary>
        /// Marshaled as a BSTR by ref, like set_SerialNumber, so the caller's string variable may
        /// be replaced by the value the COM object returns.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027086)]
        void set_SubjectIdentity([global::System.Runtime.InteropServices.In] [global::System.Runtime.InteropServices.Out] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] ref string value);
        
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027086)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_SubjectIdentity();
        
        /// <summary>
        /// Gender is carried as free text in a BSTR. No enum or validation applies at this
        /// boundary.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027085)]
        void set_SubjectGender([global::System.Runtime.InteropServices.In] [global::System.Runtime.InteropServices.Out] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] ref string value);
        
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027085)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_SubjectGender();
        
        /// <summary>
        /// Although named as a GUID, the value crosses as a BSTR string, not a System.Guid. Callers
        /// must format and parse it themselves, and no GUID syntax check happens at this boundary.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027084)]
        void set_SubjectGUID([global::System.Runtime.InteropServices.In] [global::System.Runtime.InteropServices.Out] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] ref string value);
        
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027084)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_SubjectGUID();
        
        /// <summary>
        /// A DateTime by ref, marshaled as an OLE Automation date like the other date properties.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027083)]
        void set_SubjectDOB([global::System.Runtime.InteropServices.In] [global::System.Runtime.InteropServices.Out] ref System.DateTime value);
        
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027083)]
        System.DateTime get_SubjectDOB();
        
        /// <summary>
        /// A BSTR by ref. Any string, of any length, is passed through unchanged by the
        /// declaration.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027082)]
        void set_TimeZoneAbbrev([global::System.Runtime.InteropServices.In] [global::System.Runtime.InteropServices.Out] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] ref string value);
        
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027082)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_TimeZoneAbbrev();
        
        /// <summary>
        /// A bool in a COM interface method is marshaled by default as a VARIANT_BOOL. The runtime
        /// converts between that and the managed true and false in both directions of this ref
        /// parameter.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027081)]
        void set_AutoDSTadjust([global::System.Runtime.InteropServices.In] [global::System.Runtime.InteropServices.Out] ref bool value);
        
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027081)]
        bool get_AutoDSTadjust();
        
        /// <summary>
        /// A short by ref, so it ranges from -32768 to 32767. The declaration does not define the
        /// offset's units.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027080)]
        void set_GMToffset([global::System.Runtime.InteropServices.In] [global::System.Runtime.InteropServices.Out] ref short value);
        
        /// <summary>
        /// Returns the short written by set_GMToffset, under the shared DispId 1745027080.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027080)]
        short get_GMToffset();
        
        /// <summary>
        /// A BSTR by ref, like the other string setters, so the caller's variable may come back
        /// changed.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027079)]
        void set_SubjectInitials([global::System.Runtime.InteropServices.In] [global::System.Runtime.InteropServices.Out] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] ref string value);
        
        /// <summary>
        /// The last vtable slot of the interface. Anything added must go after this method so that
        /// every earlier slot keeps its position.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027079)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_SubjectInitials();
    }
}
