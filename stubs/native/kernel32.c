/* Stand-in for the Windows kernel32.dll functions the suite declares (INI profile API, Sleep,
   GetCurrentProcess). Paths come as Windows paths: backslashes become slashes, so
   C:\Ms\X\x.ini is the relative path C:/Ms/X/x.ini under the program's working folder. */
#include <ctype.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <unistd.h>

#define MAXLINES 8192

static char *unix_path(const char *file)
{
    char *p = strdup(file ? file : "");
    for (char *c = p; *c; c++)
        if (*c == '\\') *c = '/';
    return p;
}

static char *trim(char *s)
{
    while (isspace((unsigned char)*s)) s++;
    char *e = s + strlen(s);
    while (e > s && isspace((unsigned char)e[-1])) *--e = 0;
    return s;
}

/* Reads the file as lines; returns the count or -1 when it does not exist. */
static int read_lines(const char *path, char **lines)
{
    FILE *f = fopen(path, "r");
    if (!f) return -1;
    char buf[4096];
    int n = 0;
    while (n < MAXLINES && fgets(buf, sizeof buf, f)) {
        buf[strcspn(buf, "\r\n")] = 0;
        lines[n++] = strdup(buf);
    }
    fclose(f);
    return n;
}

static void free_lines(char **lines, int n)
{
    for (int i = 0; i < n; i++) free(lines[i]);
}

/* Section header name of a line, or NULL. */
static int is_section(const char *line, const char *name)
{
    char tmp[4096];
    snprintf(tmp, sizeof tmp, "%s", line);
    char *t = trim(tmp);
    if (*t != '[') return 0;
    char *end = strchr(t, ']');
    if (!end) return 0;
    *end = 0;
    return name == NULL || strcasecmp(trim(t + 1), name) == 0;
}

/* Key of a line (copied into out), 1 when the line is key=value. */
static int line_key(const char *line, char *out, size_t size)
{
    const char *eq = strchr(line, '=');
    if (!eq || line[0] == ';') return 0;
    char tmp[4096];
    snprintf(tmp, sizeof tmp, "%.*s", (int)(eq - line), line);
    snprintf(out, size, "%s", trim(tmp));
    return 1;
}

/* Copies a list of strings, each ended by a NUL, the list ended by a second NUL. */
static int copy_list(char **items, int count, char *buf, int size)
{
    if (size < 2) { if (size > 0) buf[0] = 0; return 0; }
    int pos = 0;
    for (int i = 0; i < count; i++) {
        int len = strlen(items[i]);
        if (pos + len + 2 > size) {
            len = size - pos - 2;
            if (len > 0) { memcpy(buf + pos, items[i], len); pos += len; buf[pos++] = 0; }
            buf[pos] = 0;
            return size - 2;
        }
        memcpy(buf + pos, items[i], len + 1);
        pos += len + 1;
    }
    buf[pos] = 0;
    if (pos == 0) buf[1] = 0;
    return pos;
}

int GetPrivateProfileStringA(const char *section, const char *key, const char *def,
                             char *buf, int size, const char *file)
{
    char *path = unix_path(file);
    char **lines = malloc(sizeof(char *) * MAXLINES);
    int n = read_lines(path, lines);
    free(path);
    char *items[MAXLINES];
    int count = 0, result = -1;
    int in = 0;
    char k[4096];
    for (int i = 0; i < n && result < 0; i++) {
        char *t = lines[i];
        if (is_section(t, NULL)) {
            in = section && is_section(t, section);
            if (!section) {
                char tmp[4096];
                snprintf(tmp, sizeof tmp, "%s", t);
                char *s = trim(tmp) + 1;
                *strchr(s, ']') = 0;
                items[count++] = strdup(trim(s));
            }
            continue;
        }
        if (!in || !line_key(t, k, sizeof k)) continue;
        if (!key) { items[count++] = strdup(k); continue; }
        if (strcasecmp(k, key) == 0) {
            char *v = trim(strchr(t, '=') + 1);
            int len = strlen(v);
            if (len >= 2 && (v[0] == '"' || v[0] == '\'') && v[len - 1] == v[0]) { v[len - 1] = 0; v++; }
            snprintf(buf, size, "%s", v);
            result = strlen(buf);
        }
    }
    if (n > 0) free_lines(lines, n);
    free(lines);
    if (!section || !key) {
        int r = copy_list(items, count, buf, size);
        for (int i = 0; i < count; i++) free(items[i]);
        return r;
    }
    if (result < 0) {
        char tmp[4096];
        snprintf(tmp, sizeof tmp, "%s", def ? def : "");
        snprintf(buf, size, "%s", trim(tmp));
        result = strlen(buf);
    }
    return result;
}

unsigned int GetPrivateProfileIntA(const char *section, const char *key, int def, const char *file)
{
    char buf[256];
    GetPrivateProfileStringA(section, key, "", buf, sizeof buf, file);
    if (!buf[0]) return def;
    return (unsigned int)strtol(buf, NULL, 10);
}

/* Writes key=value in section, making the file and the section where they are missing;
   a NULL value deletes the key, a NULL key deletes the section. */
int WritePrivateProfileStringA(const char *section, const char *key, const char *value, const char *file)
{
    if (!section) return 1; /* a flush of the cache: nothing is cached here */
    char *path = unix_path(file);
    char **lines = malloc(sizeof(char *) * MAXLINES);
    int n = read_lines(path, lines);
    if (n < 0) n = 0;
    int start = -1, end = n, found = -1, last = -1;
    char k[4096];
    for (int i = 0; i < n; i++) {
        if (is_section(lines[i], NULL)) {
            if (start >= 0) { end = i; break; }
            if (is_section(lines[i], section)) start = last = i;
        } else if (start >= 0) {
            if (trim(lines[i])[0]) last = i;
            if (key && found < 0 && line_key(lines[i], k, sizeof k) && strcasecmp(k, key) == 0) found = i;
        }
    }
    FILE *f = fopen(path, "w");
    free(path);
    if (!f) { free_lines(lines, n); free(lines); return 0; }
    for (int i = 0; i < n; i++) {
        if (start >= 0 && !key && i >= start && i < end) continue;
        if (i == found) {
            if (value) fprintf(f, "%s=%s\r\n", key, value);
            continue;
        }
        fprintf(f, "%s\r\n", lines[i]);
        if (i == last && found < 0 && key && value) fprintf(f, "%s=%s\r\n", key, value);
    }
    if (start < 0 && key && value) fprintf(f, "[%s]\r\n%s=%s\r\n", section, key, value);
    fclose(f);
    free_lines(lines, n);
    free(lines);
    return 1;
}

void Sleep(unsigned int ms)
{
    usleep((useconds_t)ms * 1000);
}

int GetCurrentProcess(void)
{
    return -1; /* the pseudo handle Windows gives for the calling process */
}

/* File handles and times (CreateFileA, SetFileTime, CloseHandle and the time conversions) for
   the code that sets a file's last-write time: a handle is the file descriptor. */
#include <fcntl.h>
#include <sys/stat.h>
#include <time.h>

typedef struct { unsigned int low, high; } FILETIME_;
typedef struct { short year, month, dayOfWeek, day, hour, minute, second, ms; } SYSTEMTIME_;

#define EPOCH_1601 11644473600LL /* seconds from 1601-01-01 to 1970-01-01 */

static long long ft_ticks(const FILETIME_ *ft) { return ((long long)ft->high << 32) | ft->low; }
static void set_ticks(FILETIME_ *ft, long long t) { ft->low = (unsigned int)t; ft->high = (unsigned int)(t >> 32); }

int CreateFileA(const char *name, unsigned int access, int share, int security, int disposition, int flags, int tmpl)
{
    static const int create[] = { 0, O_CREAT | O_EXCL, O_CREAT | O_TRUNC, 0, O_CREAT, O_TRUNC };
    int mode = (access & 0x80000000u) && (access & 0x40000000u) ? O_RDWR : (access & 0x40000000u) ? O_WRONLY : O_RDONLY;
    char *path = unix_path(name);
    int fd = open(path, mode | (disposition > 0 && disposition < 6 ? create[disposition] : 0), 0644);
    free(path);
    return fd; /* -1 is INVALID_HANDLE_VALUE */
}

int CloseHandle(int handle)
{
    return close(handle) == 0;
}

/* The calendar fields read as UTC, in 100-ns ticks from 1601. */
int SystemTimeToFileTime(const SYSTEMTIME_ *st, FILETIME_ *ft)
{
    struct tm tm = { .tm_year = st->year - 1900, .tm_mon = st->month - 1, .tm_mday = st->day,
                     .tm_hour = st->hour, .tm_min = st->minute, .tm_sec = st->second };
    set_ticks(ft, ((long long)timegm(&tm) + EPOCH_1601) * 10000000LL + st->ms * 10000LL);
    return 1;
}

/* A time counted on this machine's clock becomes UTC, after its time zone and summer time. */
int LocalFileTimeToFileTime(const FILETIME_ *local, FILETIME_ *utc)
{
    long long ticks = ft_ticks(local);
    time_t secs = (time_t)(ticks / 10000000LL - EPOCH_1601);
    struct tm tm;
    gmtime_r(&secs, &tm);
    tm.tm_isdst = -1;
    set_ticks(utc, ((long long)mktime(&tm) + EPOCH_1601) * 10000000LL + ticks % 10000000LL);
    return 1;
}

/* Only the last-write time is set; the creation and access arguments come as 0. */
int SetFileTime(int handle, int creation, int lastAccess, const FILETIME_ *lastWrite)
{
    struct timespec times[2] = { { 0, UTIME_OMIT }, { 0, UTIME_OMIT } };
    (void)creation; (void)lastAccess;
    if (lastWrite) {
        long long t = ft_ticks(lastWrite) - EPOCH_1601 * 10000000LL;
        times[1].tv_sec = t / 10000000LL;
        times[1].tv_nsec = (t % 10000000LL) * 100;
    }
    return futimens(handle, times) == 0;
}

/* LoadLibraryA/GetProcAddress for a DLL the code names at run time (060's SAT DLL): its name,
   without the folder, is looked up in dllmap.txt (as Mono maps the declared DLLs), and the
   stand-in library it names, beside this one in bin/, is opened with dlopen. */
#include <dlfcn.h>

void *LoadLibraryA(const char *arquivo)
{
    const char *nome = arquivo ? arquivo : "";
    for (const char *c = nome; *c; c++)
        if (*c == '\\' || *c == '/') nome = c + 1;
    char linha[4096], pasta[4096] = "", caminho[4200], dll[256], lib[256];
    FILE *f = fopen("/proc/self/maps", "r");
    while (f && fgets(linha, sizeof linha, f)) {
        char *p = strstr(linha, "/libkernel32.so"), *i = strchr(linha, '/');
        if (p && i) { snprintf(pasta, sizeof pasta, "%.*s", (int)(p - i), i); break; }
    }
    if (f) fclose(f);
    snprintf(caminho, sizeof caminho, "%s/../dllmap.txt", pasta);
    void *modulo = NULL;
    f = fopen(caminho, "r");
    while (f && !modulo && fgets(linha, sizeof linha, f))
        if (linha[0] != '#' && sscanf(linha, "%255s %255s", dll, lib) == 2 && strcasecmp(dll, nome) == 0) {
            snprintf(caminho, sizeof caminho, "%s/lib%s.so", pasta, lib);
            modulo = dlopen(caminho, RTLD_NOW);
        }
    if (f) fclose(f);
    return modulo;
}

void *GetProcAddress(void *modulo, const char *nome)
{
    return modulo && nome ? dlsym(modulo, nome) : NULL;
}
