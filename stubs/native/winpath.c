/* Stand-in for the Windows file system's path rules, preloaded (LD_PRELOAD) into Mono by start,
   CI and the tests: a path with backslashes, as the suite writes C:\Ms\X\x.ini, reaches the
   C library with slashes, so it is the relative path C:/Ms/X/x.ini under the working folder
   (run/). Paths without a backslash pass unchanged. This Mono has no MONO_IOMAP. */
#define _GNU_SOURCE
#include <dirent.h>
#include <dlfcn.h>
#include <errno.h>
#include <fcntl.h>
#include <stdarg.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/ioctl.h>
#include <sys/stat.h>
#include <sys/statvfs.h>
#include <sys/time.h>
#include <sys/syscall.h>
#include <strings.h>
#include <unistd.h>
#include <utime.h>

#define MAP(p, buf) const char *p##_m = map_path(p, buf)

static const char *map_path(const char *path, char *buf)
{
    /* Mono's Process.Start strips the drive letter of the program it starts (C:\Ms\X\x.exe comes
       as /Ms/X/x.exe): such a path that is not there is C:/Ms/... under the working folder */
    if (path && strncasecmp(path, "/ms/", 4) == 0 && syscall(SYS_faccessat, AT_FDCWD, path, F_OK, 0) != 0
        && strlen(path) < 4090) {
        strcpy(buf, "C:"); strcpy(buf + 2, path);
        return buf;
    }
    if (!path || !strchr(path, '\\')) return path;
    /* a share of a computer (\\PC\share\...) is the folder PC/share/... of the working folder,
       as Mono takes such a path */
    if (path[0] == '\\' && path[1] == '\\') path += 2;
    size_t n = strlen(path);
    if (n >= 4096) return path;
    for (size_t i = 0; i <= n; i++) buf[i] = path[i] == '\\' ? '/' : path[i];
    return buf;
}

#define REAL(ret, name, ...) \
    static ret (*real)(__VA_ARGS__); \
    if (!real) real = (ret (*)(__VA_ARGS__))dlsym(RTLD_NEXT, #name)

#define WRAP1(ret, name, T1, T1b)                                      \
    ret name(const char *p, T1 a) {                                     \
        char b[4096]; MAP(p, b); REAL(ret, name, const char *, T1b);    \
        return real(p_m, a); }

#define WRAP0(ret, name)                                                \
    ret name(const char *p) {                                           \
        char b[4096]; MAP(p, b); REAL(ret, name, const char *);         \
        return real(p_m); }

#define WRAP2P(ret, name)                                               \
    ret name(const char *p, const char *q) {                            \
        char b[4096], c[4096]; MAP(p, b); MAP(q, c);                    \
        REAL(ret, name, const char *, const char *);                    \
        return real(p_m, q_m); }

int open(const char *p, int flags, ...)
{
    char b[4096]; MAP(p, b); REAL(int, open, const char *, int, ...);
    va_list ap; va_start(ap, flags); mode_t m = va_arg(ap, int); va_end(ap);
    return real(p_m, flags, m);
}
int open64(const char *p, int flags, ...)
{
    char b[4096]; MAP(p, b); REAL(int, open64, const char *, int, ...);
    va_list ap; va_start(ap, flags); mode_t m = va_arg(ap, int); va_end(ap);
    return real(p_m, flags, m);
}
int openat(int d, const char *p, int flags, ...)
{
    char b[4096]; MAP(p, b); REAL(int, openat, int, const char *, int, ...);
    va_list ap; va_start(ap, flags); mode_t m = va_arg(ap, int); va_end(ap);
    return real(d, p_m, flags, m);
}
int creat(const char *p, mode_t m) { char b[4096]; MAP(p, b); REAL(int, creat, const char *, mode_t); return real(p_m, m); }
FILE *fopen(const char *p, const char *m) { char b[4096]; MAP(p, b); REAL(FILE *, fopen, const char *, const char *); return real(p_m, m); }
FILE *fopen64(const char *p, const char *m) { char b[4096]; MAP(p, b); REAL(FILE *, fopen64, const char *, const char *); return real(p_m, m); }

WRAP1(int, stat, struct stat *, struct stat *)
WRAP1(int, lstat, struct stat *, struct stat *)
WRAP1(int, stat64, struct stat64 *, struct stat64 *)
WRAP1(int, lstat64, struct stat64 *, struct stat64 *)
WRAP1(int, access, int, int)
WRAP1(int, chmod, mode_t, mode_t)
WRAP1(int, utime, const struct utimbuf *, const struct utimbuf *)
WRAP1(int, truncate, off_t, off_t)
WRAP1(int, statvfs, struct statvfs *, struct statvfs *)
WRAP1(char *, realpath, char *, char *)
WRAP0(int, unlink)
WRAP0(int, rmdir)
WRAP0(int, chdir)
WRAP0(DIR *, opendir)
WRAP2P(int, rename)
WRAP2P(int, link)
WRAP2P(int, symlink)

int utimes(const char *p, const struct timeval t[2]) { char b[4096]; MAP(p, b); REAL(int, utimes, const char *, const struct timeval *); return real(p_m, t); }

/* .NET's Directory.CreateDirectory makes the missing parents, which it finds by slashes only:
   a mapped path gets its parents made here. */
int mkdir(const char *p, mode_t m)
{
    char b[4096]; MAP(p, b); REAL(int, mkdir, const char *, mode_t);
    if (p_m == b)
        for (char *s = strchr(b + 1, '/'); s; s = strchr(s + 1, '/')) {
            *s = 0; real(b, m); *s = '/';
        }
    return real(p_m, m);
}

int __xstat(int v, const char *p, struct stat *s) { char b[4096]; MAP(p, b); REAL(int, __xstat, int, const char *, struct stat *); return real(v, p_m, s); }
int __lxstat(int v, const char *p, struct stat *s) { char b[4096]; MAP(p, b); REAL(int, __lxstat, int, const char *, struct stat *); return real(v, p_m, s); }
int __xstat64(int v, const char *p, struct stat64 *s) { char b[4096]; MAP(p, b); REAL(int, __xstat64, int, const char *, struct stat64 *); return real(v, p_m, s); }
int __lxstat64(int v, const char *p, struct stat64 *s) { char b[4096]; MAP(p, b); REAL(int, __lxstat64, int, const char *, struct stat64 *); return real(v, p_m, s); }
int fstatat(int d, const char *p, struct stat *s, int f) { char b[4096]; MAP(p, b); REAL(int, fstatat, int, const char *, struct stat *, int); return real(d, p_m, s, f); }
int faccessat(int d, const char *p, int m, int f) { char b[4096]; MAP(p, b); REAL(int, faccessat, int, const char *, int, int); return real(d, p_m, m, f); }
int unlinkat(int d, const char *p, int f) { char b[4096]; MAP(p, b); REAL(int, unlinkat, int, const char *, int); return real(d, p_m, f); }
int mkdirat(int d, const char *p, mode_t m) { char b[4096]; MAP(p, b); REAL(int, mkdirat, int, const char *, mode_t); return real(d, p_m, m); }
int utimensat(int d, const char *p, const struct timespec t[2], int f) { char b[4096]; MAP(p, b); REAL(int, utimensat, int, const char *, const struct timespec *, int); return real(d, p_m, t, f); }
ssize_t readlink(const char *p, char *buf, size_t n) { char b[4096]; MAP(p, b); REAL(ssize_t, readlink, const char *, char *, size_t); return real(p_m, buf, n); }
/* the program a Windows path names, started through the shell (Process.Start with UseShellExecute),
   which Mono hands to execve as /Ms/X/x.exe */
int execve(const char *p, char *const a[], char *const e[]) { char b[4096]; MAP(p, b); REAL(int, execve, const char *, char *const *, char *const *); return real(p_m, a, e); }
/* FileSystemWatcher: Mono watches a folder through inotify with the path as the code gives it */
int inotify_add_watch(int fd, const char *p, unsigned int m) { char b[4096]; MAP(p, b); REAL(int, inotify_add_watch, int, const char *, unsigned int); return real(fd, p_m, m); }
/* The computer's name as the programs see it (Environment.MachineName, which Mono reads here):
   Windows gives its NetBIOS name in capitals, which the suite compares with names it keeps
   upper-cased (spool destinations, terminals). Other callers (the X library's authority lookup)
   get the name as it is. */
int gethostname(char *nome, size_t n)
{
    REAL(int, gethostname, char *, size_t);
    int r = real(nome, n);
    Dl_info chamador;
    if (r == 0 && dladdr(__builtin_return_address(0), &chamador) && chamador.dli_fname && strstr(chamador.dli_fname, "mono"))
        for (size_t i = 0; i < n && nome[i]; i++) if (nome[i] >= 'a' && nome[i] <= 'z') nome[i] -= 'a' - 'A';
    return r;
}
/* A COM port here is a pseudo-terminal (stubs/Serial, the devices' stand-ins), which has no modem
   lines: Mono's SerialPort sets RTS and DTR as it opens a port, and the terminal's refusal (ENOTTY)
   failed the open. Those requests succeed on it, its lines reading as set. */
int ioctl(int fd, unsigned long pedido, ...)
{
    va_list ap;
    va_start(ap, pedido);
    void *arg = va_arg(ap, void *);
    va_end(ap);
    REAL(int, ioctl, int, unsigned long, void *);
    int r = real(fd, pedido, arg);
    if (r == -1 && errno == ENOTTY && (pedido == TIOCMGET || pedido == TIOCMSET || pedido == TIOCMBIS || pedido == TIOCMBIC)) {
        if (pedido == TIOCMGET) *(int *)arg = TIOCM_DTR | TIOCM_RTS | TIOCM_CTS | TIOCM_DSR | TIOCM_CD;
        return 0;
    }
    return r;
}
