/* Stand-in for LineMoni.dll (Windows): the line monitor's player. Play opens the plain output
   device, SetWaveData plays one 4096-byte u-law block into it, Stop closes it. The device appends
   what it plays to the file named by the environment variable WAVE_OUT_FILE; with none set the
   sound goes nowhere. */
#include <pthread.h>
#include <stdio.h>
#include <stdlib.h>

#define BLOCK 4096

static pthread_mutex_t lock = PTHREAD_MUTEX_INITIALIZER;
static int open_handle;      /* 0 while closed */
static int next_handle;
static FILE *out;

int Play(void)
{
    const char *path = getenv("WAVE_OUT_FILE");
    int ok = 1;

    pthread_mutex_lock(&lock);
    if (!open_handle) {
        out = (path && *path) ? fopen(path, "ab") : NULL;
        if (path && *path && !out)
            ok = 0;
        else
            open_handle = ++next_handle;
    }
    pthread_mutex_unlock(&lock);
    return ok;
}

void Stop(void)
{
    pthread_mutex_lock(&lock);
    if (out)
        fclose(out);
    out = NULL;
    open_handle = 0;
    pthread_mutex_unlock(&lock);
}

int WaveOutHandle(void)
{
    return open_handle;
}

int IsOpen(void)
{
    return open_handle != 0;
}

void SetWaveData(const unsigned char *VoiceData)
{
    pthread_mutex_lock(&lock);
    if (out) {
        fwrite(VoiceData, 1, BLOCK, out);
        fflush(out);
    }
    pthread_mutex_unlock(&lock);
}
