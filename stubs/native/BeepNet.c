/* Stand-in for BeepNet.dll, the beeper driver of the Talbevan Eclipse PDA (a device that can't be
   had here): it rings the terminal bell on standard error. */
#include "stub.h"

void BEEP_On(int one, int two)
{
    fputc('\a', stderr);
    fflush(stderr);
}
