/* Stand-in for WinIo.dll, direct port access (used by SMControl). Its port space holds the PCI
   configuration ports 0xCF8/0xCFC, which give the SMBus controller's I/O base (bit 0 set) for the
   address 0x8000FB20 (bus 0, device 31, function 3, register 0x20), and that controller: status
   base+0 (bits written with 1 clear), control base+2 (the start bit 0x40 runs one byte transfer),
   index base+3, slave address base+4 (bit 0 = read), data base+5. The devices' bytes come from
   $STUBS_DATA/WinIo.txt, "<address> <bytes>" in hex. */
#include "stub.h"

#define BASE 0x400

static unsigned config, reg[6];

int InitializeWinIo(void) { return 1; }

int GetPortVal(int port, int *value, unsigned char size)
{
    if (port == 0xCFC)
        *value = config == 0x8000FB20u ? BASE | 1 : -1;
    else
        *value = port >= BASE && port < BASE + 6 ? (int)reg[port - BASE] : 0xFF;
    return 1;
}

int SetPortVal(int port, int value, unsigned char size)
{
    unsigned char *device;
    if (port == 0xCF8)
        config = value;
    else if (port == BASE)
        reg[0] &= ~value;
    else if (port > BASE && port < BASE + 6)
        reg[port - BASE] = value & 0xFF;
    if (port == BASE + 2 && (value & 0x40)) {
        device = stub_device("WinIo", reg[4]);
        if (!device)
            reg[0] |= 0x04;     /* no device answered */
        else {
            if (reg[4] & 1)
                reg[5] = device[reg[3]];
            else
                device[reg[3]] = reg[5];
            reg[0] |= 0x02;     /* done */
        }
    }
    return 1;
}
