/* Stand-in for PrinterNet.dll, the thermal printer driver of the Talbevan Eclipse PDA (a device
   that can't be had here). What it is sent goes, as text, to the printer output file. Paper and
   head temperature are the stand-in's state: IXROTO_PRINTER_PAPER (1 paper in, 0 out; default 1)
   and IXROTO_PRINTER_TEMPER (1 overheated, 0 normal; default 0). */
#include <stdint.h>
#include "stub.h"

#define PRT_BITMAP_OPEN_FAIL 45
#define PRT_BITMAP_NOT_BM 47
#define SERIAL_PORT_ALEADY_OPENED 2
#define SERIAL_PORT_ALEADY_CLOSED 6
#define SERIAL_PORT_NOT_OPENED 8

typedef struct { int paper; int temper; } PRT_STATUS;

static int opened = 0;

static int state(const char *variable, int fallback)
{
    const char *value = getenv(variable);
    return value != NULL && *value != 0 ? atoi(value) : fallback;
}

int PRT_Open(void)
{
    if (opened) return SERIAL_PORT_ALEADY_OPENED;
    opened = 1;
    printer_out("PRT", "OPEN");
    return 0;
}

int PRT_Close(void)
{
    if (!opened) return SERIAL_PORT_ALEADY_CLOSED;
    opened = 0;
    printer_out("PRT", "CLOSE");
    return 0;
}

int PRT_PortOpen(void) { return opened ? 0 : SERIAL_PORT_NOT_OPENED; }
int PRT_PortRelease(void) { return opened ? 0 : SERIAL_PORT_NOT_OPENED; }

int PRT_PrinterInit(void)
{
    if (!opened) return SERIAL_PORT_NOT_OPENED;
    printer_out("PRT", "INIT");
    return 0;
}

int PRT_PrintText(const uint16_t *text, int option)
{
    char line[8192];
    if (!opened) return SERIAL_PORT_NOT_OPENED;
    utf16_to_utf8(text, line, sizeof line);
    printer_out("PRT", "TEXT style=%d %s", option, line);
    return 0;
}

int PRT_PrintBarcode(const uint16_t *data, int height, int width, int system, int hri)
{
    char code[512];
    if (!opened) return SERIAL_PORT_NOT_OPENED;
    utf16_to_utf8(data, code, sizeof code);
    printer_out("PRT", "BARCODE system=%d height=%d width=%d hri=%d %s", system, height, width, hri, code);
    return 0;
}

int PRT_PrintBitmap(const uint16_t *file)
{
    char path[1024], magic[2];
    FILE *f;
    if (!opened) return SERIAL_PORT_NOT_OPENED;
    utf16_to_utf8(file, path, sizeof path);
    if ((f = fopen(path, "rb")) == NULL) return PRT_BITMAP_OPEN_FAIL;
    if (fread(magic, 1, 2, f) != 2 || magic[0] != 'B' || magic[1] != 'M') {
        fclose(f);
        return PRT_BITMAP_NOT_BM;
    }
    fclose(f);
    printer_out("PRT", "BITMAP %s", path);
    return 0;
}

int PRT_LineFeed(int n)
{
    if (!opened) return SERIAL_PORT_NOT_OPENED;
    printer_out("PRT", "FEED %d dots", n);
    return 0;
}

int PRT_LineFeedByLine(int line)
{
    if (!opened) return SERIAL_PORT_NOT_OPENED;
    printer_out("PRT", "FEED %d lines", line);
    return 0;
}

int PRT_BackFeed(int n)
{
    if (!opened) return SERIAL_PORT_NOT_OPENED;
    printer_out("PRT", "BACKFEED %d dots", n);
    return 0;
}

int PRT_SetDensity(int density)
{
    if (!opened) return SERIAL_PORT_NOT_OPENED;
    printer_out("PRT", "DENSITY %d", density);
    return 0;
}

int PRT_SetLineSpacing(int space)
{
    if (!opened) return SERIAL_PORT_NOT_OPENED;
    printer_out("PRT", "LINESPACING %d", space);
    return 0;
}

int PRT_TestPrint(void)
{
    if (!opened) return SERIAL_PORT_NOT_OPENED;
    printer_out("PRT", "TEST PRINT");
    return 0;
}

int PRT_CheckStatus(PRT_STATUS *status)
{
    if (!opened) return SERIAL_PORT_NOT_OPENED;
    status->paper = state("IXROTO_PRINTER_PAPER", 1);
    status->temper = state("IXROTO_PRINTER_TEMPER", 0);
    return 0;
}

int PRT_CheckPaper(int *paper)
{
    if (!opened) return SERIAL_PORT_NOT_OPENED;
    *paper = state("IXROTO_PRINTER_PAPER", 1);
    return 0;
}

int PRT_CheckHeadTemper(int *temper)
{
    if (!opened) return SERIAL_PORT_NOT_OPENED;
    *temper = state("IXROTO_PRINTER_TEMPER", 0);
    return 0;
}
