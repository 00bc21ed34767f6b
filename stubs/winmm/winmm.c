/* Stand-in for winmm.dll's mciSendString (the Windows MCI sound device API),
 * loaded by Mono as libwinmm.so. No sound is played. It keeps a small table of
 * aliases: file, mode, WAV length in ms, and the rate/channels/bits from "set";
 * play and record end by the clock after their length. "record" takes samples
 * from the WAV named by $WINMM_MIC (silence, 128, without it or past its end);
 * "save" writes them as an 8-bit unsigned mono PCM WAV. File names match
 * whatever their case, as on Windows. If $WINMM_LOG names a file, each command
 * string is appended to it. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <ctype.h>
#include <time.h>
#include <unistd.h>
#include <dirent.h>

enum { STOPPED, PLAYING, PAUSED, RECORDING };
static const char *modes[] = { "stopped", "playing", "paused", "recording" };

typedef struct {
    char name[64], path[1024];
    int used, mode, pm, rate, ch, bits;
    long len, left;  /* length ms; ms left when paused, -1: none */
    long long end;   /* clock ms when play/record ends, 0: never */
    unsigned char *rec; long nrec;
} Alias;
static Alias tab[8];

static long long now_ms(void)
{
    struct timespec t;
    clock_gettime(CLOCK_MONOTONIC, &t);
    return t.tv_sec * 1000LL + t.tv_nsec / 1000000;
}
static int is(const char *a, const char *b) { return !strcasecmp(a, b); }
static long le(const unsigned char *p, int n)
{
    long v = 0;
    while (n--) v = v << 8 | p[n];
    return v;
}
static void put(unsigned char *p, long v, int n) { while (n--) { *p++ = v & 255; v >>= 8; } }
static void slashes(char *s) { for (; *s; s++) if (*s == '\\') *s = '/'; }
/* As on Windows, a file name matches whatever its case: a path that is not there takes the
 * name of the file in its folder that differs from it only in case. */
static void fold(char *p)
{
    char dir[1024], *b = strrchr(p, '/');
    DIR *d;
    struct dirent *e;
    if (!access(p, F_OK)) return;
    snprintf(dir, sizeof dir, "%.*s", b ? (int)(b - p) + 1 : 1, b ? p : ".");
    if (!(d = opendir(dir))) return;
    b = b ? b + 1 : p;
    while ((e = readdir(d))) if (is(e->d_name, b)) { strcpy(b, e->d_name); break; }
    closedir(d);
}

/* Reads a PCM WAV header, leaves f at the data; returns its bytes or -1. */
static long wav_head(FILE *f, int *rate, int *ch, int *bits)
{
    unsigned char h[16];
    long n;
    *ch = 0;
    if (fread(h, 1, 12, f) != 12 || memcmp(h, "RIFF", 4) || memcmp(h + 8, "WAVE", 4)) return -1;
    while (fread(h, 1, 8, f) == 8) {
        n = le(h + 4, 4);
        if (!memcmp(h, "data", 4)) return *ch > 0 && *rate > 0 && *bits > 0 ? n : -1;
        if (!memcmp(h, "fmt ", 4) && n >= 16) {
            if (fread(h, 1, 16, f) != 16) return -1;
            if (le(h, 2) != 1 && le(h, 2) != 0xFFFE) return -1;
            *ch = le(h + 2, 2); *rate = le(h + 4, 4); *bits = le(h + 14, 2);
            n -= 16;
        }
        if (fseek(f, n + (n & 1), SEEK_CUR)) return -1;
    }
    return -1;
}

static long wav_ms(const char *path)
{
    int r, c, b;
    long d, ms = 0;
    FILE *f = fopen(path, "rb");
    if (!f) return 0;
    d = wav_head(f, &r, &c, &b);
    if (d > 0 && c * b >= 8) ms = (long)(d / (c * b / 8) * 1000LL / r);
    fclose(f);
    return ms;
}

static void mic(unsigned char *buf, long n)
{
    const char *m = getenv("WINMM_MIC");
    unsigned char fr[64];
    int r, c, b, fs;
    long d, i;
    FILE *f;
    memset(buf, 128, n);
    if (!m || !*m || !(f = fopen(m, "rb"))) return;
    d = wav_head(f, &r, &c, &b);
    fs = c * b / 8;
    if (d > 0 && (b == 8 || b == 16) && fs <= 64)
        for (i = 0; i < n && i < d / fs && fread(fr, 1, fs, f) == (size_t)fs; i++)
            buf[i] = b == 8 ? fr[0] : (unsigned char)((signed char)fr[1] + 128);
    fclose(f);
}

static Alias *find(const char *name)
{
    int i;
    for (i = 0; i < 8; i++) if (tab[i].used && is(tab[i].name, name)) return &tab[i];
    return 0;
}
static void drop(Alias *a) { free(a->rec); memset(a, 0, sizeof *a); }
static void upd(Alias *a)
{
    if ((a->mode == PLAYING || a->mode == RECORDING) && a->end && now_ms() >= a->end) a->mode = STOPPED;
}
static int kw(char **t, int n, const char *k)
{
    int i;
    for (i = 2; i < n; i++) if (is(t[i], k)) return i;
    return -1;
}
static long num(char **t, int n, const char *k, long def)
{
    int i = kw(t, n, k);
    return i > 0 && i + 1 < n ? atol(t[i + 1]) : def;
}

static int do_open(char **t, int n)
{
    int i = kw(t, n, "alias"), nw = is(t[1], "new");
    const char *name = i > 0 && i + 1 < n ? t[i + 1] : t[1];
    Alias *a;
    char p[1024];
    if (find(name)) return 289;
    snprintf(p, sizeof p, "%s", t[1]);
    slashes(p);
    fold(p);
    if (!nw && access(p, R_OK)) return 275;
    for (a = tab; a < tab + 8 && a->used; a++) ;
    if (a == tab + 8) return 264;
    memset(a, 0, sizeof *a);
    a->used = 1; a->rate = 8000; a->ch = 1; a->bits = 8;
    snprintf(a->name, sizeof a->name, "%s", name);
    if (!nw) { strcpy(a->path, p); a->len = wav_ms(p); }
    return 0;
}

static int save(Alias *a, char *path)
{
    unsigned char h[44];
    FILE *f;
    int ok;
    slashes(path);
    fold(path);
    if (!(f = fopen(path, "wb"))) return 286;
    memcpy(h, "RIFF", 4); put(h + 4, 36 + a->nrec, 4); memcpy(h + 8, "WAVEfmt ", 8);
    put(h + 16, 16, 4); put(h + 20, 1, 2); put(h + 22, 1, 2);
    put(h + 24, a->rate, 4); put(h + 28, a->rate, 4); put(h + 32, 1, 2); put(h + 34, 8, 2);
    memcpy(h + 36, "data", 4); put(h + 40, a->nrec, 4);
    ok = fwrite(h, 1, 44, f) == 44 && (!a->nrec || fwrite(a->rec, 1, a->nrec, f) == (size_t)a->nrec);
    return fclose(f) || !ok ? 286 : 0;
}

int mciSendStringA(const char *cmd, char *ret, unsigned int retlen, int hwnd)
{
    static const char *cmds[] = { "play", "stop", "close", "pause", "resume", "seek",
        "status", "set", "record", "save", 0 };
    char b[2048], out[32] = "", *t[32], *s = b, *v;
    int n = 0, i, r = 0;
    long from, to;
    Alias *a;
    const char *lg = getenv("WINMM_LOG");
    FILE *f;
    (void)hwnd;
    if (ret && retlen) ret[0] = 0;
    if (lg && *lg && (f = fopen(lg, "a"))) { fprintf(f, "%s\n", cmd ? cmd : ""); fclose(f); }
    if (!cmd) return 274;
    snprintf(b, sizeof b, "%s", cmd);
    while (n < 32) {                      /* split into words; "..." is one word */
        while (isspace((unsigned char)*s)) s++;
        if (!*s) break;
        if (*s == '"') { t[n++] = ++s; while (*s && *s != '"') s++; }
        else { t[n++] = s; while (*s && !isspace((unsigned char)*s)) s++; }
        if (*s) *s++ = 0;
    }
    if (n < 2) return 274;
    v = t[0];
    if (is(v, "open")) return do_open(t, n);
    if (is(v, "close") && is(t[1], "all")) {
        for (i = 0; i < 8; i++) if (tab[i].used) drop(&tab[i]);
        return 0;
    }
    for (i = 0; cmds[i] && !is(v, cmds[i]); i++) ;
    if (!cmds[i]) return 274;
    if (!(a = find(t[1]))) return 263;
    upd(a);
    if (is(v, "play")) {
        from = num(t, n, "from", 0);
        if (from < 0 || from > a->len) from = a->len;
        a->mode = kw(t, n, "wait") > 0 ? STOPPED : PLAYING;
        a->end = kw(t, n, "repeat") > 0 || a->len <= 0 ? 0 : now_ms() + a->len - from;
    } else if (is(v, "stop") || is(v, "seek")) {
        a->mode = STOPPED;
    } else if (is(v, "close")) {
        drop(a);
    } else if (is(v, "pause")) {
        if (a->mode == PLAYING || a->mode == RECORDING) {
            a->pm = a->mode; a->mode = PAUSED;
            a->left = a->end ? (long)(a->end - now_ms()) : -1;
        }
    } else if (is(v, "resume")) {
        if (a->mode == PAUSED) { a->mode = a->pm; a->end = a->left < 0 ? 0 : now_ms() + a->left; }
    } else if (is(v, "status")) {
        if (n < 3) return 274;
        if (is(t[2], "mode")) snprintf(out, sizeof out, "%s", modes[a->mode]);
        else if (is(t[2], "length")) snprintf(out, sizeof out, "%ld", a->len);
        else if (is(t[2], "position")) strcpy(out, "0");
        else return 259;
    } else if (is(v, "set")) {
        if ((i = num(t, n, "samplespersec", 0)) > 0) a->rate = i;
        if ((i = num(t, n, "channels", 0)) > 0) a->ch = i;
        if ((i = num(t, n, "bitspersample", 0)) > 0) a->bits = i;
    } else if (is(v, "record")) {
        from = num(t, n, "from", 0);
        to = num(t, n, "to", from + 1000);
        a->len = to > from ? to - from : 0;
        a->nrec = (long)((long long)a->rate * a->len / 1000);
        free(a->rec);
        if (!(a->rec = malloc(a->nrec + 1))) { a->nrec = 0; return 264; }
        mic(a->rec, a->nrec);
        a->mode = RECORDING;
        a->end = now_ms() + a->len;
    } else {                              /* save */
        if (n < 3) return 274;
        r = save(a, t[2]);
    }
    if (ret && retlen) snprintf(ret, retlen, "%s", out);
    return r;
}
