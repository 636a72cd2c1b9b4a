/* Stand-in for SBS_Battery.dll, the board's Smart Battery reader (used by NorvaVio).
   SMBUS_Initialization fails without $STUBS_DATA/SBS_Battery.txt; each reading is the value on that
   file's line "<export name> <value>", 0 or "" when the line is missing. */
#include "stub.h"

int SMBUS_Initialization(int device)
{
    FILE *f = stub_open("SBS_Battery");
    if (f)
        fclose(f);
    return f != NULL;
}

static long number(const char *name)
{
    char text[64];
    return stub_value("SBS_Battery", name, text, sizeof text) ? strtol(text, NULL, 0) : 0;
}

static char *text(const char *name)
{
    char value[256] = "";
    stub_value("SBS_Battery", name, value, sizeof value);
    return strdup(value);
}

#define NUMBER(type, name) type name(void) { return (type)number(#name); }
#define TEXT(name) char *name(void) { return text(#name); }

NUMBER(unsigned, RemainingCapacityAlarm) NUMBER(unsigned, RemainingTimeAlarm)
NUMBER(unsigned char, BatteryMode) NUMBER(int, AtRate) NUMBER(unsigned, AtRateTimeToFull)
NUMBER(unsigned, AtRateTimeToEmpty) NUMBER(unsigned, AtRateOK) NUMBER(unsigned, Temperature)
NUMBER(unsigned, Voltage) NUMBER(int, Current) NUMBER(int, AverageCurrent) NUMBER(unsigned, MaxError)
NUMBER(unsigned, RelativeStateOfCharge) NUMBER(unsigned, AbsoluteStateOfCharge)
NUMBER(unsigned, RemainingCapacity) NUMBER(unsigned, FullChargeCapacity)
NUMBER(unsigned, RunTimeToEmpty) NUMBER(unsigned, AverageTimeToEmpty)
NUMBER(unsigned, AverageTimeToFull) NUMBER(unsigned, ChargingCurrent)
NUMBER(unsigned, ChargingVoltage) NUMBER(unsigned, BatteryStatus) NUMBER(unsigned, CycleCount)
NUMBER(unsigned, DesignCapacity) NUMBER(unsigned, DesignVoltage)
NUMBER(unsigned char, SpecificationInfo) NUMBER(unsigned, ManufactureDate)
NUMBER(unsigned char, SerialNumber) NUMBER(unsigned, CellBoltage01) NUMBER(unsigned, CellBoltage02)
NUMBER(unsigned, CellBoltage03) NUMBER(unsigned, CellBoltage04)
TEXT(ManufacturerName) TEXT(DeviceName) TEXT(DeviceChemistry) TEXT(ManufacturerData) TEXT(Authenticate)
