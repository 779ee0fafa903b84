/* Stand-in for the Windows kernel32 GetTickCount that the VB program declares
   (frmUSB.FeederPositionUpdate.vb: Declare Function GetTickCount Lib "kernel32" () As Long),
   for Mono on Linux.
   Milliseconds from CLOCK_MONOTONIC. The VB declaration returns Long, a 64-bit integer, so this
   returns 64 bits too. Build: gcc -shared -fPIC -o libkernel32.so kernel32.c */
#include <time.h>

long long GetTickCount(void)
{
    struct timespec ts;
    clock_gettime(CLOCK_MONOTONIC, &ts);
    return (long long)ts.tv_sec * 1000 + ts.tv_nsec / 1000000;
}
