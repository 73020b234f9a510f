/*
 * Declares counter option flags, which Program combines with bitwise OR, and a two-field device
 * record that is packed to one byte for native marshalling.
 */
using System.Runtime.InteropServices;


#region USBDASK - Control Code: UD_DAQ_... ; UD_BoardConfig_...
internal enum USB_7250_7230_CTR : int
{
   UD_CTR_Filter_Disable = 0,
   UD_CTR_Filter_Enable = 1,
   UD_CTR_Reset_Rising_Edge_Counter = 2,
   UD_CTR_Reset_Frequency_Counter = 4,
   /// <summary>
   /// Shares the value 0 with Filter_Disable, so choosing either adds no bits to the option word.
   /// </summary>
   UD_CTR_Polarity_Positive = 0,
   UD_CTR_Polarity_Negative = 8,
}
#endregion

#region CompactUSB4711A/7250/USB7230 Struct - USBDAQ_DEVICE
[StructLayout(LayoutKind.Sequential, Pack = 1)]
public struct USBDAQ_DEVICE
{
   /// <summary>
   /// With sequential layout and Pack = 1, each element is exactly 4 bytes, two ushorts and no
   /// padding.
   /// </summary>
   [MarshalAs(UnmanagedType.U2)]
   public ushort wModuleType;

   [MarshalAs(UnmanagedType.U2)]
   public ushort wCardID;
};
#endregion
