/*
 * Stand-in, not the real thing: replaces the PISO-725 card's driver DLL (PISO725.DLL), the Win32
 * calls that the programs make (kernel32) and the helper EventAPC.dll, so that the programs run
 * off Windows with no card. Each program's App.config maps the three DLL names to this library.
 * Only the members that the programs call are here. Its settings come from the environment:
 *   PISO725_BOARDS  the number of cards that PISO725_SearchCard finds (default 1)
 *   PISO725_DI      a text file holding the 8 input lines as one number 0-255 (missing file: 0);
 *                   it is read each time the input port is read, and watched for interrupts;
 *                   while it holds no number (being written) the lines stay as they were.
 */
#include <errno.h>
#include <pthread.h>
#include <stdio.h>
#include <stdlib.h>
#include <time.h>
#include <unistd.h>

/* ---------------- kernel32: events ---------------- */

#define MAX_EVENTS 64
#define HANDLE_BASE 0x100 /* handles are nonzero 32-bit numbers */
#define WAIT_TIMEOUT 0x102

struct event {
    int used, manual, signaled;
};

static struct event events[MAX_EVENTS];
static pthread_mutex_t lock = PTHREAD_MUTEX_INITIALIZER;
static pthread_cond_t changed = PTHREAD_COND_INITIALIZER;

/* Call with lock held. */
static struct event *event_of(int handle)
{
    int i = handle - HANDLE_BASE;
    return i >= 0 && i < MAX_EVENTS && events[i].used ? &events[i] : NULL;
}

int CreateEvent(int attributes, int manual_reset, int initial_state, int name)
{
    int i;
    pthread_mutex_lock(&lock);
    for (i = 0; i < MAX_EVENTS && events[i].used; i++)
        ;
    if (i < MAX_EVENTS) {
        events[i].used = 1;
        events[i].manual = manual_reset != 0;
        events[i].signaled = initial_state != 0;
    }
    pthread_mutex_unlock(&lock);
    return i < MAX_EVENTS ? HANDLE_BASE + i : 0;
}

static void set_event(int handle)
{
    struct event *e;
    pthread_mutex_lock(&lock);
    if ((e = event_of(handle)) != NULL) {
        e->signaled = 1;
        pthread_cond_broadcast(&changed);
    }
    pthread_mutex_unlock(&lock);
}

int WaitForSingleObject(int handle, int milliseconds)
{
    struct timespec until;
    struct event *e;
    int result = WAIT_TIMEOUT;

    clock_gettime(CLOCK_REALTIME, &until);
    until.tv_sec += (unsigned)milliseconds / 1000;
    until.tv_nsec += (long)((unsigned)milliseconds % 1000) * 1000000;
    if (until.tv_nsec >= 1000000000) {
        until.tv_sec++;
        until.tv_nsec -= 1000000000;
    }
    pthread_mutex_lock(&lock);
    while ((e = event_of(handle)) != NULL && !e->signaled)
        if (pthread_cond_timedwait(&changed, &lock, &until) == ETIMEDOUT)
            break;
    if ((e = event_of(handle)) != NULL && e->signaled) {
        if (!e->manual)
            e->signaled = 0; /* an auto-reset event is consumed by the wait */
        result = 0;
    }
    pthread_mutex_unlock(&lock);
    return result;
}

int CloseHandle(int handle)
{
    struct event *e;
    pthread_mutex_lock(&lock);
    if ((e = event_of(handle)) != NULL) {
        e->used = 0;
        pthread_cond_broadcast(&changed);
    }
    pthread_mutex_unlock(&lock);
    return e != NULL;
}

/* ---------------- PISO725.DLL: the card ---------------- */

#define PISO725_EXCEED_BOARD_NUMBER 10
#define PISO725_INSTALL_IRQ_ERROR 4
#define BOARD_SPACING 0x100 /* board n has its base at (n + 1) * BOARD_SPACING */
#define PORT_RELAYS 0xC0 /* write: the 8 relay outputs; read: them inverted */
#define PORT_INPUTS 0xC4 /* read: the 8 isolated inputs */

static unsigned char relays[256]; /* indexed by base / BOARD_SPACING */

static int boards(void)
{
    const char *count = getenv("PISO725_BOARDS");
    return count != NULL ? atoi(count) : 1;
}

static int inputs; /* the input lines as last read */

static int read_inputs(void)
{
    const char *path = getenv("PISO725_DI");
    FILE *file;
    int value = 0, got = 1;

    if (path != NULL && (file = fopen(path, "r")) != NULL) {
        got = fscanf(file, "%d", &value) == 1; /* no number yet: the file is being written */
        fclose(file);
    }
    pthread_mutex_lock(&lock);
    if (got)
        inputs = value & 0xFF;
    value = inputs;
    pthread_mutex_unlock(&lock);
    return value;
}

short PISO725_DriverInit(void)
{
    return 0;
}

void PISO725_DriverClose(void)
{
}

short PISO725_SearchCard(short *total_boards, int card_id)
{
    *total_boards = (short)boards();
    return 0;
}

short PISO725_GetConfigAddressSpace(short board, int *base, short *irq, short *sub_vendor, short *sub_device,
                                    short *sub_aux, short *slot_bus, short *slot_device)
{
    if (board < 0 || board >= boards())
        return PISO725_EXCEED_BOARD_NUMBER;
    *base = (board + 1) * BOARD_SPACING;
    *irq = *sub_vendor = *sub_device = *sub_aux = *slot_bus = *slot_device = 0;
    return 0;
}

/* A write to the base itself is the enable of the DI/DO: the stand-in needs nothing for it. */
void PISO725_OutputByte(int port, short value)
{
    if (port % BOARD_SPACING == PORT_RELAYS)
        relays[(port / BOARD_SPACING) & 0xFF] = (unsigned char)value;
}

short PISO725_InputByte(int port)
{
    switch (port % BOARD_SPACING) {
    case PORT_RELAYS:
        return ~relays[(port / BOARD_SPACING) & 0xFF] & 0xFF;
    case PORT_INPUTS:
        return read_inputs();
    }
    return 0;
}

/* Interrupts: a thread watches the inputs file; each change sets the bits that rose in the high
 * flags and the bits that fell in the low flags, and signals the installed event. */
static pthread_t watcher;
static int watching, watched_event, watched_inputs;
static short high_flags, low_flags;

/* A flag that another thread sets or reads. */
static int flag_set(int *flag)
{
    int yes;
    pthread_mutex_lock(&lock);
    yes = *flag;
    pthread_mutex_unlock(&lock);
    return yes;
}

/* Clears the flag that keeps the thread going, and waits for the thread to end. */
static void stop(int *flag, pthread_t thread)
{
    pthread_mutex_lock(&lock);
    *flag = 0;
    pthread_mutex_unlock(&lock);
    pthread_join(thread, NULL);
}

static void *watch_inputs(void *unused)
{
    int last = watched_inputs, now;

    while (flag_set(&watching)) {
        usleep(20000);
        if ((now = read_inputs()) == last)
            continue;
        pthread_mutex_lock(&lock);
        high_flags |= now & ~last;
        low_flags |= last & ~now;
        pthread_mutex_unlock(&lock);
        set_event(watched_event);
        last = now;
    }
    return NULL;
}

short PISO725_IntRemove(void)
{
    if (flag_set(&watching))
        stop(&watching, watcher);
    return 0;
}

short PISO725_IntInstall(short board, int *event)
{
    high_flags = low_flags = 0;
    watched_event = *event;
    watched_inputs = read_inputs(); /* changes count from the install on */
    watching = 1;
    if (pthread_create(&watcher, NULL, watch_inputs, NULL) != 0) {
        watching = 0;
        return PISO725_INSTALL_IRQ_ERROR;
    }
    return 0;
}

short PISO725_IntGetActiveState(short *high, short *low)
{
    pthread_mutex_lock(&lock);
    *high = high_flags;
    *low = low_flags;
    high_flags = low_flags = 0;
    pthread_mutex_unlock(&lock);
    return 0;
}

/* ---------------- EventAPC.dll: a callback run each time an event is signaled ---------------- */

#define EVENTAPC_NO_ERROR 0
#define EVENTAPC_THREAD_ERROR 1

static struct {
    pthread_t thread;
    int event, parm, running;
    void (*callback)(int);
} apc;

static void *run_apc(void *unused)
{
    while (flag_set(&apc.running))
        if (WaitForSingleObject(apc.event, 100) == 0)
            apc.callback(apc.parm);
    return NULL;
}

void RemoveApcFunc(int *event)
{
    if (flag_set(&apc.running) && apc.event == *event)
        stop(&apc.running, apc.thread);
}

int RegisterApcFunc(int *event, void (*callback)(int), int parm)
{
    apc.event = *event;
    apc.callback = callback;
    apc.parm = parm;
    apc.running = 1;
    if (pthread_create(&apc.thread, NULL, run_apc, NULL) != 0) {
        apc.running = 0;
        return EVENTAPC_THREAD_ERROR;
    }
    return EVENTAPC_NO_ERROR;
}
