namespace WaveInterfaceLib
{
    
    
    /// <summary>
    /// Declares symbolic constants for bits per sample values.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("D5E643E3-E5D8-11D2-AEFE-9CFFC6BA1375")]
    public enum BitsPerSampleConstants
    {
        
        /// <summary>
        /// Sample is 8-bit PCM.
        /// </summary>
        wifBPS8Bit = 8,
        
        /// <summary>
        /// Sample is 16-bit PCM.
        /// </summary>
        wifBPS16Bit = 16,
    }
}
