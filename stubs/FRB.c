/* Stand-in for the FRB.dll board driver (a device, not rebuilt here), built into libFRB.so.
 * Only the calls that the screens make. The number of boards comes from the environment
 * setting FRB_BOARDS (default 1; 0 gives no board). What FRB_SendSABoard writes is kept per
 * board, port and SA channel, and RA channel n (8 to 15) reads back SA channel n-8 of the
 * same board and port, as if a loopback wire joined them. */
#include <stdlib.h>

#define FRB_NoError 0
#define FRB_ExceedBoardNumber 5
#define FRB_InputParameterError 6

#define PORTS 2
#define CHANNELS 8

static unsigned short boards;
static unsigned short (*sa)[PORTS][CHANNELS];

unsigned short FRB_DriverInit(unsigned short *wTotalBoards)
{
    const char *setting = getenv("FRB_BOARDS");
    boards = setting ? (unsigned short)atoi(setting) : 1;
    free(sa);
    sa = calloc(boards ? boards : 1, sizeof *sa);
    *wTotalBoards = boards;
    return FRB_NoError;
}

void FRB_DriverClose(void)
{
    free(sa);
    sa = NULL;
    boards = 0;
}

static unsigned short check(unsigned short wBoardNo, unsigned short wPort, unsigned short SAn)
{
    if (wBoardNo >= boards)
        return FRB_ExceedBoardNumber;
    if (wPort >= PORTS || SAn >= CHANNELS)
        return FRB_InputParameterError;
    return FRB_NoError;
}

unsigned short FRB_SendSABoard(unsigned short wBoardNo, unsigned short wPort, unsigned short SAn,
                               unsigned short wOutputData)
{
    unsigned short err = check(wBoardNo, wPort, SAn);
    if (err == FRB_NoError)
        sa[wBoardNo][wPort][SAn] = wOutputData;
    return err;
}

unsigned short FRB_ReceiveRABoard(unsigned short wBoardNo, unsigned short wPort, unsigned short RAn,
                                  unsigned short *wInputData)
{
    unsigned short err = RAn < CHANNELS ? FRB_InputParameterError : check(wBoardNo, wPort, RAn - CHANNELS);
    *wInputData = err == FRB_NoError ? sa[wBoardNo][wPort][RAn - CHANNELS] : 0;
    return err;
}
