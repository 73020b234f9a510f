/*
 * Declares native-interop types: a packed two-field device identifier and counter option values
 * that each occupy a separate bit.
 */
using System;
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace _2401Poll {
    /// <summary>
    /// Pack = 1 with two U2 fields gives a 4-byte layout with no padding.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 1)]
    public struct USBDAQ_DEVICE {

        [MarshalAs(UnmanagedType.U2)]
        public UInt16 wModuleType;

        [MarshalAs(UnmanagedType.U2)]
        public UInt16 wCardID;
    };

    enum USB_7250_7230_CTR {
        UD_CTR_Filter_Disable = 0x0,
        UD_CTR_Filter_Enable = 0x1,
        UD_CTR_Reset_Rising_Edge_Counter = 0x2,
        UD_CTR_Reset_Frequency_Counter = 0x4,
        /// <summary>
        /// Zero values mean the bit is clear, so Disable and Positive are the defaults.
        /// </summary>
        UD_CTR_Polarity_Positive = 0x0,
        UD_CTR_Polarity_Negative = 0x8
    };
}
