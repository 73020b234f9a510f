/*
 * Connects the USB-7250 program to the USBDASK driver. A single static hCard holds the card
 * number. One-line forwarders pass their arguments to USBDASK unchanged and recast its short
 * status as UD_ERR. A kernel32 WaitForSingleObject import lets callers block on an event handle.
 * Main only starts CardIDDlg, and no code in this file assigns hCard or registers a card, so the
 * forwarders work with whatever card number their callers give them.
 */
using System;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using _2401Poll;

namespace UD7250
{
    /// <summary>
    /// The driver's return code: 0 on success, negative on error.
    /// </summary>
    public enum UD_ERR : short
    {
    }

    /// <summary>
    /// The program's own module: the registered card handle, the driver calls that the dialogs
    /// make, each handed on to USBDASK, and the program's entry point.
    /// </summary>
    public static class Module1
    {
        /// <summary>
        /// hCard is a ushort, so UD_Register_Card's result has to be checked for a negative error
        /// before it is stored here; (ushort)(-1) would become 65535.
        /// </summary>
        public static ushort hCard; // handle of the registered USB-7250

        /// <summary>
        /// WaitForSingleObject returns this when the event is signaled.
        /// </summary>
        public const uint WAIT_OBJECT_0 = 0;

        /// <summary>
        /// A dwMilliseconds of 0xFFFFFFFF (INFINITE) waits with no timeout; the hEvent that
        /// UD_DI_SetCOSInterrupt32 gives out is a handle of the kind this takes.
        /// </summary>
        [DllImport("kernel32")]
        public static extern uint WaitForSingleObject(IntPtr hHandle, uint dwMilliseconds);

        /// <summary>
        /// Each forwarder only recasts the driver's short as UD_ERR, and UD_ERR names no values, so
        /// a result of -3 stays (UD_ERR)(-3) and prints as "-3". Test a result with (short)result
        /// &lt; 0 or compare it with (UD_ERR)0.
        /// </summary>
        public static UD_ERR UD_Device_Scan(out ushort ModuleNum, USBDAQ_DEVICE[] AvailModules) => (UD_ERR)USBDASK.UD_Device_Scan(out ModuleNum, AvailModules);
        // Gives back the card handle, or a negative error code.
        public static UD_ERR UD_Register_Card(ushort ModuleType, ushort CardID) => (UD_ERR)USBDASK.UD_Register_Card(ModuleType, CardID);
        public static UD_ERR UD_Release_Card(ushort CardNumber) => (UD_ERR)USBDASK.UD_Release_Card(CardNumber);

        public static UD_ERR UD_DO_WritePort(ushort CardNumber, ushort Port, uint Value) => (UD_ERR)USBDASK.UD_DO_WritePort(CardNumber, Port, Value);
        public static UD_ERR UD_DO_WriteLine(ushort CardNumber, ushort Port, ushort Line, ushort State) => (UD_ERR)USBDASK.UD_DO_WriteLine(CardNumber, Port, Line, State);
        public static UD_ERR UD_DO_ReadPort(ushort CardNumber, ushort Port, out uint Value) => (UD_ERR)USBDASK.UD_DO_ReadPort(CardNumber, Port, out Value);
        public static UD_ERR UD_DO_ReadLine(ushort CardNumber, ushort Port, ushort Line, out ushort State) => (UD_ERR)USBDASK.UD_DO_ReadLine(CardNumber, Port, Line, out State);
        public static UD_ERR UD_DO_SetInitPattern(ushort CardNumber, ushort Port, uint Pattern) => (UD_ERR)USBDASK.UD_DO_SetInitPattern(CardNumber, Port, Pattern);
        public static UD_ERR UD_DO_GetInitPattern(ushort CardNumber, ushort Port, out uint Pattern) => (UD_ERR)USBDASK.UD_DO_GetInitPattern(CardNumber, Port, out Pattern);

        public static UD_ERR UD_DI_ReadPort(ushort CardNumber, ushort Port, out uint Value) => (UD_ERR)USBDASK.UD_DI_ReadPort(CardNumber, Port, out Value);
        public static UD_ERR UD_DI_ReadLine(ushort CardNumber, ushort Port, ushort Line, out ushort State) => (UD_ERR)USBDASK.UD_DI_ReadLine(CardNumber, Port, Line, out State);
        public static UD_ERR UD_DI_Control(ushort CardNumber, ushort Port, uint FilterEnable) => (UD_ERR)USBDASK.UD_DI_Control(CardNumber, Port, FilterEnable);
        public static UD_ERR UD_DI_SetupMinPulseWidth(ushort CardNumber, ushort MinPulseWidth) => (UD_ERR)USBDASK.UD_DI_SetupMinPulseWidth(CardNumber, MinPulseWidth);
        public static UD_ERR UD_DI_SetCOSInterrupt32(ushort CardNumber, ushort Port, uint Mask, out IntPtr hEvent, bool ManualReset) => (UD_ERR)USBDASK.UD_DI_SetCOSInterrupt32(CardNumber, Port, Mask, out hEvent, ManualReset);
        public static UD_ERR UD_DI_GetCOSLatchData32(ushort CardNumber, ushort Port, out uint Latch) => (UD_ERR)USBDASK.UD_DI_GetCOSLatchData32(CardNumber, Port, out Latch);
        public static UD_ERR UD_DIO_INT_EventMessage(ushort CardNumber, short Mode, IntPtr hEvent, IntPtr windowHandle, uint message, COSCallbackDelegate callback) => (UD_ERR)USBDASK.UD_DIO_INT_EventMessage(CardNumber, Mode, hEvent, windowHandle, message, callback);

        public static UD_ERR UD_CTR_Control(ushort CardNumber, ushort Ctr, uint CtrlCode) => (UD_ERR)USBDASK.UD_CTR_Control(CardNumber, Ctr, CtrlCode);
        public static UD_ERR UD_CTR_SetupMinPulseWidth(ushort CardNumber, ushort Ctr, ushort MinPulseWidth) => (UD_ERR)USBDASK.UD_CTR_SetupMinPulseWidth(CardNumber, Ctr, MinPulseWidth);
        public static UD_ERR UD_CTR_ReadRisingEdgeCounter(ushort CardNumber, ushort Ctr, out uint Count) => (UD_ERR)USBDASK.UD_CTR_ReadRisingEdgeCounter(CardNumber, Ctr, out Count);
        public static UD_ERR UD_CTR_ReadFrequency(ushort CardNumber, ushort Ctr, out double Frequency) => (UD_ERR)USBDASK.UD_CTR_ReadFrequency(CardNumber, Ctr, out Frequency);

        /// <summary>
        /// Windows Forms needs the single-threaded apartment for its dialogs, clipboard and
        /// drag-and-drop, hence STAThread on Main.
        /// </summary>
        [STAThread]
        public static void Main()
        {
            // Application.Run blocks in the message loop until CardIDDlg closes, and the program
            // ends when Main returns.
            Application.Run(new CardIDDlg());
        }
    }
}
