/* Stand-in for the FTDI D2XX driver ftd2xx.dll and a DC590 board with the PLL chip's register
   file behind it, for running the programs under Mono on Linux. Not a driver: no USB is touched.
   Build: gcc -shared -fPIC -O2 -o stubs/ftd2xx/libftd2xx.so stubs/ftd2xx/ftd2xx.c
   Environment, read at load and again at each device count (a rescan, as when boards change):
     DC590_BOARDS  number of boards (default 1, 0 = none); board i is "USB SERIAL CONTROLLER",
                   serial i+1 as "SIM%05d" (SIM00001, SIM00002, ...)
     DC590_EE      the board's stored EE string, first field of the "I" reply (default SOLTEDOR)
     DC590_REG0    status register 0, read-only (default 0x04, LOK set)
     DC590_REG11   REV/PART register 11, read-only (default 0x01, part 1)
     DC590_CABLE   0 = the ribbon cable to the chip is off: register reads get no reply (default 1)
   All boards share one register file and one reply queue; registers 1..10 and 32..37 start at 0.
   The state lives for the whole process, so values survive close and reopen. Handle = board+1. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <stdint.h>

static int boards = 1, cable = 1;
static const char *ee = "SOLTEDOR";
static unsigned char reg[64];
static char q[8192];
static int qn;

static int envint(const char *n, int d)
{
    const char *v = getenv(n);
    return v && *v ? (int)strtol(v, 0, 0) : d;
}

__attribute__((constructor)) static void init(void)
{
    boards = envint("DC590_BOARDS", 1);
    ee = getenv("DC590_EE") ? getenv("DC590_EE") : "SOLTEDOR";
    reg[0] = envint("DC590_REG0", 4);
    reg[11] = envint("DC590_REG11", 1);
    cable = envint("DC590_CABLE", 1);
}

static int ok(int h) { return h > 0 && h <= boards; }

static void put(const char *s)
{
    int n = strlen(s);
    if (qn + n <= (int)sizeof q) { memcpy(q + qn, s, n); qn += n; }
}

int FT_ListDevices(void *a1, void *a2, unsigned flags)
{
    int i = (int)(intptr_t)a1;
    if (flags == 0x80000000u) { init(); *(int *)a1 = boards; return 0; }
    if (!(flags & 0x40000000u) || i < 0 || i >= boards) return 2;
    if (flags & 1) snprintf(a2, 33, "SIM%05d", i + 1);
    else snprintf(a2, 33, "USB SERIAL CONTROLLER");
    return 0;
}

int FT_OpenEx(const char *arg, int flags, int *h)
{
    char s[33];
    int i;
    for (i = 0; i < boards; i++) {
        if (flags == 1) snprintf(s, 33, "SIM%05d", i + 1);
        else strcpy(s, "USB SERIAL CONTROLLER");
        if (arg && !strcmp(arg, s)) { *h = i + 1; qn = 0; return 0; }
    }
    *h = 0;
    return 2;
}

int FT_Close(int h) { return ok(h) ? 0 : 1; }
int FT_ResetDevice(int h) { return ok(h) ? 0 : 1; }
int FT_Purge(int h, int m) { if (!ok(h)) return 1; if (m & 1) qn = 0; return 0; }
int FT_SetTimeouts(int h, int r, int w) { return ok(h) ? 0 : 1; }
int FT_SetBaudRate(int h, int b) { return ok(h) ? 0 : 1; }
int FT_SetDataCharacteristics(int h, unsigned char w, unsigned char s, unsigned char p) { return ok(h) ? 0 : 1; }
int FT_SetFlowControl(int h, int f, unsigned char on, unsigned char off) { return ok(h) ? 0 : 1; }

static int hex2(const char *p)
{
    int i, v = 0, c;
    for (i = 0; i < 2; i++) {
        c = p[i];
        if (c >= '0' && c <= '9') c -= '0';
        else if ((c | 32) >= 'a' && (c | 32) <= 'f') c = (c | 32) - 'a' + 10;
        else return -1;
        v = v * 16 + c;
    }
    return v;
}

/* DC590 commands: xS<addr>S<data>...X writes from register addr/2 on, xS<addr>RR..X reads,
   two hex digits per R; the register steps 11 -> 0, else up by one. i and I identify the board;
   anything else (MSX, CR) is ignored. */
int FT_Write(int h, const char *b, int n, int *done)
{
    int i = 0, r = -1, v;
    char t[8];
    if (!ok(h)) return 1;
    while (i < n) {
        char c = b[i++];
        if (r < 0) {
            if (c == 'x' && i + 2 < n && b[i] == 'S' && (v = hex2(b + i + 1)) >= 0) { r = v >> 1; i += 3; }
            else if (c == 'i') put("STANDIN,USB,0,0,0,DC590,SIM\r\n");
            else if (c == 'I') { put(ee); put(",STANDIN,0\r\n"); }
        } else if (c == 'S' && i + 1 < n && (v = hex2(b + i)) >= 0) {
            if (r != 0 && r != 11) reg[r] = v;
            i += 2;
            r = r == 11 ? 0 : (r + 1) & 63;
        } else if (c == 'R') {
            snprintf(t, sizeof t, "%02X", reg[r]);
            if (cable) put(t);
            r = r == 11 ? 0 : (r + 1) & 63;
        } else {  /* X ends the frame; anything else drops it, a new x starts over */
            r = -1;
            if (c == 'x') i--;
        }
    }
    *done = n;
    return 0;
}

int FT_GetQueueStatus(int h, int *n)
{
    if (!ok(h)) return 1;
    *n = qn;
    return 0;
}

int FT_Read(int h, char *b, int n, int *got)
{
    if (!ok(h)) return 1;
    if (n > qn) n = qn;
    if (n < 0) n = 0;
    memcpy(b, q, n);
    memmove(q, q + n, qn - n);
    qn -= n;
    *got = n;
    return 0;
}
