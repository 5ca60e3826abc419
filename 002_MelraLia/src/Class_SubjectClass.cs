/*
 * Exposes a creatable COM object with Height and Weight as float properties, whose reads and
 * writes the runtime forwards to that object. Class_MainClass takes it through its Class_Subject
 * interface.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace MelraLia
{
    [ComImport]
    [Guid("53D98226-6196-4678-A29A-46A00E217455")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public partial class Class_SubjectClass : Class_Subject
    {
        [DispId(1745027073)]
        public virtual extern float Height { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In, Out] set; }
        [DispId(1745027072)]
        public virtual extern float Weight { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In, Out] set; }
    }
}
