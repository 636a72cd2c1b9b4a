/* Stand-in for Smbus.dll, the board's SMBus (used by NorvaVio). SMBUS_Initialization picks the
   device at an address, 256 bytes from the line "<address> <bytes>" (hex) of $STUBS_DATA/Smbus.txt,
   and fails when the file lacks it; SMBUS_READ and SMBUS_WRITE work on those bytes, writes kept. */
#include "stub.h"

static unsigned char *device;

int SMBUS_Initialization(int address) { return (device = stub_device("Smbus", address)) != NULL; }
int SMBUS_READ(int index) { return device ? device[index & 0xFF] : -1; }

int SMBUS_WRITE(int index, int data)
{
    if (device)
        device[index & 0xFF] = (unsigned char)data;
    return device != NULL;
}
