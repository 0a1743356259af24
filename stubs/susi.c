/* Stand-in for Susi.dll, the board's watchdog driver: a plain stand-in for the device, not the
 * driver. It serves only the six calls that Form1 makes and keeps a watchdog's state, so that
 * Form1's success and failure paths are reached. Each call returns nonzero on success, 0 on
 * failure. Build: gcc -shared -fPIC -o stubs/libSusi.so stubs/susi.c */
#include <stdint.h>

#define WD_MINIMUM 1000
#define WD_MAXIMUM 255000
#define WD_STEPPING 1000

static int initialized;
static int armed;

int SusiInit(void)
{
    initialized = 1;
    armed = 0;
    return 1;
}

int SusiUnInit(void)
{
    if (!initialized)
        return 0;
    initialized = 0;
    armed = 0;
    return 1;
}

int SusiWDGetRange(int64_t *minimum, int64_t *maximum, int64_t *stepping)
{
    if (!initialized)
        return 0;
    *minimum = WD_MINIMUM;
    *maximum = WD_MAXIMUM;
    *stepping = WD_STEPPING;
    return 1;
}

int SusiWDSetConfig(int64_t delay, int64_t timeout)
{
    if (!initialized || timeout < WD_MINIMUM || timeout > WD_MAXIMUM)
        return 0;
    armed = 1;
    return 1;
}

int SusiWDTrigger(void)
{
    return initialized && armed;
}

int SusiWDDisable(void)
{
    if (!initialized)
        return 0;
    armed = 0;
    return 1;
}
