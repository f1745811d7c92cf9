/* Stand-in for winmm.dll (Windows): the wave-out calls the line monitor uses. The machine has one
   plain output device, whose volume (low word left, high word right) is kept here. */

static unsigned int volume = 0xFFFFFFFFu;

int waveOutGetNumDevs(void)
{
    return 1;
}

int waveOutGetVolume(int uDeviceID, unsigned int *lpdwVolume)
{
    *lpdwVolume = volume;
    return 0; /* MMSYSERR_NOERROR */
}

int waveOutSetVolume(int uDeviceID, unsigned int dwVolume)
{
    volume = dwVolume;
    return 0; /* MMSYSERR_NOERROR */
}
