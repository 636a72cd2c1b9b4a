/* Stand-in for Digital.dll, the board's eight digital outputs and inputs (used by NorvaVio).
   ProxDigital_Set latches the outputs; ProxDigital_Get reads the inputs, which a loopback plug wires
   to the outputs. */
static long long latch;

int ProxDigital_Initial(void) { return 1; }
long long ProxDigital_Set(short value) { latch = value & 0xFF; return 1; }
long long ProxDigital_Get(void) { return latch; }
