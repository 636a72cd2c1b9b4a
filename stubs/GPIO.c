/* Stand-in for GPIO.dll, the board's eight GPIO pins (used by NorvaVio). ProxGPIO_SetPort sets the
   direction (a set bit makes the pin an output), ProxGPIO_Set the output latch; ProxGPIO_Get reads
   output pins from the latch and input pins from the hex value in $STUBS_DATA/GPIO.txt. */
#include "stub.h"

static long long direction, latch;

int ProxGPIO_Initial(void) { return 1; }
int ProxGPIO_SetPort(long long value) { direction = value & 0xFF; return 1; }
int ProxGPIO_Set(long long value) { latch = value & 0xFF; return 1; }

long long ProxGPIO_Get(void)
{
    FILE *f = stub_open("GPIO");
    unsigned inputs = 0;
    if (f) {
        if (fscanf(f, "%x", &inputs) != 1)
            inputs = 0;
        fclose(f);
    }
    return (latch & direction) | (inputs & ~direction & 0xFF);
}
