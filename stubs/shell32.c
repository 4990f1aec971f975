/* Stand-in for the Windows shell's SHChangeNotify (Shell32.dll), which this
   machine lacks: built to libShell32.so beside the program, where Mono finds
   the DllImport of "Shell32.dll". It reports the event and flags it was given
   on stderr and returns 0. */
#include <stdio.h>

int SHChangeNotify(int wEventId, int uFlags, int dwItem1, int dwItem2)
{
    fprintf(stderr, "Shell32 stand-in: SHChangeNotify event 0x%X flags 0x%X\n", wEventId, uFlags);
    return 0;
}
