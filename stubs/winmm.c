/* Stand-in for winmm.dll, which Windows has and Mono does not: only timeGetTime, which Module1
   declares and the training loops call. Like the Windows call it returns a 32-bit count of
   milliseconds, here from a steady clock. The build makes it into libwinmm.so beside the program,
   where Mono looks for winmm.dll. */
#include <time.h>

unsigned int timeGetTime(void)
{
    struct timespec now;
    clock_gettime(CLOCK_MONOTONIC, &now);
    return (unsigned int)((long long)now.tv_sec * 1000 + now.tv_nsec / 1000000);
}
