/*
 * Declares a parameterless callback delegate and a packed struct of two 16-bit unsigned fields
 * laid out for native interop.
 */
using System;
using System.Runtime.InteropServices;

namespace C1902_AI_DBFtoFile
{
    public delegate void CallbackDelegate();

    /// <summary>
    /// Structure of USB-2400 version 1.1 devices
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 1, CharSet = CharSet.Ansi)]

    public struct USBDAQ_DEVICE
    {
        /// <summary>
        /// With Pack = 1 there is no padding, so the two fields fill exactly four bytes.
        /// </summary>
        [MarshalAs(UnmanagedType.U2)]
        public UInt16 wModuleType;

        [MarshalAs(UnmanagedType.U2)]
        public UInt16 wCardID;
    }



}
