' Holds the main form's native interop state: an event handle, a shared callback delegate with its
' flag, and a Win32 wait import.
Imports System.Runtime.InteropServices

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainDlg
	Inherits System.Windows.Forms.Form

	'Required designer variable.
	Private components As System.ComponentModel.IContainer

	Private hEvent As IntPtr

	''' <summary>
	''' The value WaitForSingleObject returns when the waited object is signaled.
	''' </summary>
	Private Const WAIT_OBJECT_0 As Integer = &H0

	Private Shared COSCallbackAddr As COSCallbackDelegate

	Private Shared DoCOSCallback As Boolean

	''' <summary>
	''' SetLastError lets a failed wait's error code be read through Marshal.GetLastWin32Error.
	''' </summary>
	<DllImport("kernel32", EntryPoint:="WaitForSingleObject", SetLastError:=True)> _
	Private Shared Function WaitForSingleObject(handle As IntPtr, milliseconds As UInteger) As UInteger
	End Function
End Class
