/* Stand-in for winmm.dll's sndPlaySoundA: there is no sound device here, so it plays
   nothing and prints the sound's file name on standard output, one line a call. */
#include <stdio.h>

int sndPlaySoundA(const char *lpszSoundName, unsigned int uFlags)
{
    printf("%s\n", lpszSoundName);
    fflush(stdout);
    return 1;
}
