/* Stand-in for Windows' kernel32 where it is not on the machine: only SetThreadExecutionState,
   which keeps the calling thread's execution state instead of telling a power manager. */
#include <stdint.h>

#define ES_CONTINUOUS 0x80000000u

static _Thread_local uint32_t state = ES_CONTINUOUS;

uint32_t SetThreadExecutionState(uint32_t flags)
{
    uint32_t previous = state;
    if (flags & ES_CONTINUOUS)
        state = flags;
    return previous;
}
