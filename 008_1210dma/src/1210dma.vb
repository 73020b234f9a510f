' Declares a sequential native-layout record of two unsigned 16-bit values and a parameterless
' callback delegate.
Imports System.Runtime.InteropServices

<StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi, Pack:=1)> _
Public Structure USBDAQ_DEVICE
    <MarshalAs(UnmanagedType.U2)> Public wModuleType As UInt16
    <MarshalAs(UnmanagedType.U2)> Public wCardID As UInt16
End Structure

Public Delegate Sub CallbackDelegate()
