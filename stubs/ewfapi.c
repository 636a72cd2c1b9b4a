/* Stand-in for ewfapi.dll, the Enhanced Write Filter API (used by NorvaVio). This machine is not
   restarted: XPE_ReStart prints that a restart was asked for and returns true. */
#include <stdio.h>

int XPE_ReStart(void)
{
    puts("ewfapi stand-in: a restart was asked for");
    fflush(stdout);
    return 1;
}
