/* Shared by the native device stand-ins (see README, "Stand-ins"). */
#ifndef STUB_H
#define STUB_H
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <stdarg.h>
#include <stdint.h>

/* Writes ANSI bytes into a caller's char[] buffer the way the device drivers do: one byte after
   the other in the buffer's memory, so two bytes share one 16-bit slot, then a terminating 0. */
static inline void put_ansi(void *buffer, const char *text)
{
    strcpy((char *)buffer, text);
}

/* Reads the file an environment variable names into buf (at most size-1 bytes, trailing line
   breaks dropped). Returns the length, or -1 when the variable or the file is missing. */
static inline int read_input(const char *variable, char *buf, size_t size)
{
    const char *path = getenv(variable);
    FILE *f;
    size_t n;
    if (path == NULL || *path == 0 || (f = fopen(path, "rb")) == NULL)
        return -1;
    n = fread(buf, 1, size - 1, f);
    fclose(f);
    buf[n] = 0;
    return (int)n;
}

/* Appends one line to the printer output file (IXROTO_PRINTER_OUT, else printer_output.txt in
   the working folder). */
static inline void printer_out(const char *device, const char *format, ...)
{
    const char *path = getenv("IXROTO_PRINTER_OUT");
    FILE *f = fopen(path != NULL && *path != 0 ? path : "printer_output.txt", "ab");
    va_list args;
    if (f == NULL)
        return;
    fprintf(f, "[%s] ", device);
    va_start(args, format);
    vfprintf(f, format, args);
    va_end(args);
    fputc('\n', f);
    fclose(f);
}

/* A 0-terminated UTF-16 text (a .NET char[]) as UTF-8 in out. */
static inline void utf16_to_utf8(const uint16_t *text, char *out, size_t size)
{
    size_t n = 0;
    for (; *text != 0 && n + 4 < size; text++) {
        uint16_t c = *text;
        if (c < 0x80) {
            out[n++] = (char)c;
        } else if (c < 0x800) {
            out[n++] = (char)(0xC0 | (c >> 6));
            out[n++] = (char)(0x80 | (c & 0x3F));
        } else {
            out[n++] = (char)(0xE0 | (c >> 12));
            out[n++] = (char)(0x80 | ((c >> 6) & 0x3F));
            out[n++] = (char)(0x80 | (c & 0x3F));
        }
    }
    out[n] = 0;
}

#endif
