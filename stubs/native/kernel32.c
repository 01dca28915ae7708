/*
 * Stand-in for the Windows DLL kernel32.dll (Lib "Kernel32.DLL" in src/mainForm.Timers.vb,
 * module User32Interop) when ValvaTro runs under Mono on Linux. Mono's dllmap in the
 * program's app.config sends the call here. It provides only:
 *
 *   EXECUTION_STATE WINAPI SetThreadExecutionState(EXECUTION_STATE esFlags);
 *
 * It keeps the execution state in a static and returns the previous one; it does not
 * keep the machine awake. As on Windows, the state starts as ES_CONTINUOUS, a call
 * without ES_CONTINUOUS leaves the kept state as it is (it only "resets the idle timer
 * once"), and a call with unknown flags fails by returning 0 (NULL).
 */
#include <stdint.h>

#define ES_SYSTEM_REQUIRED   0x00000001u
#define ES_DISPLAY_REQUIRED  0x00000002u
#define ES_USER_PRESENT      0x00000004u
#define ES_AWAYMODE_REQUIRED 0x00000040u
#define ES_CONTINUOUS        0x80000000u

#define ES_KNOWN (ES_SYSTEM_REQUIRED | ES_DISPLAY_REQUIRED | ES_USER_PRESENT | \
                  ES_AWAYMODE_REQUIRED | ES_CONTINUOUS)

static uint32_t execution_state = ES_CONTINUOUS;

__attribute__((visibility("default")))
uint32_t SetThreadExecutionState(uint32_t esFlags)
{
    if (esFlags & ~ES_KNOWN)
        return 0;
    if (esFlags & ES_CONTINUOUS)
        return __atomic_exchange_n(&execution_state, esFlags, __ATOMIC_SEQ_CST);
    return __atomic_load_n(&execution_state, __ATOMIC_SEQ_CST);
}
