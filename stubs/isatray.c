/* Stand-in for the Firewall Client's tray program ISATRAY, which this machine
   lacks: it says on stdout that it started and stays running until it is ended. */
#include <stdio.h>
#include <unistd.h>

int main(void)
{
    printf("ISATRAY stand-in started\n");
    fflush(stdout);
    for (;;)
        pause();
}
