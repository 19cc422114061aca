/* Stand-in for SystemNet.dll, the terminal information driver of the Talbevan Eclipse PDA (a device
   that can't be had here). It answers with this machine's system name and plain stand-in values. */
#include <sys/utsname.h>
#include <unistd.h>
#include "stub.h"

void SystemReset(void)
{
    printf("SystemNet stand-in: reset requested\n");
    fflush(stdout);
}

int GetOsVersion(void *text)
{
    struct utsname name;
    char buf[128];
    if (uname(&name) != 0) return -1;
    snprintf(buf, sizeof buf, "%.60s %.60s", name.sysname, name.release);
    put_ansi(text, buf);
    return 0;
}

int GetTerminalVersion(void *text) { put_ansi(text, "Eclipse stand-in 1.0"); return 0; }
int GetProductionDate(void *text) { put_ansi(text, __DATE__); return 0; }
int GetDistributor(void *text) { put_ansi(text, "stand-in"); return 0; }
int GetManufacturer(void *text) { put_ansi(text, "Talbevan (stand-in)"); return 0; }

int GetSerialNumber(void *text)
{
    char host[64];
    if (gethostname(host, sizeof host) != 0) return -1;
    host[sizeof host - 1] = 0;
    put_ansi(text, host);
    return 0;
}
