/* Stand-in for Windows' winmm.dll, which Mono cannot load here: the one call the console's chat
 * window makes. There is no sound device to play on, so PlaySoundA only reports whether it
 * could open the sound file: 1 when it could, 0 when not, so that the caller's own Beep()
 * fallback runs. corp_admin.exe.config maps winmm.dll to this library. */
#include <stdio.h>

int PlaySoundA(const char *name, int module, int flags)
{
    FILE *f;
    (void)module;
    (void)flags;
    if (name == NULL || (f = fopen(name, "rb")) == NULL)
        return 0;
    fclose(f);
    return 1;
}
