/* Stand-in for "Hardware Monitor.dll", the board's hardware-monitor driver (used by CSharpSample and
   NorvaVio). Each reading is the number that $STUBS_DATA/Hardware Monitor.txt gives for the sensor,
   T<n> a temperature, V<n> a voltage, F<n> a fan speed ("T1 41.5"); 0 for a sensor the file lacks. */
#include "stub.h"

static float reading(char kind, int n)
{
    char key[16], text[64];
    snprintf(key, sizeof key, "%c%d", kind, n);
    return stub_value("Hardware Monitor", key, text, sizeof text) ? strtof(text, NULL) : 0;
}

float HWMTemperature_Get(int n) { return reading('T', n); }
float HWMVoltage_Get(int n) { return reading('V', n); }
float HWMFanSpeed_Get(int n) { return reading('F', n); }
float ProxHWMGetTemperature(short n) { return reading('T', n); }
float ProxHWMGetVoltage(short n) { return reading('V', n); }
float ProxHWMGetFanSpeed(short n) { return reading('F', n); }
