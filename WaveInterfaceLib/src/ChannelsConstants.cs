namespace WaveInterfaceLib
{
    
    
    /// <summary>
    /// Declares symbolic constants for channel values.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("D5E643E2-E5D8-11D2-AEFE-9CFFC6BA1375")]
    public enum ChannelsConstants
    {
        
        /// <summary>
        /// Mono.
        /// </summary>
        wifMono = 1,
        
        /// <summary>
        /// Stereo.
        /// </summary>
        wifStereo = 2,
    }
}
