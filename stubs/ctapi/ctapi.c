/* Stand-in for a card terminal and its CT-API driver (CT_init, CT_data, CT_close), built as
 * libctapi.so. It serves port 1. The card in the terminal is the file named by CTAPI_CARD
 * (none, or no such file: no card): its first line is the kind, KVK or EGK; the next lines are
 * the card's files, one a line (KVK: its data; EGK: file 1, then file 2, read by their short
 * file identifiers 0x81 and 0x82). A request for a card waits its timeout for the file to appear.
 * A read answers at most 256 data bytes (or its Le) and ends in 61 00
 * while more remain, 90 00 at the end; the next read continues where the last reply stopped. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <unistd.h>

#define PORT 1
static int opened = -1;
static char files[3][4096]; /* kind, file 1, file 2 */
static int selected, current, pending;
static size_t pos;

signed char CT_init(unsigned short ctn, unsigned short pn)
{
    if (pn != PORT) return -1;
    opened = ctn;
    return 0;
}

signed char CT_close(unsigned short ctn)
{
    if (ctn != opened) return -1;
    opened = -1;
    return 0;
}

/* Loads the card file; 0 when there is no card. */
static int card(void)
{
    const char *path = getenv("CTAPI_CARD");
    FILE *f = path ? fopen(path, "r") : NULL;
    memset(files, 0, sizeof files);
    if (!f) return 0;
    for (int i = 0; i < 3 && fgets(files[i], sizeof files[i], f); i++)
        files[i][strcspn(files[i], "\r\n")] = 0;
    fclose(f);
    return 1;
}

static unsigned short answer(unsigned char *resp, const char *data, size_t len, unsigned char sw1, unsigned char sw2)
{
    memcpy(resp, data, len);
    resp[len] = sw1;
    resp[len + 1] = sw2;
    return len + 2;
}

/* Answers cmd as the unit addressed does (to: 0 the card, 1 the terminal). */
static signed char data(unsigned char to, unsigned short lenc, unsigned char *cmd, unsigned short *lenr, unsigned char *resp)
{
    if (cmd[0] == 0x20) {
        if (to != 1) { *lenr = answer(resp, "", 0, 0x6E, 0x00); return 0; }
        switch (cmd[1]) {
        case 0x11: /* reset CT */
            selected = pending = 0;
            *lenr = answer(resp, "", 0, 0x90, 0x00);
            break;
        case 0x12: /* request ICC: 90 00 memory card (KVK), 90 01 processor card (EGK), 62 00 none */
            selected = pending = 0;
            /* waits for a card up to the timeout in seconds that the command's data byte gives */
            for (int wait = lenc > 5 ? cmd[5] * 20 : 0; !card() && wait > 0; wait--) usleep(50000);
            if (!files[0][0]) *lenr = answer(resp, "", 0, 0x62, 0x00);
            else *lenr = answer(resp, "", 0, 0x90, strcmp(files[0], "EGK") ? 0x00 : 0x01);
            break;
        case 0x15: /* eject ICC */
            selected = pending = 0;
            *lenr = answer(resp, "", 0, 0x90, 0x00);
            break;
        default:
            *lenr = answer(resp, "", 0, 0x6D, 0x00);
        }
        return 0;
    }
    if (to != 0) { *lenr = answer(resp, "", 0, 0x6E, 0x00); return 0; }
    if (!files[0][0]) return -1;
    switch (cmd[1]) {
    case 0xA4: /* select: the application's last byte, 1 KVK or 2 EGK */
        if (lenc < 11 || cmd[10] != (strcmp(files[0], "EGK") ? 1 : 2)) { *lenr = answer(resp, "", 0, 0x6A, 0x82); break; }
        selected = cmd[10];
        current = 1;
        pending = 0;
        *lenr = answer(resp, "", 0, 0x90, 0x00);
        break;
    case 0xB0: /* read binary */
        if (!selected) { *lenr = answer(resp, "", 0, 0x69, 0x86); break; }
        if (!pending) {
            if (cmd[2] & 0x80) current = cmd[2] & 0x1F;
            if (current < 1 || current > 2 || (selected == 1 && current != 1)) { *lenr = answer(resp, "", 0, 0x6A, 0x82); break; }
            pos = 0;
        }
        /* Le: one byte, or three after a zero byte; 0 asks for 256 */
        size_t le = lenc == 5 ? cmd[4] : lenc == 7 ? cmd[5] << 8 | cmd[6] : 256;
        size_t max = le == 0 || le > 256 ? 256 : le;
        size_t rest = strlen(files[current]) - pos, part = rest > max ? max : rest;
        pending = rest > max;
        *lenr = answer(resp, files[current] + pos, part, pending ? 0x61 : 0x90, 0x00);
        pos += part;
        break;
    case 0x0E: /* erase binary */
        *lenr = answer(resp, "", 0, 0x90, 0x00);
        break;
    default:
        *lenr = answer(resp, "", 0, 0x6D, 0x00);
    }
    return 0;
}

signed char CT_data(unsigned short ctn, unsigned char *dad, unsigned char *sad, unsigned short lenc,
                    unsigned char *cmd, unsigned short *lenr, unsigned char *resp)
{
    unsigned char reply[258];
    unsigned short len = sizeof reply;
    if (ctn != opened || lenc < 4) return -1;
    signed char rc = data(*dad, lenc, cmd, &len, reply);
    if (rc) return rc;
    if (len > *lenr) return -11; /* ERR_MEMORY: the answer does not fit */
    memcpy(resp, reply, len);
    *lenr = len;
    /* the reply goes back to the sender, from the unit addressed */
    unsigned char to = *dad;
    *dad = *sad;
    *sad = to;
    return 0;
}
