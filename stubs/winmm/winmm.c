/*
 * winmm.c - a stand-in for the Windows winmm.dll (the wave-out audio device), so that NAudio's
 * playback (WaveOutEvent) runs on Linux, where winmm.dll does not exist. It plays nothing.
 *
 * Built as libwinmm.so and placed beside the .exe, it is found by Mono when NAudio P/Invokes
 * "winmm.dll" (Mono tries libwinmm.so in the assembly's folder; no dllmap config is needed):
 *
 *     gcc -shared -fPIC -O2 -Wall -o libwinmm.so winmm.c
 *
 * How NAudio 1.10.0's WaveOutEvent uses it:
 *   - Init: waveOutOpen with CALLBACK_EVENT and the handle of an AutoResetEvent, then one
 *     waveOutPrepareHeader per buffer (2 buffers of DesiredLatency / 2 = 150 ms each).
 *   - Play: fills each buffer from the source and calls waveOutWrite; its playback thread then
 *     waits on the event for at most DesiredLatency (300 ms), and after each wait refills every
 *     buffer that is no longer WHDR_INQUEUE; when the source gives no more data it sets
 *     PlaybackState = Stopped and raises PlaybackStopped.
 *   - Stop/Dispose: waveOutReset, waveOutUnprepareHeader, waveOutClose.
 *
 * waveOutWrite marks the buffer done at once (WHDR_DONE set, WHDR_INQUEUE clear). The event it
 * was given cannot be signalled from here: under Mono, an EventWaitHandle's SafeWaitHandle is a
 * Mono-internal handle, not a Win32 event, and Mono exports no function to set it. So the playback
 * thread's wait simply times out (300 ms for 300 ms of queued audio), it finds the buffers done and
 * goes on; a sound therefore "lasts" about as long as it would on Windows, rounded up to 300 ms,
 * and then PlaybackState returns to Stopped. A CALLBACK_FUNCTION callback (NAudio's WaveOut with
 * a function callback) is called with WOM_OPEN, WOM_DONE and WOM_CLOSE as winmm would.
 */

#include <pthread.h>
#include <stdint.h>
#include <stdlib.h>
#include <string.h>

typedef uint32_t MMRESULT;

#define MMSYSERR_NOERROR     0
#define MMSYSERR_BADDEVICEID 2
#define MMSYSERR_INVALHANDLE 5
#define MMSYSERR_INVALPARAM  11
#define WAVERR_UNPREPARED    34

#define WHDR_DONE      0x00000001
#define WHDR_PREPARED  0x00000002
#define WHDR_INQUEUE   0x00000010

#define CALLBACK_TYPEMASK 0x00070000
#define CALLBACK_FUNCTION 0x00030000
#define WAVE_FORMAT_QUERY 0x00000001

#define WOM_OPEN  0x3BB
#define WOM_CLOSE 0x3BC
#define WOM_DONE  0x3BD

#define TIME_BYTES 0x0004

/* WAVEHDR as winmm lays it out (NAudio's WaveHeader class has the same fields). */
typedef struct wavehdr {
    char *lpData;
    uint32_t dwBufferLength;
    uint32_t dwBytesRecorded;
    uintptr_t dwUser;
    uint32_t dwFlags;
    uint32_t dwLoops;
    struct wavehdr *lpNext;
    uintptr_t reserved;
} WAVEHDR;

/* MMTIME: a type word, then a union whose largest member (SMPTE) is 8 bytes. */
typedef struct {
    uint32_t wType;
    union {
        uint32_t ms, sample, cb, ticks;
        uint8_t smpte[8];
    } u;
} MMTIME;

typedef void (*WAVECALLBACK)(void *hwo, uint32_t msg, uintptr_t instance, uintptr_t p1, uintptr_t p2);

/* One opened "device". The handle NAudio receives is a pointer to it; open devices are kept in a
 * list, so a handle is checked against the list and never dereferenced unless it is in it. */
typedef struct device {
    struct device *next;
    uint32_t volume;        /* low word left, high word right, 0xFFFF = full */
    int paused;
    uint64_t bytesPlayed;   /* bytes handed to waveOutWrite since open or reset */
    uint32_t callbackType;
    uintptr_t callback;
    uintptr_t instance;
} DEVICE;

static pthread_mutex_t lock = PTHREAD_MUTEX_INITIALIZER;
static DEVICE *devices = NULL;
static uint32_t defaultVolume = 0xFFFFFFFFu;

static DEVICE *dev(void *h)
{
    DEVICE *d;
    pthread_mutex_lock(&lock);
    for (d = devices; d != NULL && d != (DEVICE *)h; d = d->next)
        ;
    pthread_mutex_unlock(&lock);
    return d;
}

static void notify(DEVICE *d, uint32_t msg, uintptr_t p1)
{
    if (d->callbackType == CALLBACK_FUNCTION && d->callback != 0)
        ((WAVECALLBACK)d->callback)(d, msg, d->instance, p1, 0);
}

uint32_t waveOutGetNumDevs(void)
{
    return 1;
}

MMRESULT waveOutOpen(void **phwo, intptr_t uDeviceID, const void *pwfx, uintptr_t dwCallback,
                     uintptr_t dwInstance, uint32_t fdwOpen)
{
    (void)pwfx;
    /* Device 0 or WAVE_MAPPER (-1) only. */
    if (uDeviceID != 0 && (uint32_t)uDeviceID != 0xFFFFFFFFu)
        return MMSYSERR_BADDEVICEID;
    if (fdwOpen & WAVE_FORMAT_QUERY)
        return MMSYSERR_NOERROR;
    if (phwo == NULL)
        return MMSYSERR_INVALPARAM;

    DEVICE *d = calloc(1, sizeof *d);
    if (d == NULL)
        return 7; /* MMSYSERR_NOMEM */
    d->volume = defaultVolume;
    d->callbackType = fdwOpen & CALLBACK_TYPEMASK;
    d->callback = dwCallback;
    d->instance = dwInstance;
    pthread_mutex_lock(&lock);
    d->next = devices;
    devices = d;
    pthread_mutex_unlock(&lock);
    *phwo = d;
    notify(d, WOM_OPEN, 0);
    return MMSYSERR_NOERROR;
}

MMRESULT waveOutClose(void *hwo)
{
    DEVICE *d = dev(hwo);
    if (d == NULL)
        return MMSYSERR_INVALHANDLE;
    notify(d, WOM_CLOSE, 0);
    pthread_mutex_lock(&lock);
    for (DEVICE **pp = &devices; *pp != NULL; pp = &(*pp)->next)
        if (*pp == d) {
            *pp = d->next;
            break;
        }
    pthread_mutex_unlock(&lock);
    free(d);
    return MMSYSERR_NOERROR;
}

MMRESULT waveOutPrepareHeader(void *hwo, WAVEHDR *pwh, uint32_t cbwh)
{
    (void)cbwh;
    if (dev(hwo) == NULL)
        return MMSYSERR_INVALHANDLE;
    if (pwh == NULL)
        return MMSYSERR_INVALPARAM;
    pwh->dwFlags |= WHDR_PREPARED;
    return MMSYSERR_NOERROR;
}

MMRESULT waveOutUnprepareHeader(void *hwo, WAVEHDR *pwh, uint32_t cbwh)
{
    (void)cbwh;
    if (dev(hwo) == NULL)
        return MMSYSERR_INVALHANDLE;
    if (pwh == NULL)
        return MMSYSERR_INVALPARAM;
    pwh->dwFlags &= ~(uint32_t)(WHDR_PREPARED | WHDR_INQUEUE);
    return MMSYSERR_NOERROR;
}

MMRESULT waveOutWrite(void *hwo, WAVEHDR *pwh, uint32_t cbwh)
{
    (void)cbwh;
    DEVICE *d = dev(hwo);
    if (d == NULL)
        return MMSYSERR_INVALHANDLE;
    if (pwh == NULL)
        return MMSYSERR_INVALPARAM;
    /* The buffer is "played" at once: done, not in the queue. */
    pwh->dwFlags = (pwh->dwFlags | WHDR_DONE | WHDR_PREPARED) & ~(uint32_t)WHDR_INQUEUE;
    d->bytesPlayed += pwh->dwBufferLength;
    notify(d, WOM_DONE, (uintptr_t)pwh);
    return MMSYSERR_NOERROR;
}

MMRESULT waveOutReset(void *hwo)
{
    DEVICE *d = dev(hwo);
    if (d == NULL)
        return MMSYSERR_INVALHANDLE;
    d->paused = 0;
    d->bytesPlayed = 0;
    return MMSYSERR_NOERROR;
}

MMRESULT waveOutPause(void *hwo)
{
    DEVICE *d = dev(hwo);
    if (d == NULL)
        return MMSYSERR_INVALHANDLE;
    d->paused = 1;
    return MMSYSERR_NOERROR;
}

MMRESULT waveOutRestart(void *hwo)
{
    DEVICE *d = dev(hwo);
    if (d == NULL)
        return MMSYSERR_INVALHANDLE;
    d->paused = 0;
    return MMSYSERR_NOERROR;
}

MMRESULT waveOutGetPosition(void *hwo, MMTIME *pmmt, uint32_t cbmmt)
{
    (void)cbmmt;
    DEVICE *d = dev(hwo);
    if (d == NULL)
        return MMSYSERR_INVALHANDLE;
    if (pmmt == NULL)
        return MMSYSERR_INVALPARAM;
    memset(pmmt, 0, sizeof *pmmt);
    pmmt->wType = TIME_BYTES;
    pmmt->u.cb = (uint32_t)d->bytesPlayed;
    return MMSYSERR_NOERROR;
}

/* The handle may also be a device id (NAudio passes IntPtr.Zero before the device is open). */
MMRESULT waveOutSetVolume(void *hwo, uint32_t dwVolume)
{
    DEVICE *d = dev(hwo);
    if (d != NULL)
        d->volume = dwVolume;
    else
        defaultVolume = dwVolume;
    return MMSYSERR_NOERROR;
}

MMRESULT waveOutGetVolume(void *hwo, uint32_t *pdwVolume)
{
    if (pdwVolume == NULL)
        return MMSYSERR_INVALPARAM;
    DEVICE *d = dev(hwo);
    *pdwVolume = d != NULL ? d->volume : defaultVolume;
    return MMSYSERR_NOERROR;
}
