namespace WaveInterfaceLib
{
    
    
    /// <summary>
    /// Declares symbolic constants for wave unit values.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("D5E643E1-E5D8-11D2-AEFE-9CFFC6BA1375")]
    public enum TimeFormatConstants
    {
        
        /// <summary>
        /// Use millisecond unit.
        /// </summary>
        wifTimeMilliseconds = 1,
        
        /// <summary>
        /// Use sample unit.
        /// </summary>
        wifTimeSamples = 2,
        
        /// <summary>
        /// Use byte unit.
        /// </summary>
        wifTimeBytes = 4,
    }
}
