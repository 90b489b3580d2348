/* Stand-in for the D64HDLL.dll board driver (a device, not rebuilt here), built into
 * libD64HDLL.so. Only the calls that the screens make. The cards present are listed by their
 * card IDs in the environment setting D64H_CARDS, separated by commas (such as "0,3"; default
 * one card with ID 0; a setting with no number in it, such as "none", gives no card).
 * d64h_do_writeport keeps a card's 32-bit DO value and d64h_di_readport reads it back, as if a
 * loopback wire joined the two ports. */
#include <stdlib.h>
#include <string.h>

#define SUCCESS_NO_ERROR 0
#define ERROR_INVALID_CARD_ID (-201)
#define ERROR_INVALID_SCANNED_INDEX (-202)
#define ERROR_NO_CARD_FOUND (-316)

#define MAX_CARDS 15

static int cards = -1; /* -1 until the setting is read */
static unsigned char ids[MAX_CARDS];
static unsigned int dout[MAX_CARDS];

static void load(void)
{
    const char *setting = getenv("D64H_CARDS");
    char *end;
    cards = 0;
    for (setting = setting ? setting : "0"; setting && cards < MAX_CARDS; setting = strchr(end, ',')) {
        setting += *setting == ',';
        long id = strtol(setting, &end, 0);
        if (end != setting) {
            ids[cards] = (unsigned char)id;
            dout[cards++] = 0;
        }
    }
}

static int find(unsigned char bCardID)
{
    if (cards < 0)
        load();
    for (int i = 0; i < cards; i++)
        if (ids[i] == bCardID)
            return i;
    return -1;
}

short d64h_scan(short *pCardNum, unsigned char *pAvailCards)
{
    load();
    *pCardNum = (short)cards;
    for (int i = 0; i < cards; i++)
        pAvailCards[i] = ids[i];
    return cards ? SUCCESS_NO_ERROR : ERROR_NO_CARD_FOUND;
}

short d64h_cardinfo_get(unsigned short ScannedIndex, unsigned char *pCardID)
{
    if (cards < 0)
        load();
    if (ScannedIndex >= cards)
        return ERROR_INVALID_SCANNED_INDEX;
    *pCardID = ids[ScannedIndex];
    return SUCCESS_NO_ERROR;
}

short d64h_open(unsigned char bCardID)
{
    return find(bCardID) < 0 ? ERROR_INVALID_CARD_ID : SUCCESS_NO_ERROR;
}

short d64h_close(unsigned char bCardID)
{
    return find(bCardID) < 0 ? ERROR_INVALID_CARD_ID : SUCCESS_NO_ERROR;
}

short d64h_do_writeport(unsigned char bCardID, unsigned int dwValue)
{
    int i = find(bCardID);
    if (i < 0)
        return ERROR_INVALID_CARD_ID;
    dout[i] = dwValue;
    return SUCCESS_NO_ERROR;
}

short d64h_di_readport(unsigned char bCardID, unsigned int *pValue)
{
    int i = find(bCardID);
    if (i < 0)
        return ERROR_INVALID_CARD_ID;
    *pValue = dout[i];
    return SUCCESS_NO_ERROR;
}
