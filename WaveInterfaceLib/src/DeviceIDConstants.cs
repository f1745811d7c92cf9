namespace WaveInterfaceLib
{
    
    
    /// <summary>
    /// Defines the ID constants for wave devices.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("D5E643E0-E5D8-11D2-AEFE-9CFFC6BA1375")]
    public enum DeviceIDConstants
    {
        
        /// <summary>
        /// The Wave Mapper device.
        /// </summary>
        wifWaveMapper = -1,
    }
}
