/* Stand-in for the one Windows kernel32 export the launcher declares (Declare Sub Sleep Lib "kernel32").
   Built as libkernel32.so into the game folder, where Mono finds it; it really sleeps. */
#include <time.h>

void Sleep(unsigned int ms)
{
    struct timespec ts;
    ts.tv_sec = ms / 1000;
    ts.tv_nsec = (long)(ms % 1000) * 1000000L;
    while (nanosleep(&ts, &ts) != 0)
        ;
}
