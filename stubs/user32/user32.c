/* Stand-in for Windows' user32.dll: only LockWorkStation, mapped by MaT.exe.config's dllmap.
   There is no Windows session to lock here, so it says so on stderr and reports success. */
#include <stdio.h>

long LockWorkStation(void)
{
    fprintf(stderr, "user32 stand-in: LockWorkStation - the session would be locked now\n");
    return 1;
}
