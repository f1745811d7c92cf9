namespace WaveInterfaceLib
{
    
    
    /// <summary>
    /// Defines the error constants for the WAVE control.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("D5E643E5-E5D8-11D2-AEFE-9CFFC6BA1375")]
    public enum ErrorConstants
    {
        
        /// <summary>
        /// The device is already open.
        /// </summary>
        wifErrDeviceAlreadyOpen = 10001,
        
        /// <summary>
        /// Cannot open the device.
        /// </summary>
        wifErrCannotOpenDevice = 10002,
        
        /// <summary>
        /// The device must be open.
        /// </summary>
        wifErrDeviceMustBeOpen = 10003,
        
        /// <summary>
        /// The property may not be set if the device is open.
        /// </summary>
        wifErrSetNotPermittedIfOpen = 10004,
        
        /// <summary>
        /// The device must not be open.
        /// </summary>
        wifErrDeviceMustNotBeOpen = 10005,
        
        /// <summary>
        /// The buffer index ranges passed is not valid.
        /// </summary>
        wifErrInvalidBufferIndex = 10006,
        
        /// <summary>
        /// Method failed because the buffer(s) is busy.
        /// </summary>
        wifErrBufferIsBusy = 10007,
        
        /// <summary>
        /// Function failed because the control has no buffer object.
        /// </summary>
        wifErrNoBuffer = 10008,
        
        /// <summary>
        /// Method failed because the device is not busy.
        /// </summary>
        wifErrDeviceMustBeBusy = 10009,
        
        /// <summary>
        /// The property may not be set if the device is busy.
        /// </summary>
        wifErrSetNotPermittedIfBusy = 10010,
        
        /// <summary>
        /// The method failed because the device is busy.
        /// </summary>
        wifErrDeviceMustNotBeBusy = 10011,
        
        /// <summary>
        /// Method is not supported on platform.
        /// </summary>
        wifErrNotSupported = 10012,
        
        /// <summary>
        /// Device is not installed.
        /// </summary>
        wifErrDeviceNotInstalled = 10013,
        
        /// <summary>
        /// Method failed because of an MMSystem error.
        /// </summary>
        wifErrMMSysError = 10014,
        
        /// <summary>
        /// Method failed because the passed array was null or zero sized.
        /// </summary>
        wifErrArrayMustNotBeNull = 10015,
        
        /// <summary>
        /// Method failed because an invalid argument is passed.
        /// </summary>
        wifErrInvalidArgument = 10016,
    }
}
