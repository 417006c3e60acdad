/*
 * Stand-in for the vendor's native signal-tower library (slma.dll / slma_x64.dll). The towers
 * and their driver cannot be had here, so this keeps each tower's five tier states in memory.
 * Built as libslma_x64.so and libslma.so, the names Mono loads for the two Declares in
 * src/dll_comm.vb. SLMA_DEVICES sets how many towers are attached (2 when unset).
 * SLMA_NO_ANSWER names a tower whose next status read fails once, as a tower that does not
 * answer; the variable is cleared then.
 */
#include <stdlib.h>

#define MAX_DEVICES 127
#define TIERS 5

static int device_count = 0;
static char states[MAX_DEVICES + 1][TIERS];

static int known(int idx)
{
    return idx >= 1 && idx <= device_count;
}

static char tier_state(int idx, int tier)
{
    return states[idx][tier] ? states[idx][tier] : '0';
}

int SetUsbDevice(void)
{
    const char *value = getenv("SLMA_DEVICES");
    device_count = value ? atoi(value) : 2;
    if (device_count < 0)
        device_count = 0;
    if (device_count > MAX_DEVICES)
        device_count = MAX_DEVICES;
    return device_count;
}

int GetDeviceStatus(int idx, char *t1, char *t2, char *t3, char *t4, char *t5)
{
    const char *silent = getenv("SLMA_NO_ANSWER");
    if (!known(idx))
        return 0;
    if (silent && atoi(silent) == idx) {
        unsetenv("SLMA_NO_ANSWER");
        return 0;
    }
    *t1 = tier_state(idx, 0);
    *t2 = tier_state(idx, 1);
    *t3 = tier_state(idx, 2);
    *t4 = tier_state(idx, 3);
    *t5 = tier_state(idx, 4);
    return 1;
}

int SetDeviceStatus(int idx, char t1, char t2, char t3, char t4, char t5)
{
    char tiers[TIERS] = { t1, t2, t3, t4, t5 };
    int i;
    if (!known(idx))
        return 0;
    for (i = 0; i < TIERS; i++)
        if (tiers[i] != 'X' && (tiers[i] < '0' || tiers[i] > '3'))
            return 0;
    for (i = 0; i < TIERS; i++)
        if (tiers[i] != 'X')
            states[idx][i] = tiers[i];
    return 1;
}

int GetDeviceSerial(int idx, int *type_code, int *batch_code, int *serial_code)
{
    if (!known(idx))
        return 0;
    *type_code = 10;
    *batch_code = 100 + idx;
    *serial_code = 1000 + idx;
    return 1;
}

int GetDeviceLocation(int idx, int *loc)
{
    if (!known(idx))
        return 0;
    *loc = 0x100 + idx;
    return 1;
}

int GetFirmwareVersion(int idx, int *major, int *minor, int *build)
{
    if (!known(idx))
        return 0;
    *major = 1;
    *minor = idx;
    *build = 10 + idx;
    return 1;
}

int GetLibVersion(int *major, int *minor)
{
    *major = 1;
    *minor = 0;
    return 1;
}
