/* Stand-in for the Windows kernel32.dll, for Mono on Linux: only GetTickCount, which the game's
   sleep() waits on. It returns the milliseconds of a monotonic clock. */
#include <time.h>

int GetTickCount(void)
{
    struct timespec now;
    clock_gettime(CLOCK_MONOTONIC, &now);
    return (int)((long long)now.tv_sec * 1000 + now.tv_nsec / 1000000);
}
