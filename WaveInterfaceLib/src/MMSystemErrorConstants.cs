namespace WaveInterfaceLib
{
    
    
    /// <summary>
    /// Defines the mmsystem error constants for the WAVE control.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("D5E643E6-E5D8-11D2-AEFE-9CFFC6BA1375")]
    public enum MMSystemErrorConstants
    {
        
        /// <summary>
        /// No error.
        /// </summary>
        wifMMSysErrNoError = 0,
        
        /// <summary>
        /// Unspecified error.
        /// </summary>
        wifMMSysErrError = 1,
        
        /// <summary>
        /// Device ID out of range.
        /// </summary>
        wifMMSysErrBadDeviceID = 2,
        
        /// <summary>
        /// Driver failed enable.
        /// </summary>
        wifMMSysErrNotEnabled = 3,
        
        /// <summary>
        /// Device already allocated.
        /// </summary>
        wifMMSysErrAllocated = 4,
        
        /// <summary>
        /// Device handle is invalid.
        /// </summary>
        wifMMSysErrInvalidHandle = 5,
        
        /// <summary>
        /// No device driver present.
        /// </summary>
        wifMMSysErrNoDriver = 6,
        
        /// <summary>
        /// Memory allocation error.
        /// </summary>
        wifMMSysErrNoMem = 7,
        
        /// <summary>
        /// Function isn't supported.
        /// </summary>
        wifMMSysErrNotSupported = 8,
        
        /// <summary>
        /// Error value out of range.
        /// </summary>
        wifMMSysErrBadErrNum = 9,
        
        /// <summary>
        /// Invalid flag passed.
        /// </summary>
        wifMMSysErrInvalFlag = 10,
        
        /// <summary>
        /// Invalid parameter passed.
        /// </summary>
        wifMMSysErrInvalParam = 11,
        
        /// <summary>
        /// Handle being used simultaneously on another thread (eg callback).
        /// </summary>
        wifMMSysErrHandleBusy = 12,
        
        /// <summary>
        /// Specified alias not found.
        /// </summary>
        wifMMSysErrInvalidAlias = 13,
        
        /// <summary>
        /// Bad registry database.
        /// </summary>
        wifMMSysErrBadDB = 14,
        
        /// <summary>
        /// Registry key not found.
        /// </summary>
        wifMMSysErrKeyNotFound = 15,
        
        /// <summary>
        /// Registry read error.
        /// </summary>
        wifMMSysErrReadError = 16,
        
        /// <summary>
        /// Registry write error.
        /// </summary>
        wifMMSysErrWriteError = 17,
        
        /// <summary>
        /// Registry delete error.
        /// </summary>
        wifMMSysErrDeleteError = 18,
        
        /// <summary>
        /// Registry value not found.
        /// </summary>
        wifMMSysErrValNotFound = 19,
        
        /// <summary>
        /// Driver does not call DriverCallback.
        /// </summary>
        wifMMSysErrNoDriverCB = 20,
    }
}
