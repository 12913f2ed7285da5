/* Stand-in for the Windows winmm.dll MIDI output functions, for Mono on Linux. It stands for a
   single MIDI output device: it reports one device, opens it with a non-zero handle, writes each
   short message it is sent as one line of hex to standard error, and closes it. Every call
   returns 0, success. */
#include <stdio.h>

short midiOutGetNumDevs(void)
{
    return 1;
}

int midiOutOpen(int *lphMidiOut, int uDeviceID, int dwCallback, int dwInstance, int dwFlags)
{
    *lphMidiOut = 1;
    return 0;
}

int midiOutShortMsg(int hMidiOut, int dwMsg)
{
    fprintf(stderr, "%06X\n", (unsigned int)dwMsg);
    fflush(stderr);
    return 0;
}

int midiOutClose(int hMidiOut)
{
    return 0;
}
