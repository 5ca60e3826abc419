/*
 * Declares a dual COM interface holding a subject's height and weight as single-precision float
 * properties. Each get/set pair shares one DispId and setters take the value by reference.
 * Declaration order fixes the vtable slots, so the members must not be reordered.
 */
namespace MelraLia
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    [Guid("531A697E-6356-41E9-B8F0-39EAD6985867")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
    [ComImport]
    public interface _Class_Subject
    {
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68040001)]
        float get_Height();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68040001)]
        void set_Height([In, Out] ref float p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68040000)]
        float get_Weight();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68040000)]
        void set_Weight([In, Out] ref float p0);
    }
}
