/* Stand-in for MsrNet.dll, the magnetic card reader driver of the Talbevan Eclipse PDA (a device
   that can't be had here). A swipe reads the file named by IXROTO_MSR_IN: track 1, 2 and 3 on
   its first three lines, each with its start sentinel ('%' for track 1, ';' for tracks 2 and 3). */
#include "stub.h"

#define MSR_OPEN_ALREADY 71
#define MSR_HANDLE_CLOSE_ALEADY 75
#define MSR_HANDLE_INVALID 77
#define MSR_READ_DATA_FAIL 78
#define MSR_READ_TRACK2_LENGTH_ERROR 80
#define MSR_DONOTSUPPORTCARD_TRACK2 81
#define MSR_DONOTSUPPORTCARD_TRACK3 83
#define MSR_DONOTSUPPORTCARD_TRACK1 87

static int opened = 0;
static char tracks[3][256];

int MSR_CardOpen(int hwnd)
{
    if (opened) return MSR_OPEN_ALREADY;
    opened = 1;
    return 0;
}

int MSR_CardClose(void)
{
    if (!opened) return MSR_HANDLE_CLOSE_ALEADY;
    opened = 0;
    return 0;
}

/* Reads the swiped card; 0, or the error code of the first wanted track that is not valid. */
static int swipe(int want1, int want2, int want3)
{
    char card[1024], *line = card, *end;
    int i;
    if (!opened) return MSR_HANDLE_INVALID;
    if (read_input("IXROTO_MSR_IN", card, sizeof card) <= 0) return MSR_READ_DATA_FAIL;
    for (i = 0; i < 3; i++) {
        tracks[i][0] = 0;
        if (line == NULL) continue;
        end = strpbrk(line, "\r\n");
        snprintf(tracks[i], sizeof tracks[i], "%.*s", end ? (int)(end - line) : (int)strlen(line), line);
        line = end ? end + strspn(end, "\r\n") : NULL;
    }
    if (want1 && tracks[0][0] != '%') return MSR_DONOTSUPPORTCARD_TRACK1;
    if (want2 && tracks[1][0] != ';') return MSR_DONOTSUPPORTCARD_TRACK2;
    if (want3 && tracks[2][0] != ';') return MSR_DONOTSUPPORTCARD_TRACK3;
    return 0;
}

/* Card number, YY and MM from track 2 (";number=YYMM..."). */
static int card_fields(void *number, void *yy, void *mm)
{
    char buf[64];
    const char *equal = strchr(tracks[1], '=');
    if (equal == NULL || strlen(equal) < 5) return MSR_READ_TRACK2_LENGTH_ERROR;
    snprintf(buf, sizeof buf, "%.*s", (int)(equal - tracks[1] - 1), tracks[1] + 1);
    put_ansi(number, buf);
    snprintf(buf, sizeof buf, "%.2s", equal + 1);
    put_ansi(yy, buf);
    snprintf(buf, sizeof buf, "%.2s", equal + 3);
    put_ansi(mm, buf);
    return 0;
}

int MSR_ReadTrack1Data(void *track1)
{
    int rc = swipe(1, 0, 0);
    if (rc == 0) put_ansi(track1, tracks[0]);
    return rc;
}

int MSR_ReadTrack2Data(void *track2)
{
    int rc = swipe(0, 1, 0);
    if (rc == 0) put_ansi(track2, tracks[1]);
    return rc;
}

int MSR_ReadTrack3Data(void *track3)
{
    int rc = swipe(0, 0, 1);
    if (rc == 0) put_ansi(track3, tracks[2]);
    return rc;
}

int MSR_ReadTrack12Data(void *track1, void *track2)
{
    int rc = swipe(1, 1, 0);
    if (rc != 0) return rc;
    put_ansi(track1, tracks[0]);
    put_ansi(track2, tracks[1]);
    return 0;
}

int MSR_ReadTrack23Data(void *track2, void *track3)
{
    int rc = swipe(0, 1, 1);
    if (rc != 0) return rc;
    put_ansi(track2, tracks[1]);
    put_ansi(track3, tracks[2]);
    return 0;
}

int MSR_ReadTrackData(void *read_data, void *card_num, void *card_yy, void *card_mm, void *track_other)
{
    int rc = swipe(0, 1, 0);
    if (rc == 0) rc = card_fields(card_num, card_yy, card_mm);
    if (rc != 0) return rc;
    put_ansi(read_data, tracks[1]);
    put_ansi(track_other, tracks[2]);
    return 0;
}

int MSR_ReadTrackDataOEM12(void *track1, void *track2, void *card_yy, void *card_mm, void *card_num)
{
    int rc = swipe(1, 1, 0);
    if (rc == 0) rc = card_fields(card_num, card_yy, card_mm);
    if (rc != 0) return rc;
    put_ansi(track1, tracks[0]);
    put_ansi(track2, tracks[1]);
    return 0;
}
