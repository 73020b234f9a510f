' Declares a parameterless callback delegate and a two-field structure laid out for passing device
' identifiers to unmanaged code.
Imports System.Runtime.InteropServices

'### Callback Function ###
Public Delegate Sub CallbackDelegate()

''' <summary>
''' Sequential layout with Pack 1 places the two 16-bit fields back to back, four bytes in total.
''' </summary>
<StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack:=1, CharSet:=Runtime.InteropServices.CharSet.Ansi)> _
Public Structure USBDAQ_DEVICE
    <MarshalAs(System.Runtime.InteropServices.UnmanagedType.U2)> _
    Public wModuleType As UInt16
    <MarshalAs(System.Runtime.InteropServices.UnmanagedType.U2)> _
    Public wCardID As UInt16
End Structure
