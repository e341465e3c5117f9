/*
 * Stand-in for the sound input (waveIn) functions of the Windows winmm.dll,
 * as used by NAudio 1.10's WaveIn, so that the program runs under Mono on
 * Linux. There is no real sound device behind it.
 *
 * Build it as libwinmm.so beside the program's exe, where Mono finds it for
 * DllImport("winmm.dll"):
 *   gcc -shared -fPIC -O2 -o libwinmm.so winmm.c -lX11 -lpthread
 *
 * Environment:
 *   WINMM_DEVICES  number of input devices reported (2 when unset; 0 is allowed).
 *   WINMM_INPUT    raw 16-bit little-endian mono file whose samples are
 *                  "recorded", looping at end of file. Silence when unset or
 *                  when the file can't be opened.
 *
 * NAudio's WaveIn opens the device with CALLBACK_WINDOW and expects
 * MM_WIM_DATA posted to its window with lParam = WAVEHDR*. Mono's X11 driver
 * turns an X ClientMessage of type _SWF_PostMessageAtom (data.l = hwnd,
 * message, wParam, lParam) into such a posted message, so a worker thread
 * sends one, on its own X connection, each time a buffer has been filled:
 * one buffer per buffer length of real time. The values cross the X server as
 * 32 bits, so the header handed over is a copy of the caller's that lies below
 * 2 GiB; the caller's own header gets the byte count and flags as well.
 */

#include <pthread.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/mman.h>
#include <time.h>
#include <X11/Xlib.h>

#ifndef MAP_32BIT
#define MAP_32BIT 0
#endif

typedef uint32_t MMRESULT;

#define MMSYSERR_NOERROR      0
#define MMSYSERR_ERROR        1
#define MMSYSERR_BADDEVICEID  2
#define MMSYSERR_INVALHANDLE  5
#define MMSYSERR_NOMEM        7
#define MMSYSERR_NOTSUPPORTED 8
#define WAVERR_BADFORMAT      32
#define WAVERR_STILLPLAYING   33
#define WAVERR_UNPREPARED     34

#define WAVE_FORMAT_PCM       1
#define WAVE_FORMAT_QUERY     0x00001
#define CALLBACK_TYPEMASK     0x70000
#define CALLBACK_WINDOW       0x10000

#define WHDR_DONE     0x01
#define WHDR_PREPARED 0x02
#define WHDR_INQUEUE  0x10

#define MM_WIM_DATA   0x3C0

#define RING_SIZE     1024   /* header copies handed over before one is reused */

#pragma pack(push, 2)
typedef struct {
    uint16_t wFormatTag;
    uint16_t nChannels;
    uint32_t nSamplesPerSec;
    uint32_t nAvgBytesPerSec;
    uint16_t nBlockAlign;
    uint16_t wBitsPerSample;
    uint16_t cbSize;
} WAVEFORMATEX;
#pragma pack(pop)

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

/* WAVEINCAPS2A: what NAudio's WaveInCapabilities marshals to (96 bytes). */
typedef struct {
    uint16_t wMid;
    uint16_t wPid;
    uint32_t vDriverVersion;
    char szPname[32];
    uint32_t dwFormats;
    uint16_t wChannels;
    uint16_t wReserved1;
    unsigned char ManufacturerGuid[16];
    unsigned char ProductGuid[16];
    unsigned char NameGuid[16];
} WAVEINCAPS;

/* An open device; its address is the HWAVEIN handle. */
typedef struct {
    pthread_mutex_t lock;
    pthread_cond_t wake;
    pthread_t thread;
    Display *display;
    Atom post_atom;
    Window window;
    uint32_t bytes_per_sec;
    int channels;
    FILE *input;
    WAVEHDR *queue;           /* buffers added and not yet filled, linked by lpNext */
    int started;
    int quit;
    struct timespec next;     /* when the buffer now being filled began */
} WaveIn;

static pthread_mutex_t ring_lock = PTHREAD_MUTEX_INITIALIZER;
static WAVEHDR *ring;
static unsigned ring_next;

static unsigned device_count(void)
{
    const char *value = getenv("WINMM_DEVICES");
    int count = value && *value ? atoi(value) : 2;
    return count > 0 ? (unsigned)count : 0;
}

static void timespec_add_ns(struct timespec *t, long long ns)
{
    ns += t->tv_nsec;
    t->tv_sec += ns / 1000000000;
    t->tv_nsec = ns % 1000000000;
}

static int timespec_before(const struct timespec *a, const struct timespec *b)
{
    return a->tv_sec < b->tv_sec || (a->tv_sec == b->tv_sec && a->tv_nsec < b->tv_nsec);
}

/* Maps the ring of header copies below 2 GiB, once. */
static int ring_map(void)
{
    int ok;

    pthread_mutex_lock(&ring_lock);
    if (!ring) {
        void *p = mmap((void *)0x10000000, RING_SIZE * sizeof(WAVEHDR), PROT_READ | PROT_WRITE,
                       MAP_PRIVATE | MAP_ANONYMOUS | MAP_32BIT, -1, 0);
        if (p != MAP_FAILED && (uintptr_t)p + RING_SIZE * sizeof(WAVEHDR) <= 0x80000000u)
            ring = p;
        else if (p != MAP_FAILED)
            munmap(p, RING_SIZE * sizeof(WAVEHDR));
    }
    ok = ring != NULL;
    pthread_mutex_unlock(&ring_lock);
    return ok;
}

/* Returns a copy of the header that lies below 2 GiB. Copies are never freed,
   since a posted message may still be read after the device is closed. */
static WAVEHDR *ring_copy(const WAVEHDR *header)
{
    WAVEHDR *copy;

    pthread_mutex_lock(&ring_lock);
    copy = &ring[ring_next];
    ring_next = (ring_next + 1) % RING_SIZE;
    *copy = *header;
    pthread_mutex_unlock(&ring_lock);
    return copy;
}

static int16_t read_sample(FILE *input)
{
    unsigned char b[2];

    if (!input)
        return 0;
    if (fread(b, 1, 2, input) < 2) {
        rewind(input);
        if (fread(b, 1, 2, input) < 2)
            return 0;
    }
    return (int16_t)(b[0] | b[1] << 8);
}

/* Fills the buffer with whole frames of 16-bit samples, the same on every channel. */
static void fill(WaveIn *w, WAVEHDR *header)
{
    uint32_t frames = header->dwBufferLength / (2 * w->channels);
    int16_t *out = (int16_t *)header->lpData;

    for (uint32_t i = 0; i < frames; i++) {
        int16_t sample = read_sample(w->input);
        for (int c = 0; c < w->channels; c++)
            *out++ = sample;
    }
    header->dwBytesRecorded = frames * 2 * w->channels;
}

static void post_data(WaveIn *w, WAVEHDR *copy)
{
    XEvent event;

    memset(&event, 0, sizeof event);
    event.xclient.type = ClientMessage;
    event.xclient.window = w->window;
    event.xclient.message_type = w->post_atom;
    event.xclient.format = 32;
    event.xclient.data.l[0] = (long)w->window;
    event.xclient.data.l[1] = MM_WIM_DATA;
    event.xclient.data.l[2] = 0;
    event.xclient.data.l[3] = (long)(uintptr_t)copy;
    XSendEvent(w->display, w->window, False, NoEventMask, &event);
    XFlush(w->display);
}

/* Hands over the first queued buffer each time its length of real time has passed. */
static void *worker(void *arg)
{
    WaveIn *w = arg;
    struct timespec now, due;

    pthread_mutex_lock(&w->lock);
    while (!w->quit) {
        if (!w->started || !w->queue) {
            /* After a pause, the next buffer starts filling when it ends. */
            pthread_cond_wait(&w->wake, &w->lock);
            clock_gettime(CLOCK_MONOTONIC, &w->next);
            continue;
        }
        WAVEHDR *header = w->queue;
        due = w->next;
        timespec_add_ns(&due, header->dwBufferLength * 1000000000LL / w->bytes_per_sec);
        clock_gettime(CLOCK_MONOTONIC, &now);
        if (timespec_before(&now, &due)) {
            pthread_cond_timedwait(&w->wake, &w->lock, &due);
            continue;
        }
        w->queue = header->lpNext;
        w->next = due;
        fill(w, header);
        header->dwFlags = (header->dwFlags & ~WHDR_INQUEUE) | WHDR_DONE;
        WAVEHDR *copy = ring_copy(header);
        pthread_mutex_unlock(&w->lock);
        post_data(w, copy);
        pthread_mutex_lock(&w->lock);
    }
    pthread_mutex_unlock(&w->lock);
    return NULL;
}

unsigned waveInGetNumDevs(void)
{
    return device_count();
}

MMRESULT waveInGetDevCaps(uintptr_t device, WAVEINCAPS *caps, unsigned size)
{
    WAVEINCAPS c;

    if (device >= device_count())
        return MMSYSERR_BADDEVICEID;
    memset(&c, 0, sizeof c);
    c.vDriverVersion = 0x0100;
    snprintf(c.szPname, sizeof c.szPname, "Stand-in Microphone %u", (unsigned)device + 1);
    c.dwFormats = 0x000CCCCC;   /* the 16-bit WAVE_FORMAT_* rates, mono and stereo */
    c.wChannels = 1;
    memcpy(caps, &c, size < sizeof c ? size : sizeof c);
    return MMSYSERR_NOERROR;
}

MMRESULT waveInOpen(WaveIn **handle, uintptr_t device, const WAVEFORMATEX *format,
                    uintptr_t callback, uintptr_t instance, uint32_t flags)
{
    WaveIn *w;
    pthread_condattr_t attr;
    const char *path = getenv("WINMM_INPUT");

    (void)instance;
    if (device >= device_count())
        return MMSYSERR_BADDEVICEID;
    if (format->wFormatTag != WAVE_FORMAT_PCM || format->wBitsPerSample != 16
        || format->nChannels == 0 || format->nAvgBytesPerSec == 0)
        return WAVERR_BADFORMAT;
    if (flags & WAVE_FORMAT_QUERY)
        return MMSYSERR_NOERROR;
    if ((flags & CALLBACK_TYPEMASK) != CALLBACK_WINDOW)
        return MMSYSERR_NOTSUPPORTED;
    if (!ring_map())
        return MMSYSERR_NOMEM;

    w = calloc(1, sizeof *w);
    if (!w)
        return MMSYSERR_NOMEM;
    w->display = XOpenDisplay(NULL);
    if (!w->display) {
        free(w);
        return MMSYSERR_ERROR;
    }
    w->post_atom = XInternAtom(w->display, "_SWF_PostMessageAtom", False);
    w->window = (Window)callback;
    w->bytes_per_sec = format->nAvgBytesPerSec;
    w->channels = format->nChannels;
    w->input = path ? fopen(path, "rb") : NULL;

    pthread_mutex_init(&w->lock, NULL);
    pthread_condattr_init(&attr);
    pthread_condattr_setclock(&attr, CLOCK_MONOTONIC);
    pthread_cond_init(&w->wake, &attr);
    pthread_condattr_destroy(&attr);
    if (pthread_create(&w->thread, NULL, worker, w) != 0) {
        if (w->input)
            fclose(w->input);
        XCloseDisplay(w->display);
        free(w);
        return MMSYSERR_NOMEM;
    }
    *handle = w;
    return MMSYSERR_NOERROR;
}

MMRESULT waveInPrepareHeader(WaveIn *w, WAVEHDR *header, unsigned size)
{
    (void)size;
    if (!w)
        return MMSYSERR_INVALHANDLE;
    pthread_mutex_lock(&w->lock);
    header->dwFlags |= WHDR_PREPARED;
    pthread_mutex_unlock(&w->lock);
    return MMSYSERR_NOERROR;
}

MMRESULT waveInUnprepareHeader(WaveIn *w, WAVEHDR *header, unsigned size)
{
    MMRESULT result = MMSYSERR_NOERROR;

    (void)size;
    if (!w)
        return MMSYSERR_INVALHANDLE;
    pthread_mutex_lock(&w->lock);
    if (header->dwFlags & WHDR_INQUEUE)
        result = WAVERR_STILLPLAYING;
    else
        header->dwFlags &= ~WHDR_PREPARED;
    pthread_mutex_unlock(&w->lock);
    return result;
}

MMRESULT waveInAddBuffer(WaveIn *w, WAVEHDR *header, unsigned size)
{
    WAVEHDR **tail;

    (void)size;
    if (!w)
        return MMSYSERR_INVALHANDLE;
    pthread_mutex_lock(&w->lock);
    if (!(header->dwFlags & WHDR_PREPARED)) {
        pthread_mutex_unlock(&w->lock);
        return WAVERR_UNPREPARED;
    }
    header->dwFlags = (header->dwFlags & ~WHDR_DONE) | WHDR_INQUEUE;
    header->dwBytesRecorded = 0;
    header->lpNext = NULL;
    for (tail = &w->queue; *tail; tail = &(*tail)->lpNext)
        ;
    *tail = header;
    pthread_cond_signal(&w->wake);
    pthread_mutex_unlock(&w->lock);
    return MMSYSERR_NOERROR;
}

static MMRESULT set_started(WaveIn *w, int started)
{
    if (!w)
        return MMSYSERR_INVALHANDLE;
    pthread_mutex_lock(&w->lock);
    w->started = started;
    clock_gettime(CLOCK_MONOTONIC, &w->next);   /* the worker may not be waiting yet */
    pthread_cond_signal(&w->wake);
    pthread_mutex_unlock(&w->lock);
    return MMSYSERR_NOERROR;
}

MMRESULT waveInStart(WaveIn *w)
{
    return set_started(w, 1);
}

MMRESULT waveInStop(WaveIn *w)
{
    return set_started(w, 0);
}

/* Stops and marks every queued buffer done and empty. NAudio ignores the
   MM_WIM_DATA messages Windows would post for them, so none are sent. */
MMRESULT waveInReset(WaveIn *w)
{
    if (!w)
        return MMSYSERR_INVALHANDLE;
    pthread_mutex_lock(&w->lock);
    w->started = 0;
    for (WAVEHDR *header = w->queue; header; header = header->lpNext)
        header->dwFlags = (header->dwFlags & ~WHDR_INQUEUE) | WHDR_DONE;
    w->queue = NULL;
    pthread_cond_signal(&w->wake);
    pthread_mutex_unlock(&w->lock);
    return MMSYSERR_NOERROR;
}

MMRESULT waveInClose(WaveIn *w)
{
    if (!w)
        return MMSYSERR_INVALHANDLE;
    pthread_mutex_lock(&w->lock);
    if (w->queue) {
        pthread_mutex_unlock(&w->lock);
        return WAVERR_STILLPLAYING;
    }
    w->quit = 1;
    pthread_cond_signal(&w->wake);
    pthread_mutex_unlock(&w->lock);
    pthread_join(w->thread, NULL);

    XCloseDisplay(w->display);
    if (w->input)
        fclose(w->input);
    pthread_cond_destroy(&w->wake);
    pthread_mutex_destroy(&w->lock);
    free(w);
    return MMSYSERR_NOERROR;
}
