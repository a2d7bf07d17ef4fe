/* Stand-in for the two Windows DLL functions that nsAdjMain calls (kernel32 GetTickCount and
 * winmm sndPlaySoundA). The build compiles this file into libkernel32.so and libwinmm.so beside
 * each exe, where Mono finds them for "kernel32" and "winmm.dll". */
#include <time.h>

/* Milliseconds from a fixed start, as GetTickCount counts them; it wraps as a 32-bit count does. */
unsigned int GetTickCount(void)
{
    struct timespec ts;
    clock_gettime(CLOCK_MONOTONIC, &ts);
    return (unsigned int)(ts.tv_sec * 1000ULL + ts.tv_nsec / 1000000);
}

/* There is no sound device here: nothing is played, and the call reports success. */
int sndPlaySoundA(const void *sound_name, unsigned int flags)
{
    (void)sound_name;
    (void)flags;
    return 1;
}
