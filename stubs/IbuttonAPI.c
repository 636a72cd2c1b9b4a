/* Stand-in for IbuttonAPI.dll, the board's iButton reader (used by NorvaVio). The key touching the
   reader has the eight ID bytes (hex) in $STUBS_DATA/IbuttonAPI.txt; with no file no key touches, and
   Decode_Ibutton_Process returns false. */
#include "stub.h"

int Decode_Ibutton_Process(short *id)
{
    FILE *f = stub_open("IbuttonAPI");
    unsigned byte;
    int i = 0;
    if (!f)
        return 0;
    while (i < 8 && fscanf(f, "%x", &byte) == 1)
        id[i++] = (short)byte;
    fclose(f);
    return i == 8;
}
