/* Stand-in for Windows' winmm.dll (MIDI input), built into libwinmm.so for Mono.
   The input ports are the named pipes (FIFOs) in the folder that WINMM_PORTS names, sorted by name,
   each port named after its file. A started port reads raw 3-byte short messages from its pipe and
   calls the port's callback with MIM_DATA and the packed message (status | data1 << 8 | data2 << 16). */
#include <dirent.h>
#include <fcntl.h>
#include <poll.h>
#include <pthread.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/stat.h>
#include <unistd.h>

#define MIM_DATA 0x3C3
#define MMSYSERR_ERROR 1
#define MMSYSERR_BADDEVICEID 2
#define MAX_PORTS 64

typedef void (*MidiInProc)(void *hMidiIn, unsigned int wMsg, uintptr_t dwInstance, uintptr_t dwParam1, uintptr_t dwParam2);

typedef struct {
    unsigned short wMid, wPid;
    unsigned int vDriverVersion;
    char szPname[32];
    unsigned int dwSupport;
} MIDIINCAPSA;

typedef struct {
    int fd;
    MidiInProc callback;
    uintptr_t instance;
    volatile int running;
    pthread_t thread;
} Port;

/* Fills names with the FIFOs of WINMM_PORTS, sorted, and returns their count. */
static int list_ports(char names[][256])
{
    const char *dir = getenv("WINMM_PORTS");
    DIR *d = dir ? opendir(dir) : NULL;
    struct dirent *e;
    struct stat st;
    char path[4096];
    int n = 0;
    if (!d) return 0;
    while ((e = readdir(d)) && n < MAX_PORTS) {
        snprintf(path, sizeof path, "%s/%s", dir, e->d_name);
        if (stat(path, &st) == 0 && S_ISFIFO(st.st_mode)) snprintf(names[n++], 256, "%s", e->d_name);
    }
    closedir(d);
    qsort(names, n, 256, (int (*)(const void *, const void *))strcmp);
    return n;
}

unsigned int midiInGetNumDevs(void)
{
    char names[MAX_PORTS][256];
    return list_ports(names);
}

unsigned int midiInGetDevCapsA(uintptr_t id, MIDIINCAPSA *caps, unsigned int size)
{
    char names[MAX_PORTS][256];
    if (id >= (uintptr_t)list_ports(names)) return MMSYSERR_BADDEVICEID;
    memset(caps, 0, size);
    snprintf(caps->szPname, sizeof caps->szPname, "%s", names[id]);
    return 0;
}

unsigned int midiInOpen(Port **handle, unsigned int id, MidiInProc callback, uintptr_t instance, unsigned int flags)
{
    char names[MAX_PORTS][256], path[4096];
    Port *p;
    if (id >= (unsigned int)list_ports(names)) return MMSYSERR_BADDEVICEID;
    snprintf(path, sizeof path, "%s/%s", getenv("WINMM_PORTS"), names[id]);
    p = calloc(1, sizeof *p);
    /* Opened for writing too, so that the pipe stays open between its writers. */
    if ((p->fd = open(path, O_RDWR | O_NONBLOCK)) < 0) {
        free(p);
        return MMSYSERR_ERROR;
    }
    p->callback = callback;
    p->instance = instance;
    *handle = p;
    return 0;
}

static void *read_port(void *arg)
{
    Port *p = arg;
    unsigned char msg[3];
    size_t got = 0;
    struct pollfd pfd = { p->fd, POLLIN, 0 };
    while (p->running) {
        ssize_t r;
        if (poll(&pfd, 1, 100) <= 0) continue;
        r = read(p->fd, msg + got, 3 - got);
        if (r > 0 && (got += r) == 3) {
            p->callback(p, MIM_DATA, p->instance, msg[0] | msg[1] << 8 | msg[2] << 16, 0);
            got = 0;
        }
    }
    return NULL;
}

unsigned int midiInStart(Port *p)
{
    if (!p->running) {
        p->running = 1;
        pthread_create(&p->thread, NULL, read_port, p);
    }
    return 0;
}

unsigned int midiInStop(Port *p)
{
    if (p->running) {
        p->running = 0;
        pthread_join(p->thread, NULL);
    }
    return 0;
}

unsigned int midiInClose(Port *p)
{
    midiInStop(p);
    close(p->fd);
    free(p);
    return 0;
}
