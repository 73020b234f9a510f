''' <summary>
''' Declares a parameterless callback delegate and a two-field structure whose byte layout is fixed
''' for exchange with unmanaged code.
''' </summary>
Public Delegate Sub CallbackDelegate()

''' <summary>
''' Sequential layout with pack 1 makes the structure exactly four bytes, with wModuleType at offset
''' 0 and wCardID at offset 2 and no padding.
''' </summary>
<System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, pack:=1, charset:=System.Runtime.InteropServices.CharSet.Ansi)>
Public Structure USBDAQ_DEVICE
    <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U2)>
    Public wModuleType As UShort
    <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U2)>
    Public wCardID As UShort
End Structure
