/* Stand-in for the Windows DLL functions the program declares (user32, advapi32, kernel32,
   shlwapi, winmm), which Mono cannot call. The build compiles it to libwinapi.so beside the
   program, and the dllmap lines in src/App.config send those calls here. Strings come as
   char* buffers that are filled in place. */
#include <pwd.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <sys/vfs.h>
#include <time.h>
#include <unistd.h>

/* user32: there is no Windows desktop, so no window is known as active and there is no capture
   to release. */
void *GetActiveWindow(void) { return NULL; }
int ReleaseCapture(void) { return 1; }

/* advapi32: the login name of the user running the program; nSize counts the ending null. */
int GetUserNameA(char *buf, unsigned *size)
{
    struct passwd *pw = getpwuid(getuid());
    unsigned n;
    if (!pw) return 0;
    n = strlen(pw->pw_name) + 1;
    if (n > *size) { *size = n; return 0; }
    memcpy(buf, pw->pw_name, n);
    *size = n;
    return 1;
}

/* kernel32: there are no short names, so the path comes back unchanged. A buffer too small
   for it and its null gives the size needed, as Windows does. */
unsigned GetShortPathNameA(const char *path, char *out, unsigned cch)
{
    unsigned n = strlen(path);
    if (n >= cch) return n + 1;
    memcpy(out, path, n + 1);
    return n;
}

static void unix_path(char *p) { for (; *p; p++) if (*p == '\\') *p = '/'; }

/* shlwapi: a UNC path, or a path on an NFS or SMB/CIFS mount. */
int PathIsNetworkPathA(const char *path)
{
    char p[4096];
    struct statfs fs;
    if (!strncmp(path, "\\\\", 2)) return 1;
    snprintf(p, sizeof p, "%s", path);
    unix_path(p);
    if (statfs(p, &fs)) return 0;
    return fs.f_type == 0x6969 || fs.f_type == 0x517B || fs.f_type == (long)0xFF534D42 ||
           fs.f_type == (long)0xFE534D42;
}

/* winmm: one output device, and one MIDI sequencer device that keeps the state the MCI
   command strings set. It makes no sound; a play runs for its span in real time. */
int waveOutGetNumDevs(void) { return 1; }

#define ERR_UNKNOWN_COMMAND 261
#define ERR_NOT_OPEN 263
#define ERR_FILE_NOT_FOUND 275
#define ERR_OUT_OF_RANGE 282
#define ERR_ALIAS_IN_USE 289
#define ERR_INVALID_FILE 296

static char seq_name[256];   /* alias of the open device; empty when closed */
static long seq_length;      /* tune length, ms */
static long seq_pos;         /* position when not playing, ms */
static long seq_start;       /* clock time at which seq_pos was reached, ms */
static long seq_end = -1;    /* position at which the play stops, -1 when not playing */

static long now_ms(void)
{
    struct timespec t;
    clock_gettime(CLOCK_MONOTONIC, &t);
    return t.tv_sec * 1000L + t.tv_nsec / 1000000;
}

/* Brings the position up to now: once the span of a play has run, it stops at its end. */
static void seq_update(void)
{
    long t = now_ms();
    if (seq_end < 0) return;
    seq_pos += t - seq_start;
    seq_start = t;
    if (seq_pos >= seq_end) { seq_pos = seq_end; seq_end = -1; }
}

static unsigned long be(const unsigned char *p, int n)
{
    unsigned long v = 0;
    while (n--) v = v << 8 | *p++;
    return v;
}

static unsigned long varlen(const unsigned char **p, const unsigned char *end)
{
    unsigned long v = 0;
    while (*p < end) { unsigned char c = *(*p)++; v = v << 7 | (c & 0x7F); if (!(c & 0x80)) break; }
    return v;
}

/* Length in ms of a Standard MIDI File: the last event of any track, timed through the tempo
   changes (taken in the order found, as format 0 and 1 files hold them in one track).
   -1 if the file is not one. */
static long midi_length(const unsigned char *d, long size)
{
    unsigned long tempo_tick[256], tempo_us[256], last = 0, tick, t;
    int ntempo = 0, division, i;
    const unsigned char *p, *end, *file_end = d + size;
    double ms = 0;
    if (size < 14 || memcmp(d, "MThd", 4) || be(d + 4, 4) < 6) return -1;
    division = (int)be(d + 12, 2);
    for (p = d + 8 + be(d + 4, 4); p + 8 <= file_end; p = end) {
        unsigned char status = 0;
        unsigned long chunk = be(p + 4, 4);
        end = chunk > (unsigned long)(file_end - p - 8) ? file_end : p + 8 + chunk;
        if (memcmp(p, "MTrk", 4)) continue;
        for (p += 8, tick = 0; p < end;) {
            tick += varlen(&p, end);
            if (p < end && *p & 0x80) status = *p++;
            if (status == 0xFF && p < end) {
                unsigned char type = *p++;
                unsigned long n = varlen(&p, end);
                if (type == 0x51 && n == 3 && p + 3 <= end && ntempo < 256) {
                    tempo_tick[ntempo] = tick; tempo_us[ntempo++] = be(p, 3);
                }
                p += n;
            } else if (status == 0xF0 || status == 0xF7) p += varlen(&p, end);
            else if (status >= 0x80) p += (status & 0xE0) == 0xC0 ? 1 : 2;
            else return -1;
        }
        if (tick > last) last = tick;
    }
    if (division & 0x8000)   /* SMPTE: frames per second times ticks per frame */
        return (long)(last * 1000.0 / ((256 - (division >> 8)) * (division & 0xFF)));
    if (!division) return -1;
    for (t = 0, i = -1; i < ntempo; i++) {
        unsigned long us = i < 0 ? 500000 : tempo_us[i];
        unsigned long to = i + 1 < ntempo && tempo_tick[i + 1] < last ? tempo_tick[i + 1] : last;
        if (to > t) { ms += (to - t) * (us / 1000.0) / division; t = to; }
    }
    return (long)ms;
}

static int seq_open(char *file, const char *alias)
{
    FILE *f;
    long size, len;
    unsigned char *d;
    if (seq_name[0]) return ERR_ALIAS_IN_USE;
    unix_path(file);
    if (!(f = fopen(file, "rb"))) return ERR_FILE_NOT_FOUND;
    fseek(f, 0, SEEK_END);
    size = ftell(f);
    rewind(f);
    d = malloc(size > 0 ? size : 1);
    len = d && fread(d, 1, size, f) == (size_t)size ? midi_length(d, size) : -1;
    free(d);
    fclose(f);
    if (len < 0) return ERR_INVALID_FILE;
    snprintf(seq_name, sizeof seq_name, "%s", alias ? alias : file);
    seq_length = len; seq_pos = 0; seq_end = -1;
    return 0;
}

/* The MCI command string: open, play, status ... mode, stop and close of the sequencer. */
int mciSendStringA(const char *command, char *ret, unsigned retlen, void *hwnd)
{
    char cmd[4096], *w[16], *p = cmd;
    int n = 0, i;
    long from = -1, to = -1;
    snprintf(cmd, sizeof cmd, "%s", command);
    while (n < 16) {   /* words, a quoted one taken whole */
        while (*p == ' ') p++;
        if (!*p) break;
        if (*p == '"') { w[n++] = ++p; p = strchr(p, '"'); if (!p) break; }
        else { w[n++] = p; p += strcspn(p, " "); }
        if (*p) *p++ = 0;
    }
    (void)hwnd;
    if (n < 2) return ERR_UNKNOWN_COMMAND;
    if (!strcasecmp(w[0], "open")) {
        const char *alias = NULL;
        for (i = 2; i + 1 < n; i++) if (!strcasecmp(w[i], "alias")) alias = w[i + 1];
        return seq_open(w[1], alias);
    }
    if (!strcasecmp(w[0], "close") && !strcasecmp(w[1], "all")) { seq_name[0] = 0; return 0; }
    if (!seq_name[0] || strcasecmp(w[1], seq_name)) return ERR_NOT_OPEN;
    seq_update();
    if (!strcasecmp(w[0], "close")) seq_name[0] = 0;
    else if (!strcasecmp(w[0], "stop")) seq_end = -1;
    else if (!strcasecmp(w[0], "status") && n > 2 && !strcasecmp(w[2], "mode")) {
        if (ret && retlen) snprintf(ret, retlen, "%s", seq_end >= 0 ? "playing" : "stopped");
    } else if (!strcasecmp(w[0], "play")) {
        for (i = 2; i + 1 < n; i++) {
            if (!strcasecmp(w[i], "from")) from = atol(w[i + 1]);
            if (!strcasecmp(w[i], "to")) to = atol(w[i + 1]);
        }
        if (from < 0) from = seq_pos;
        if (to < 0) to = seq_length;
        if (from > seq_length || to > seq_length || to < from) return ERR_OUT_OF_RANGE;
        seq_pos = from;
        seq_end = to;
        seq_start = now_ms();
    } else return ERR_UNKNOWN_COMMAND;
    return 0;
}

int mciGetErrorStringA(int error, char *buf, unsigned len)
{
    const char *m;
    switch (error) {
    case ERR_UNKNOWN_COMMAND: m = "The specified command was not recognized."; break;
    case ERR_NOT_OPEN: m = "The specified device is not open or is not recognized by MCI."; break;
    case ERR_FILE_NOT_FOUND: m = "Cannot find the specified file. Make sure the path and filename are correct."; break;
    case ERR_OUT_OF_RANGE: m = "The specified parameter is out of range for the specified command."; break;
    case ERR_ALIAS_IN_USE: m = "The specified alias is already being used in this application. Use a unique alias."; break;
    case ERR_INVALID_FILE: m = "The specified file cannot be played on the specified MCI device. The file may be corrupt, or not in the correct format."; break;
    default: m = "Unknown error."; break;
    }
    if (buf && len) snprintf(buf, len, "%s", m);
    return strcmp(m, "Unknown error.") != 0;
}
