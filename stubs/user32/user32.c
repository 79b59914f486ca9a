/*
 * Stand-in for the BeholdTV TV tuner program and the few Windows user32 functions ZenraVo
 * uses to talk to it; used on non-Windows machines. Built as libuser32stub.so:
 *     cc -shared -fPIC -O2 -o <bin>/libuser32stub.so stubs/user32/user32.c
 * Mono reaches it through <dllmap> entries (user32.dll, User32.dll, user32) in the exe's
 * .config. Mono passes strings as UTF-8 and looks up the exact entry-point names below.
 *
 * The tuner's state is a text file a user edits: $BEHOLD_TUNER_FILE, else ./BeholdTV.txt.
 * It is re-read on every call. No file = tuner not running (FindWindow returns 0, every
 * message returns 0). Blank lines and lines starting with # are ignored. UTF-8 text:
 *
 *     # FM station list named "Мой список": settings window "Настройки - FM радио (Мой список)"
 *     list=Мой список
 *     # optional: main window caption becomes "BeholdTV.Дача" instead of "BeholdTV"
 *     instance=Дача
 *     # one line per station, channel 1 first: <L> <R> <carrier> [name...]
 *     # L, R = output levels 0..100; carrier = OK or ---
 *     70 65 OK Радио Ромашка
 *     0 0 --- Тишина
 *
 * Windows: main = class TMain, handle 0x10010 (65552); FM settings = class TFMSettings,
 * handle 0x10020. Without a list= line there is no FM settings window. Station lines that do not start with
 * two numbers are ignored. Channel, volume and mute live in the calling process: channel 1,
 * volume 0xFFFF, not muted at start.
 */
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

#define WM_BHCMD 1224
/* Window handles. The FM settings window's controls form this tree (5 = GW_CHILD,
   2 = GW_HWNDNEXT); ZenraVo's walk 5,5,5,2,2,5,5,2 ends on the carrier label:
   SETTINGS > PAGE > PHASE > { CARD, GROUP1, GROUP2 > PANEL > { STATION, CARRIER } } */
enum { MAIN = 0x10010, SETTINGS = 0x10020, PAGE, PHASE, CARD, GROUP1, GROUP2, PANEL,
       STATION, CARRIER };
static const struct { int h, parent, child, next; const char *text; } wins[] = {
    { MAIN,     0,        0,       SETTINGS, NULL },
    { SETTINGS, 0,        PAGE,    0,        NULL },
    { PAGE,     SETTINGS, PHASE,   0,        "FM радио" },
    { PHASE,    PAGE,     CARD,    0,        "Фаза" },
    { CARD,     PHASE,    0,       GROUP1,   "Выбор аудиокарты" },
    { GROUP1,   PHASE,    0,       GROUP2,   "" },
    { GROUP2,   PHASE,    PANEL,   0,        "" },
    { PANEL,    GROUP2,   STATION, 0,        "" },
    { STATION,  PANEL,    0,       CARRIER,  NULL },
    { CARRIER,  PANEL,    0,       0,        NULL },
};
#define NWINS ((int)(sizeof wins / sizeof wins[0]))

static int cur_channel = 1, volume = 0xFFFF, muted = 0;

struct tuner {
    int running, has_list, count;      /* count = number of stations */
    char list[256], instance[256];
    int l, r, ok;                      /* current channel's station (0 if none) */
    char name[256];
};

static void copy_trim(char *dst, size_t size, const char *src)
{
    size_t n = strlen(src);
    while (n && (src[n - 1] == '\n' || src[n - 1] == '\r' || src[n - 1] == ' ')) n--;
    if (n >= size) n = size - 1;
    memcpy(dst, src, n);
    dst[n] = 0;
}

static int clamp100(int v) { return v < 0 ? 0 : v > 100 ? 100 : v; }

static void read_tuner(struct tuner *t)
{
    const char *path = getenv("BEHOLD_TUNER_FILE");
    char line[1024];
    FILE *f = fopen(path && *path ? path : "BeholdTV.txt", "r");
    memset(t, 0, sizeof *t);
    if (!f) return;
    t->running = 1;
    while (fgets(line, sizeof line, f)) {
        char *p = line, carrier[8];
        int l, r, used = 0;
        if (!strchr(line, '\n')) {                 /* drop the rest of an overlong line */
            int c;
            while ((c = fgetc(f)) != EOF && c != '\n') ;
        }
        if (!strncmp(p, "\xEF\xBB\xBF", 3)) p += 3;       /* UTF-8 byte order mark */
        while (*p == ' ' || *p == '\t') p++;
        if (*p == '#' || *p == '\n' || *p == '\r' || !*p) continue;
        if (!strncmp(p, "list=", 5)) { t->has_list = 1; copy_trim(t->list, sizeof t->list, p + 5); continue; }
        if (!strncmp(p, "instance=", 9)) { copy_trim(t->instance, sizeof t->instance, p + 9); continue; }
        if (sscanf(p, "%d %d %7s %n", &l, &r, carrier, &used) < 3) continue;
        if (++t->count == cur_channel) {
            t->l = clamp100(l);
            t->r = clamp100(r);
            t->ok = !strcmp(carrier, "OK") || !strcmp(carrier, "ok");
            copy_trim(t->name, sizeof t->name, used ? p + used : "");
        }
    }
    fclose(f);
}

/* Caption of window h as the running tuner shows it; NULL if there is no such window. */
static const char *caption(const struct tuner *t, int h, char *buf, size_t size)
{
    int i;
    if (!t->running) return NULL;
    if (h == MAIN) {
        snprintf(buf, size, t->instance[0] ? "BeholdTV.%s" : "BeholdTV", t->instance);
        return buf;
    }
    if (!t->has_list) return NULL;
    if (h == SETTINGS) { snprintf(buf, size, "Настройки - FM радио (%s)", t->list); return buf; }
    if (h == STATION) return t->name;
    if (h == CARRIER) return t->ok ? "OK" : "---";
    for (i = 0; i < NWINS; i++) if (wins[i].h == h) return wins[i].text;
    return NULL;
}

/* Next code point of UTF-8 text, folded to lower case for ASCII and Cyrillic (FindWindow
   compares without regard to case). */
static unsigned next_folded(const unsigned char **s)
{
    const unsigned char *p = *s;
    unsigned c = *p++;
    if (c >= 0xC0) {
        int extra = c >= 0xF0 ? 3 : c >= 0xE0 ? 2 : 1;
        c &= 0x3F >> extra;
        while (extra-- && (*p & 0xC0) == 0x80) c = (c << 6) | (*p++ & 0x3F);
    }
    *s = p;
    if (c >= 'A' && c <= 'Z') return c + 32;
    if (c >= 0x410 && c <= 0x42F) return c + 32;           /* А..Я */
    if (c >= 0x400 && c <= 0x40F) return c + 80;           /* Ѐ..Џ, Ё */
    return c;
}

static int same_text(const char *a, const char *b)
{
    const unsigned char *p = (const unsigned char *)a, *q = (const unsigned char *)b;
    while (*p && *q) if (next_folded(&p) != next_folded(&q)) return 0;
    return !*p && !*q;
}

/* A VB "Declare" passes a String as a buffer that Mono copies back into the String after the
   call, reading as many bytes as the String had characters. Cyrillic UTF-8 takes two bytes a
   letter, so that copy would end inside a letter and throw. Shorten the text in place to
   whole letters within that many bytes, padded with '?'. Call after using the text.
   (A Nothing String in such a call makes Mono throw NullReferenceException after the call;
   nothing here can prevent that: use the DllImport form for a NULL argument.) */
static void fit_for_copy_back(char *s)
{
    size_t units = 0, keep, i, len;
    if (!s) return;
    len = strlen(s);
    for (i = 0; i < len; i++) {
        unsigned char c = (unsigned char)s[i];
        if ((c & 0xC0) != 0x80) units += c >= 0xF0 ? 2 : 1;      /* UTF-16 units */
    }
    if (len <= units) return;
    for (keep = units; keep > 0 && ((unsigned char)s[keep] & 0xC0) == 0x80; keep--) ;
    memset(s + keep, '?', units - keep);
    s[units] = 0;
}

intptr_t FindWindow(char *lpClassName, char *lpWindowName)
{
    struct tuner t;
    char buf[600];
    intptr_t found = 0;
    read_tuner(&t);
    if (t.running && (!lpClassName || same_text(lpClassName, "TMain"))
        && (!lpWindowName || same_text(lpWindowName, caption(&t, MAIN, buf, sizeof buf))))
        found = MAIN;
    else if (t.has_list && lpWindowName && (!lpClassName || same_text(lpClassName, "TFMSettings"))
             && same_text(lpWindowName, caption(&t, SETTINGS, buf, sizeof buf)))
        found = SETTINGS;
    fit_for_copy_back(lpClassName);
    fit_for_copy_back(lpWindowName);
    return found;
}

intptr_t FindWindowEx(intptr_t parent, intptr_t after, char *lpClassName, char *lpWindowName)
{
    (void)parent; (void)after;
    fit_for_copy_back(lpClassName);
    fit_for_copy_back(lpWindowName);
    return 0;
}

intptr_t GetWindow(intptr_t hWnd, uint32_t cmd)
{
    struct tuner t;
    char buf[600];
    int i;
    read_tuner(&t);
    if (!caption(&t, (int)hWnd, buf, sizeof buf)) return 0;
    for (i = 0; i < NWINS; i++) {
        if (wins[i].h != hWnd) continue;
        if (cmd == 5) return wins[i].child;
        if (cmd == 2) return wins[i].next == SETTINGS && !t.has_list ? 0 : wins[i].next;
        if (cmd == 3) {                                     /* GW_HWNDPREV */
            int j;
            for (j = 0; j < NWINS; j++) if (wins[j].next == hWnd) return wins[j].h;
        }
    }
    return 0;
}

int GetWindowTextA(int hWnd, char *lpString, int nMaxCount)
{
    struct tuner t;
    char buf[600];
    const char *text;
    int n;
    if (!lpString || nMaxCount <= 0) return 0;
    read_tuner(&t);
    text = caption(&t, hWnd, buf, sizeof buf);
    if (!text) text = "";
    n = (int)strlen(text);
    if (n > nMaxCount - 1) {                       /* cut on a whole UTF-8 letter */
        n = nMaxCount - 1;
        while (n > 0 && ((unsigned char)text[n] & 0xC0) == 0x80) n--;
    }
    memcpy(lpString, text, n);
    lpString[n] = 0;
    return n;                                      /* bytes copied, as the ANSI call counts */
}

/* The tuner's own handling of WM_BHCMD. */
static intptr_t tuner_message(intptr_t hWnd, unsigned msg, uint32_t cmd, uint32_t arg)
{
    struct tuner t;
    read_tuner(&t);
    if (!t.running || hWnd != MAIN || msg != WM_BHCMD) return 0;
    switch (cmd) {
    case 1225:                                     /* switch to channel arg (1-based) */
        if (arg < 1 || arg > (uint32_t)t.count) return 0;
        cur_channel = (int)arg;
        return 1;
    case 1304:                                     /* set volume 0..0xFFFF */
        if (arg > 0xFFFF) return 0;
        volume = (int)arg;
        return 1;
    case 1247: return volume;
    case 1306: muted = arg != 0; return 1;         /* nonzero = muted */
    case 1309: return 1;                           /* tuner is there */
    case 1310: return 1;
    case 1311: return cur_channel;
    }
    return 0;
}

int SendMessageA(intptr_t hWnd, int wMsg, int wParam, uint32_t lParam)
{
    return (int)tuner_message(hWnd, (unsigned)wMsg, (uint32_t)wParam, lParam);
}

intptr_t SendMessage(intptr_t hWnd, uint32_t Msg, intptr_t wParam, intptr_t lParam)
{
    return tuner_message(hWnd, Msg, (uint32_t)wParam, (uint32_t)lParam);
}

/* Queued in Windows; here the tuner acts at once. Returns 1 if the window exists. */
int PostMessage(intptr_t hWnd, int msg, int wParam, int lParam)
{
    struct tuner t;
    read_tuner(&t);
    if (!t.running || hWnd != MAIN) return 0;
    tuner_message(hWnd, (unsigned)msg, (uint32_t)wParam, (uint32_t)lParam);
    return 1;
}

int ShowWindow(intptr_t hWnd, int nCmdShow) { (void)hWnd; (void)nCmdShow; return 1; }

void mouse_event(int dwFlags, int dx, int dy, int cButtons, int dwExtraInfo)
{
    (void)dwFlags; (void)dx; (void)dy; (void)cButtons; (void)dwExtraInfo;
}

/* For the NAudio stand-in's output meter: the current station's levels 0..100, 0 when the
   tuner is muted or not running. Returns 1 while the tuner runs. */
int BeholdStubOutputLevels(int *left, int *right)
{
    struct tuner t;
    read_tuner(&t);
    *left = t.running && !muted ? t.l : 0;
    *right = t.running && !muted ? t.r : 0;
    return t.running;
}
