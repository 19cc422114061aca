/* Stand-in for KtBarcodeW.dll, the scanner driver of the Talbevan Eclipse PDA (a device that can't
   be had here). A scan reads the barcode from the file named by IXROTO_BARCODE_IN. */
#include <ctype.h>
#include "stub.h"

#define ERROR_BAR_INVALIDHANDLE 100
#define ERROR_BAR_READFAIL 113

/* Barcode types, numbered as the printer's BarcodeStyle. */
static const char *type_names[] = { "UPC-A", "UPC-E", "EAN-13", "EAN-8", "CODE39", "ITF", "CODABAR", "CODE128" };
static int opened = 0;

int BAR_ScannerOpen(void) { opened = 1; return 0; }

int BAR_ScannerClose(void)
{
    if (!opened) return ERROR_BAR_INVALIDHANDLE;
    opened = 0;
    return 0;
}

int BAR_GetScannerInfo(void *info)
{
    if (!opened) return ERROR_BAR_INVALIDHANDLE;
    put_ansi(info, "KT barcode scanner stand-in, input from IXROTO_BARCODE_IN");
    return 0;
}

int BAR_StartScan(int *type, int *length, void *data, int sound)
{
    char code[2048];
    int n, i, digits = 1;
    if (!opened) return ERROR_BAR_INVALIDHANDLE;
    n = read_input("IXROTO_BARCODE_IN", code, sizeof code);
    while (n > 0 && (code[n - 1] == '\n' || code[n - 1] == '\r')) code[--n] = 0;
    if (n <= 0) return ERROR_BAR_READFAIL;
    for (i = 0; i < n; i++) if (!isdigit((unsigned char)code[i])) digits = 0;
    *type = !digits ? 7 : n == 13 ? 2 : n == 8 ? 3 : n == 12 ? 0 : 7;
    *length = n;
    put_ansi(data, code);
    return 0;
}

int BAR_GetBarcodeTypeAsString(int type, void *name)
{
    if (type < 0 || type > 7) return -1;
    put_ansi(name, type_names[type]);
    return 0;
}
