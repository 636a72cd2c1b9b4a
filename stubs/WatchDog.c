/* Stand-in for WatchDog.dll, the board's watchdog timer (used by NorvaVio). SetMinSec picks the
   unit (1 minutes, else seconds), Setwatchdog sets the value and starts the count, Getwatchdog tells
   the units left as real time passes, RecountWatchdog starts the count again, Stopwatchdog ends it.
   When the count runs out a board would reset; this machine is left alone. */
#include <time.h>

static int minutes, value, running;
static time_t started;

int SetMinSec(short kind) { minutes = kind == 1; return 1; }
int Setwatchdog(short units) { value = units; running = 1; started = time(NULL); return 1; }
int RecountWatchdog(void) { started = time(NULL); return running; }
int Stopwatchdog(void) { running = 0; return 1; }

short Getwatchdog(void)
{
    long left = value - (long)(time(NULL) - started) / (minutes ? 60 : 1);
    return running && left > 0 ? (short)left : 0;
}
