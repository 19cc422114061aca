/* Stand-in for Porti_IrDA.dll, the Woosim IrDA receipt printer driver (a device that can't be had
   here), under both spellings of its entries. Text is spooled, and printed to the printer output
   file by Print_Spool while the printer is connected. */
#include "stub.h"

static int opened = 0;
static char spool[65536];
static size_t spooled = 0;

int Init_Printer(const char *port, int baud, int protocol)
{
    if (opened) return -1;
    opened = 1;
    printer_out("IRDA", "CONNECT %s %d", port != NULL ? port : "", baud);
    return 1;
}

int Close_Printer(void)
{
    if (!opened) return 0;
    opened = 0;
    printer_out("IRDA", "DISCONNECT");
    return 1;
}

int Control_Command(const unsigned char *command, int length)
{
    return length;
}

int Save_Spool(const char *text, int font, int emphasis)
{
    size_t n = text != NULL ? strlen(text) : 0;
    if (spooled + n >= sizeof spool) return -1;
    memcpy(spool + spooled, text, n);
    spooled += n;
    spool[spooled] = 0;
    return (int)spooled;
}

int Print_Spool(int delete_spool)
{
    int n = (int)spooled;
    char *line, *next;
    if (!opened) return 0;
    for (line = spool; spooled > 0 && *line != 0; line = next) {
        next = strchr(line, '\n');
        if (next != NULL) *next++ = 0; else next = line + strlen(line);
        printer_out("IRDA", "%s", line);
    }
    spooled = 0;
    spool[0] = 0;
    return n;
}

void CardRead(int track2) { }
void CardCancel(void) { }

int InitPrinter(const char *port, int baud, int protocol) { return Init_Printer(port, baud, protocol); }
int ClosePrinter(void) { return Close_Printer(); }
int ControlCommand(const unsigned char *command, int length) { return Control_Command(command, length); }
int SaveSpool(const char *text, int font, int emphasis) { return Save_Spool(text, font, emphasis); }
int PrintSpool(int delete_spool) { return Print_Spool(delete_spool); }
