' Defines a four-byte structure and a parameterless callback delegate for calling native code.
Imports System
Imports System.Runtime.InteropServices

''' <summary>
''' Pack:=1 lays out both UInt16 fields in declared order with no padding.
''' </summary>
<StructLayout(LayoutKind.Sequential, Pack:=1)>
Public Structure USBDAQ_DEVICE
    <MarshalAs(UnmanagedType.U2)>
    Public wModuleType As UInt16
    <MarshalAs(UnmanagedType.U2)>
    Public wCardID As UInt16
End Structure


Public Delegate Sub CallbackDelegate()
