/* Stand-in for SmartNet.dll, the smart card (SIM/SAM) driver of the Talbevan Eclipse PDA (a device
   that can't be had here). Activation answers an ATR; an APDU is answered with its data field
   followed by the status word 90 00. */
#include "stub.h"

#define SMT_RS232_ALEADY_OPENED 155
#define SMT_RS232_OPEN_ERROR 156
#define SMT_CARD_NOT_EXIST 160
#define MT_ERROR (-1)

static const unsigned char atr[] = { 0x3B, 0x68, 0x00, 0x00, 0x49, 0x58, 0x52, 0x4F, 0x54, 0x4F, 0x30, 0x31 };
static int opened = 0;
static int active = 0;

int Smt_Open(void)
{
    if (opened) return SMT_RS232_ALEADY_OPENED;
    opened = 1;
    return 0;
}

int Smt_Close(void)
{
    if (!opened) return SMT_RS232_OPEN_ERROR;
    opened = active = 0;
    return 0;
}

int Smt_ActivateIFD(unsigned char ifd, unsigned char *answer, int *length)
{
    if (!opened) return SMT_RS232_OPEN_ERROR;
    memcpy(answer, atr, sizeof atr);
    *length = sizeof atr;
    active = 1;
    return 0;
}

int Smt_DeActivateIFD(unsigned char ifd)
{
    if (!opened) return SMT_RS232_OPEN_ERROR;
    if (!active) return SMT_CARD_NOT_EXIST;
    active = 0;
    return 0;
}

int Smt_TransmitAPDU(const unsigned char *apdu, unsigned char icc, int length, unsigned char *response, int *response_length)
{
    int data = 0;
    if (!opened) return SMT_RS232_OPEN_ERROR;
    if (!active) return SMT_CARD_NOT_EXIST;
    if (length < 4) return MT_ERROR;
    if (length > 5) {
        data = apdu[4];
        if (5 + data > length) return MT_ERROR;
        memcpy(response, apdu + 5, data);
    }
    response[data] = 0x90;
    response[data + 1] = 0x00;
    *response_length = data + 2;
    return 0;
}
