''' <summary>
''' Declares a parameterless callback signature and a structure laid out for unmanaged interop as
''' two unsigned 16-bit values.
''' </summary>
Public Delegate Sub CallbackDelegate()

''' <summary>
''' Sequential layout with Pack 1 keeps the fields in declared order without padding, four bytes in
''' total.
''' </summary>
<Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=1)> _
Public Structure USBDAQ_DEVICE
    <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.U2)> Public wModuleType As System.UInt16
    <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.U2)> Public wCardID As System.UInt16
End Structure
