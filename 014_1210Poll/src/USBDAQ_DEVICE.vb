' Describes two 16-bit unsigned fields packed into a four-byte block, with no padding, for
' marshaling to unmanaged code.
Imports System.Runtime.InteropServices

<StructLayoutAttribute(LayoutKind.Sequential, Pack:=1)> _
Public Structure USBDAQ_DEVICE
    <MarshalAsAttribute(UnmanagedType.U2)> Public wModuleType As UInt16
    <MarshalAsAttribute(UnmanagedType.U2)> Public wCardID As UInt16
End Structure
