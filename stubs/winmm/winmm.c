/*
 * Stand-in for the Windows sound device (winmm.dll), which this machine lacks.
 * Mono loads it as libwinmm.so from the program's folder for the PlaySound
 * declaration in ZonkoForm.vb. It plays nothing: each call writes one line to
 * standard error naming the sound asked for (or that sound was stopped) and
 * the flags, and reports success.
 */
#include <stdio.h>
#include <stdint.h>

int64_t PlaySoundA(const char *lpszName, int32_t hModule, int32_t dwFlags)
{
    (void)hModule;
    if (lpszName == NULL)
        fprintf(stderr, "PlaySound: stop flags=0x%X\n", (unsigned)dwFlags);
    else
        fprintf(stderr, "PlaySound: %s flags=0x%X\n", lpszName, (unsigned)dwFlags);
    fflush(stderr);
    return 1;
}
