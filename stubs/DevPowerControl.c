/* Stand-in for DevPowerControl.dll, the board's device power switches (used by DempAPI_Digital).
   Initialize reads the devices from $STUBS_DATA/DevPowerControl.txt, one "<name> <on|off>" a line,
   and fails when that file is missing; the other calls take a 0-based index into that list. */
#include <stdint.h>
#include "stub.h"

static char names[64][64];
static int power[64], count;

int DevPowerControl_Initialize(void)
{
    FILE *f = stub_open("DevPowerControl");
    char state[8];
    count = 0;
    if (!f)
        return 0;
    while (count < 64 && fscanf(f, "%63s %7s", names[count], state) == 2)
        power[count++] = !strcmp(state, "on");
    fclose(f);
    return 1;
}

static int known(int i) { return i >= 0 && i < count; }

int DevPowerControl_GetNum(void) { return count; }

int DevPowerControl_GetName(uint16_t *name, int i)
{
    int k = 0;
    if (!known(i))
        return 0;
    do
        name[k] = (unsigned char)names[i][k];
    while (names[i][k++]);
    return 1;
}

int DevPowerControl_Get(int i) { return known(i) && power[i]; }

int DevPowerControl_Set(int i, int on)
{
    if (known(i))
        power[i] = on != 0;
    return known(i);
}

int DevPowerControl_Switch(int i) { return DevPowerControl_Set(i, !DevPowerControl_Get(i)) && power[i]; }
