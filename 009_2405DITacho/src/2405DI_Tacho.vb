Imports System.Runtime.InteropServices

''' <summary>
''' Pack 1 and sequential order fix the layout: four bytes, type then card ID.
''' </summary>
<StructLayout(LayoutKind.Sequential, Pack:=1)>
Public Structure USBDAQ_DEVICE
    <MarshalAs(UnmanagedType.U2)>
    Dim wModuleType As System.UInt16
    <MarshalAs(UnmanagedType.U2)>
    Dim wCardID As System.UInt16
End Structure
Public Delegate Sub CallbackDelegate() 'deklaruje typ (delegát) pro referenci na funkci pro CallbackFunction
