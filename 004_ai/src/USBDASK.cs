/// <summary>
/// Declares a parameterless void callback delegate and an enum of counter setting codes.
/// </summary>
public delegate void CallbackDelegate();
internal enum USB_7250_7230_CTR
{
    UD_CTR_Filter_Disable = 0,
    UD_CTR_Filter_Enable = 1,
    UD_CTR_Reset_Rising_Edge_Counter = 2,           // Event Counter mode
    UD_CTR_Reset_Frequency_Counter = 4,             // Frequency Measure mode
    /// <summary>
    /// Shares the value zero with UD_CTR_Filter_Disable.
    /// </summary>
    UD_CTR_Polarity_Positive = 0,
    UD_CTR_Polarity_Negative = 8,
}
