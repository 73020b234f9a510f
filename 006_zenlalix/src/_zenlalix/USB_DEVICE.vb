' Declares a parameterless callback delegate and a two-field structure whose memory layout is
' fixed for exchange with unmanaged code.
Imports System
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports System.Math

Namespace _zenlalix
Public Delegate Sub CallbackDelegate()
    ''' <summary>
    ''' Sequential layout with one-byte packing places both 16-bit fields back to back, so the
    ''' native structure is four bytes.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Public Structure USBDAQ_DEVICE
        <MarshalAsAttribute(UnmanagedType.U2)>
        Public wModuleType As UInt16
        <MarshalAsAttribute(UnmanagedType.U2)>
        Public wCardID As UInt16
    End Structure

End Namespace
