/* Stand-in for the Windows kernel32 GetTickCount that the VB program declares
   (frmUSB.FeederPositionUpdate.vb: Declare Function GetTickCount Lib "kernel32" () As UInteger),
   for Mono on Linux.
   Milliseconds from CLOCK_MONOTONIC, as a 32-bit unsigned count like the Windows one.
   Build: gcc -shared -fPIC -o libkernel32.so kernel32.c */
#include <time.h>

unsigned int GetTickCount(void)
{
    struct timespec ts;
    clock_gettime(CLOCK_MONOTONIC, &ts);
    return (unsigned int)((long long)ts.tv_sec * 1000 + ts.tv_nsec / 1000000);
}
