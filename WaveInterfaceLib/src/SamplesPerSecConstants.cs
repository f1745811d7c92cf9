namespace WaveInterfaceLib
{
    
    
    /// <summary>
    /// Declares symbolic constants for samples per second values.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("D5E643E4-E5D8-11D2-AEFE-9CFFC6BA1375")]
    public enum SamplesPerSecConstants
    {
        
        /// <summary>
        /// Sampling rate is 8.00 kHz.
        /// </summary>
        wifSPS8kHz = 8000,
        
        /// <summary>
        /// Sampling rate is 11.025 kHz.
        /// </summary>
        wifSPS11kHz = 11025,
        
        /// <summary>
        /// Sampling rate is 16.00 kHz.
        /// </summary>
        wifSPS16kHz = 16000,
        
        /// <summary>
        /// Sampling rate is 22.05 kHz.
        /// </summary>
        wifSPS22kHz = 22050,
        
        /// <summary>
        /// Sampling rate is 32.00 kHz.
        /// </summary>
        wifSPS32kHz = 32000,
        
        /// <summary>
        /// Sampling rate is 44.1 kHz (audio CD rate).
        /// </summary>
        wifSPS44kHz = 44100,
        
        /// <summary>
        /// Sampling rate is 48.00 kHz (DAT rate).
        /// </summary>
        wifSPS48kHz = 48000,
        
        /// <summary>
        /// Sampling rate is 96.00 kHz.
        /// </summary>
        wifSPS96kHz = 96000,
    }
}
