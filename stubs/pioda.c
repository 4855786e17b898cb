/*
 * Stand-in for the PIO-DA16/DA8/DA4 boards, their PIODA driver and the Windows kernel32 event
 * calls that the demo programs make: no such board, driver or Windows is on this machine. It
 * holds only the functions that the programs call. The Makefile builds it into libPIODA.so, the
 * "PIODA.dll" that the programs declare, and links libkernel32.so to that same library, so that
 * Mono loads it once and the driver signals the very events that kernel32's calls create.
 *
 * Its settings:
 *   PIODA_CARDS   the card IDs in the machine, in hex, separated by commas (800400,800500).
 *                 A search counts the cards of the ID asked for; board N is the N-th of them
 *                 and has the base address BASE_FIRST + BASE_STEP * its place in the list.
 *   PIODA_OUTPUT  the file to which each analog output is appended as one line; without it,
 *                 standard output.
 * The boards' timers count at TIMER_CLOCK_HZ: counter 0 loaded with N interrupts every N counts.
 */
#include <errno.h>
#include <pthread.h>
#include <stdio.h>
#include <stdlib.h>
#include <time.h>

#define TIMER_CLOCK_HZ 1000000
#define BASE_FIRST 0xD000
#define BASE_STEP 0x100
#define MAX_CARDS 16
#define CHANNELS 16
#define MAX_EVENTS 64

#define NO_ERROR 0
#define DEVICE_OR_FUNCTION_NOT_FOUND 20

#define WAIT_OBJECT_0 0
#define WAIT_TIMEOUT 0x102
#define WAIT_FAILED 0xFFFFFFFFu
#define INFINITE 0xFFFFFFFFu

static pthread_mutex_t lock = PTHREAD_MUTEX_INITIALIZER;
static pthread_cond_t changed = PTHREAD_COND_INITIALIZER;

static unsigned int searched_id;
static struct { int running; unsigned int config[3], value[3]; } cards[MAX_CARDS];
static struct { int used, manual, signalled; } events[MAX_EVENTS];

static pthread_t interrupt_thread;
static int installed, interrupt_event;
static long interrupt_period_ns;
static unsigned int interrupt_count;

/* Reads PIODA_CARDS into ids; returns how many cards it lists. */
static int read_cards(unsigned long ids[MAX_CARDS])
{
    const char *text = getenv("PIODA_CARDS");
    char *end;
    int n = 0;

    while (text && n < MAX_CARDS) {
        ids[n] = strtoul(text, &end, 16);
        if (end == text)
            break;
        n++;
        text = *end == ',' ? end + 1 : NULL;
    }
    return n;
}

/* The place in PIODA_CARDS of board number board of the searched ID, or -1. */
static int board_card(unsigned short board)
{
    unsigned long ids[MAX_CARDS];
    int n = read_cards(ids), i;

    for (i = 0; i < n; i++)
        if (ids[i] == searched_id && board-- == 0)
            return i;
    return -1;
}

unsigned short PIODA_DriverInit(void)
{
    return NO_ERROR;
}

void PIODA_DriverClose(void)
{
}

unsigned short PIODA_SearchCard(unsigned short *total_boards, unsigned int card_id)
{
    unsigned long ids[MAX_CARDS];
    int n = read_cards(ids), i;

    searched_id = card_id;
    *total_boards = 0;
    for (i = 0; i < n; i++)
        if (ids[i] == card_id)
            ++*total_boards;
    return *total_boards ? NO_ERROR : DEVICE_OR_FUNCTION_NOT_FOUND;
}

unsigned int PIODA_GetBaseAddress(unsigned short board)
{
    int card = board_card(board);

    return card < 0 ? 0 : BASE_FIRST + BASE_STEP * card;
}

static unsigned short output(unsigned short board, unsigned short channel, float value, const char *unit)
{
    const char *name = getenv("PIODA_OUTPUT");
    FILE *out;

    if (board_card(board) < 0 || channel >= CHANNELS)
        return DEVICE_OR_FUNCTION_NOT_FOUND;
    out = name ? fopen(name, "a") : stdout;
    if (!out)
        return DEVICE_OR_FUNCTION_NOT_FOUND;
    fprintf(out, "board %u channel %u %g %s\n", board, channel, value, unit);
    if (name)
        fclose(out);
    else
        fflush(out);
    return NO_ERROR;
}

unsigned short PIODA_CalVoltage(unsigned short board, unsigned short channel, float volts)
{
    return output(board, channel, volts, "V");
}

unsigned short PIODA_CalCurrent(unsigned short board, unsigned short channel, float milliamperes)
{
    return output(board, channel, milliamperes, "mA");
}

unsigned short PIODA_SetCounter(unsigned short board, unsigned short counter, unsigned short config, unsigned int value)
{
    int card = board_card(board);

    if (card < 0 || counter > 2)
        return DEVICE_OR_FUNCTION_NOT_FOUND;
    pthread_mutex_lock(&lock);
    cards[card].config[counter] = config;
    cards[card].value[counter] = value;
    cards[card].running |= 1 << counter;
    pthread_mutex_unlock(&lock);
    return NO_ERROR;
}

/* Only the status port, base + 7, is there: its bit 0 is high once counter 0 runs. */
unsigned short PIODA_InputByte(unsigned int address)
{
    unsigned long ids[MAX_CARDS];
    unsigned int card = (address - 7 - BASE_FIRST) / BASE_STEP;

    if (address != BASE_FIRST + BASE_STEP * card + 7 || card >= (unsigned int)read_cards(ids))
        return 0;
    return cards[card].running & 1;
}

static void add_ns(struct timespec *time, long long ns)
{
    ns += time->tv_nsec;
    time->tv_sec += ns / 1000000000;
    time->tv_nsec = ns % 1000000000;
}

static int event_exists(int handle)
{
    return handle > 0 && handle <= MAX_EVENTS && events[handle - 1].used;
}

static void *interrupts(void *unused)
{
    struct timespec next;

    pthread_mutex_lock(&lock);
    clock_gettime(CLOCK_REALTIME, &next);
    while (installed) {
        add_ns(&next, interrupt_period_ns);
        while (installed && pthread_cond_timedwait(&changed, &lock, &next) != ETIMEDOUT)
            ;
        if (installed && event_exists(interrupt_event)) {
            interrupt_count++;
            events[interrupt_event - 1].signalled = 1;
            pthread_cond_broadcast(&changed);
        }
    }
    pthread_mutex_unlock(&lock);
    return unused;
}

unsigned short PIODA_IntResetCount(void)
{
    pthread_mutex_lock(&lock);
    interrupt_count = 0;
    pthread_mutex_unlock(&lock);
    return NO_ERROR;
}

unsigned short PIODA_IntRemove(void)
{
    pthread_mutex_lock(&lock);
    int was_installed = installed;
    installed = 0;
    pthread_cond_broadcast(&changed);
    pthread_mutex_unlock(&lock);
    if (was_installed)
        pthread_join(interrupt_thread, NULL);
    return NO_ERROR;
}

/* Counter 0 of the board, once it runs, interrupts once a period; source and mode are not modelled. */
unsigned short PIODA_IntInstall(unsigned short board, int event, unsigned short source, unsigned short mode)
{
    int card = board_card(board);

    PIODA_IntRemove();
    pthread_mutex_lock(&lock);
    if (card < 0 || !(cards[card].running & 1) || !event_exists(event)) {
        pthread_mutex_unlock(&lock);
        return DEVICE_OR_FUNCTION_NOT_FOUND;
    }
    interrupt_event = event;
    interrupt_period_ns = (long)cards[card].value[0] * (1000000000 / TIMER_CLOCK_HZ);
    installed = 1;
    pthread_create(&interrupt_thread, NULL, interrupts, NULL);
    pthread_mutex_unlock(&lock);
    return NO_ERROR;
}

unsigned short PIODA_IntGetCount(unsigned int *count)
{
    pthread_mutex_lock(&lock);
    *count = interrupt_count;
    pthread_mutex_unlock(&lock);
    return NO_ERROR;
}

/* kernel32: an unnamed event, auto-reset or manual as asked, with the initial state asked. */
int CreateEventA(int attributes, int manual_reset, int initial_state, int name)
{
    int i;

    pthread_mutex_lock(&lock);
    for (i = 0; i < MAX_EVENTS && events[i].used; i++)
        ;
    if (i < MAX_EVENTS) {
        events[i].used = 1;
        events[i].manual = manual_reset != 0;
        events[i].signalled = initial_state != 0;
    }
    pthread_mutex_unlock(&lock);
    return i < MAX_EVENTS ? i + 1 : 0;
}

unsigned int WaitForSingleObject(int handle, unsigned int milliseconds)
{
    struct timespec deadline;
    unsigned int result = WAIT_OBJECT_0;

    clock_gettime(CLOCK_REALTIME, &deadline);
    add_ns(&deadline, milliseconds * 1000000LL);
    pthread_mutex_lock(&lock);
    while (event_exists(handle) && !events[handle - 1].signalled && result == WAIT_OBJECT_0)
        if (milliseconds == INFINITE)
            pthread_cond_wait(&changed, &lock);
        else if (pthread_cond_timedwait(&changed, &lock, &deadline) == ETIMEDOUT)
            result = WAIT_TIMEOUT;
    if (!event_exists(handle))
        result = WAIT_FAILED;
    else if (result == WAIT_OBJECT_0 && !events[handle - 1].manual)
        events[handle - 1].signalled = 0;
    pthread_mutex_unlock(&lock);
    return result;
}

int CloseHandle(int handle)
{
    int closed;

    pthread_mutex_lock(&lock);
    closed = event_exists(handle);
    if (closed)
        events[handle - 1].used = 0;
    pthread_cond_broadcast(&changed);
    pthread_mutex_unlock(&lock);
    return closed;
}
