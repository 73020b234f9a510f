/*
 * Gives the 8-byte native exception_ptr layout managed Destroy and Copy helpers. Each helper
 * passes its raw pointers straight to the matching Module1 routine.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using UD7250;


namespace std
{
    [StructLayout(LayoutKind.Sequential, Size = 8)]
    [NativeCppClass]
    internal struct exception_ptr
    {
        [SpecialName]
        public unsafe static void Destroy(exception_ptr* target)
            => Module1.__ExceptionPtrDestroy((void*)target);

        [SpecialName]
        public unsafe static void Copy(exception_ptr* target, exception_ptr* source)
            => Module1.__ExceptionPtrCopy((void*)target, (void*)source);
    }
}
