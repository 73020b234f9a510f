Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices

#Region "2401dma namespace"
'----------------------------------------------------------------
'Device Infomation Struct
'(Refer To DAQ module Type For Detail)
'----------------------------------------------------------------
<StructLayout(LayoutKind.Sequential, Pack:=1)> _
Public Structure USBDAQ_DEVICE
    ''' <summary>
    ''' With Pack 1 the record is 4 bytes and this sits at offset 0, so field order and types
    ''' must not change.
    ''' </summary>
    <MarshalAs(UnmanagedType.U2)> _
    Public wModuleType As UInt16
    ''' <summary>
    ''' Sits at byte offset 2 as an unsigned 16-bit value.
    ''' </summary>
    <MarshalAs(UnmanagedType.U2)> _
    Public wCardID As UInt16
End Structure

'----------------------------------------------------------------
'A Callback Function Delegate
'----------------------------------------------------------------
Public Delegate Sub CallbackDelegate()
#End Region
