/*
 * Stand-in for the Windows kernel32 event calls (built to libkernel32.so beside every program).
 * It holds the events that the USBDASK stand-in makes and sets for change-of-state interrupts,
 * and WaitForSingleObject, with which the programs poll them.
 */
#include <pthread.h>
#include <stdint.h>
#include <time.h>

#define MAX_EVENTS 1024
#define HANDLE_BASE 0x1000
#define WAIT_OBJECT_0 0x0u
#define WAIT_TIMEOUT 0x102u
#define WAIT_FAILED 0xFFFFFFFFu
#define INFINITE 0xFFFFFFFFu

static struct { int used, manualReset, set; } events[MAX_EVENTS];
static int eventCount;
static pthread_mutex_t lock = PTHREAD_MUTEX_INITIALIZER;
static pthread_cond_t changed = PTHREAD_COND_INITIALIZER;

static int indexOf(void *handle)
{
    intptr_t i = (intptr_t)handle - HANDLE_BASE;
    return (i >= 0 && i < eventCount && events[i].used) ? (int)i : -1;
}

void *CreateEvent(void *attributes, int manualReset, int initialState, const void *name)
{
    void *handle = 0;
    (void)attributes;
    (void)name;
    pthread_mutex_lock(&lock);
    if (eventCount < MAX_EVENTS) {
        events[eventCount].used = 1;
        events[eventCount].manualReset = manualReset;
        events[eventCount].set = initialState;
        handle = (void *)(intptr_t)(HANDLE_BASE + eventCount++);
    }
    pthread_mutex_unlock(&lock);
    return handle;
}

int SetEvent(void *handle)
{
    int i;
    pthread_mutex_lock(&lock);
    i = indexOf(handle);
    if (i >= 0) {
        events[i].set = 1;
        pthread_cond_broadcast(&changed);
    }
    pthread_mutex_unlock(&lock);
    return i >= 0;
}

uint32_t WaitForSingleObject(void *handle, uint32_t milliseconds)
{
    struct timespec deadline;
    uint32_t result = WAIT_TIMEOUT;
    int i;
    clock_gettime(CLOCK_REALTIME, &deadline);
    deadline.tv_sec += milliseconds / 1000;
    deadline.tv_nsec += (long)(milliseconds % 1000) * 1000000L;
    if (deadline.tv_nsec >= 1000000000L) {
        deadline.tv_sec++;
        deadline.tv_nsec -= 1000000000L;
    }
    pthread_mutex_lock(&lock);
    i = indexOf(handle);
    if (i < 0) {
        result = WAIT_FAILED;
    } else {
        while (!events[i].set && milliseconds != 0) {
            if (milliseconds == INFINITE)
                pthread_cond_wait(&changed, &lock);
            else if (pthread_cond_timedwait(&changed, &lock, &deadline) != 0)
                break;
        }
        if (events[i].set) {
            result = WAIT_OBJECT_0;
            if (!events[i].manualReset)
                events[i].set = 0;
        }
    }
    pthread_mutex_unlock(&lock);
    return result;
}
