/* Stand-in for the Windows sound library winmm.dll under Mono, where there is no sound device:
   PlaySound and sndPlaySoundA play nothing, print to stderr what they were given (the byte count
   of a WAV image in memory, or a file name) and report success. The build makes it libwinmm.so
   and libWinmm.so, the two names the code asks for, found through LD_LIBRARY_PATH. */
#include <stdio.h>
#include <string.h>

#define SND_MEMORY 0x0004

static int report(const char *function, const void *sound, unsigned flags)
{
    const unsigned char *wave = sound;
    if (sound == NULL)
        fprintf(stderr, "winmm: %s stopped the sound\n", function);
    else if (flags & SND_MEMORY)
        fprintf(stderr, "winmm: %s played %u bytes from memory\n", function,
                memcmp(wave, "RIFF", 4) == 0 ? (wave[4] | wave[5] << 8 | wave[6] << 16 | (unsigned)wave[7] << 24) + 8 : 0);
    else
        fprintf(stderr, "winmm: %s played %s\n", function, (const char *)sound);
    fflush(stderr);
    return 1;
}

int PlaySound(const void *sound, void *module, unsigned flags)
{
    return report("PlaySound", sound, flags);
}

int sndPlaySoundA(const char *sound, unsigned flags)
{
    return report("sndPlaySoundA", sound, flags);
}
