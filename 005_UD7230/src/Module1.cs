/*
 * Holds the USB-7230 card number in hCard and forwards each driver call to USBDASK, returning its
 * short status unchanged, with kernel32's WaitForSingleObject for blocking on an event.
 * Program.Main fills hCard only after a successful registration and releases that card after
 * MainDlg closes, so hCard names a registered card for as long as the form runs. hCard is the
 * file's only state, and the forwarders impose no order of calls themselves.
 */
namespace UD7230
{
    using System;
    using System.Runtime.InteropServices;
    using _2401Poll;

    /// <summary>
    /// The program's own module: the registered card handle and the driver calls that MainDlg
    /// makes, each handed on to USBDASK.
    /// </summary>
    public static class Module1
    {
        /// <summary>
        /// hCard is 0 until Program.Main stores a non-negative UD_Register_Card result in it, so it
        /// never holds a wrapped error code.
        /// </summary>
        public static ushort hCard; // handle of the registered USB-7230

        /// <summary>
        /// Program.Main passes an 8-entry AvailModules and reads only the first ModuleNum entries.
        /// </summary>
        public static short UD_Device_Scan(out ushort ModuleNum, USBDAQ_DEVICE[] AvailModules) => USBDASK.UD_Device_Scan(out ModuleNum, AvailModules);
        /// <summary>
        /// Program.Main treats a negative return as failure and casts any other value to ushort for
        /// hCard.
        /// </summary>
        public static short UD_Register_Card(ushort ModuleType, ushort CardID) => USBDASK.UD_Register_Card(ModuleType, CardID);
        public static short UD_Release_Card(ushort CardNumber) => USBDASK.UD_Release_Card(CardNumber);

        /// <summary>
        /// None of these forwarders checks or converts the status: a negative short reaches the
        /// caller as it is, and out values are whatever USBDASK set.
        /// </summary>
        public static short UD_DO_WritePort(ushort CardNumber, ushort Port, uint Value) => USBDASK.UD_DO_WritePort(CardNumber, Port, Value);
        public static short UD_DO_WriteLine(ushort CardNumber, ushort Port, ushort Line, ushort State) => USBDASK.UD_DO_WriteLine(CardNumber, Port, Line, State);
        public static short UD_DO_ReadPort(ushort CardNumber, ushort Port, out uint Value) => USBDASK.UD_DO_ReadPort(CardNumber, Port, out Value);
        public static short UD_DO_ReadLine(ushort CardNumber, ushort Port, ushort Line, out ushort State) => USBDASK.UD_DO_ReadLine(CardNumber, Port, Line, out State);
        public static short UD_DO_SetInitPattern(ushort CardNumber, ushort Port, uint Pattern) => USBDASK.UD_DO_SetInitPattern(CardNumber, Port, Pattern);
        public static short UD_DO_GetInitPattern(ushort CardNumber, ushort Port, out uint Pattern) => USBDASK.UD_DO_GetInitPattern(CardNumber, Port, out Pattern);

        public static short UD_DI_ReadPort(ushort CardNumber, ushort Port, out uint Value) => USBDASK.UD_DI_ReadPort(CardNumber, Port, out Value);
        public static short UD_DI_ReadLine(ushort CardNumber, ushort Port, ushort Line, out ushort State) => USBDASK.UD_DI_ReadLine(CardNumber, Port, Line, out State);
        public static short UD_DI_Control(ushort CardNumber, ushort Port, uint FilterEnable) => USBDASK.UD_DI_Control(CardNumber, Port, FilterEnable);
        public static short UD_DI_SetupMinPulseWidth(ushort CardNumber, ushort MinPulseWidth) => USBDASK.UD_DI_SetupMinPulseWidth(CardNumber, MinPulseWidth);
        /// <summary>
        /// The hEvent given out here is the kind of handle to pass to WaitForSingleObject below.
        /// </summary>
        public static short UD_DI_SetCOSInterrupt32(ushort CardNumber, ushort Port, uint Mask, out IntPtr hEvent, bool ManualReset) => USBDASK.UD_DI_SetCOSInterrupt32(CardNumber, Port, Mask, out hEvent, ManualReset);
        public static short UD_DI_GetCOSLatchData32(ushort CardNumber, ushort Port, out uint Latch) => USBDASK.UD_DI_GetCOSLatchData32(CardNumber, Port, out Latch);
        /// <summary>
        /// callback has the parameterless COSCallbackDelegate type declared in UD7230.cs.
        /// </summary>
        public static short UD_DIO_INT_EventMessage(ushort CardNumber, short Mode, IntPtr hEvent, IntPtr windowHandle, uint message, COSCallbackDelegate callback) => USBDASK.UD_DIO_INT_EventMessage(CardNumber, Mode, hEvent, windowHandle, message, callback);

        public static short UD_CTR_Control(ushort CardNumber, ushort Ctr, uint CtrlCode) => USBDASK.UD_CTR_Control(CardNumber, Ctr, CtrlCode);
        public static short UD_CTR_SetupMinPulseWidth(ushort CardNumber, ushort Ctr, ushort MinPulseWidth) => USBDASK.UD_CTR_SetupMinPulseWidth(CardNumber, Ctr, MinPulseWidth);
        public static short UD_CTR_ReadRisingEdgeCounter(ushort CardNumber, ushort Ctr, out uint Count) => USBDASK.UD_CTR_ReadRisingEdgeCounter(CardNumber, Ctr, out Count);
        public static short UD_CTR_ReadFrequency(ushort CardNumber, ushort Ctr, out double Frequency) => USBDASK.UD_CTR_ReadFrequency(CardNumber, Ctr, out Frequency);

        // Returns 0 once the event is set, 0x102 when it is not.
        [DllImport("kernel32")]
        public static extern uint WaitForSingleObject(IntPtr hHandle, uint dwMilliseconds);
    }
}
