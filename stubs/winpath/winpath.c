/*
 * Stand-in for the Windows file system (not part of the suite): an LD_PRELOAD library that lets the
 * programs' Windows paths reach real folders under Linux. Each path argument of the libc calls that
 * Mono and libgdiplus make is rewritten: every '\' becomes '/', and a drive "X:" at the start of the
 * path or right after a '/' (Mono puts the working folder in front of "c:\...") becomes
 * $WINDRIVE_ROOT/x (default $HOME/.windrive). Paths without either are passed on unchanged. As on
 * Windows, names do not depend on case: a part of a rewritten path that does not exist with its case
 * takes the name of the entry of its folder that matches it regardless of case; a new name stays as given.
 * mkdir creates missing parents; execve rewrites the program path and each argument that then names
 * an existing file. Mono's Process.Start drops the backslashes of arguments ("c:\a\b.txt" reaches
 * execve as "c:ab.txt"), so such an argument is matched against the folders under the drive, one
 * entry name at a time.
 */
#define _GNU_SOURCE
#include <ctype.h>
#include <dirent.h>
#include <dlfcn.h>
#include <errno.h>
#include <fcntl.h>
#include <limits.h>
#include <stdarg.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/inotify.h>
#include <sys/stat.h>
#include <sys/statfs.h>
#include <sys/statvfs.h>
#include <sys/time.h>
#include <sys/types.h>
#include <unistd.h>
#include <utime.h>

#define BUF (PATH_MAX * 2)

static int is_drive(const char *p, const char *s)
{
    return isalpha((unsigned char)s[0]) && s[1] == ':' &&
           (s == p || s[-1] == '/' || s[-1] == '\\') &&
           (s[2] == '\0' || s[2] == '/' || s[2] == '\\');
}

static void fix_case(char *path);

/* Returns p itself when nothing is to be rewritten, else the rewritten path in buf. */
static const char *fix(const char *p, char *buf)
{
    const char *s, *drive = NULL;
    int slash = 0;
    if (p == NULL) return p;
    for (s = p; *s; s++) {
        if (*s == '\\') slash = 1;
        if (is_drive(p, s)) drive = s;
    }
    if (!slash && !drive) return p;
    if (drive) {
        const char *root = getenv("WINDRIVE_ROOT");
        char def[PATH_MAX];
        if (root == NULL || *root == '\0') {
            snprintf(def, sizeof def, "%s/.windrive", getenv("HOME") ? getenv("HOME") : "");
            root = def;
        }
        snprintf(buf, BUF, "%s/%c%s", root, tolower((unsigned char)drive[0]), drive + 2);
    } else {
        snprintf(buf, BUF, "%s", p);
    }
    for (char *c = buf; *c; c++)
        if (*c == '\\') *c = '/';
    fix_case(buf);
    return buf;
}

#define REAL(ret, name, ...) \
    static ret (*real_##name)(__VA_ARGS__); \
    if (!real_##name) real_##name = dlsym(RTLD_NEXT, #name)

static int mkdir_parents(const char *path)
{
    char tmp[BUF];
    REAL(int, mkdir, const char *, mode_t);
    snprintf(tmp, sizeof tmp, "%s", path);
    for (char *c = tmp + 1; *c; c++) {
        if (*c == '/') {
            *c = '\0';
            real_mkdir(tmp, 0777);
            *c = '/';
        }
    }
    return 0;
}

static mode_t mode_arg(int flags, va_list ap)
{
    return (flags & (O_CREAT | O_TMPFILE)) ? va_arg(ap, mode_t) : 0;
}

#define OPEN(name) \
    int name(const char *path, int flags, ...) \
    { \
        char b[BUF]; va_list ap; va_start(ap, flags); mode_t m = mode_arg(flags, ap); va_end(ap); \
        REAL(int, name, const char *, int, ...); \
        return real_##name(fix(path, b), flags, m); \
    }
OPEN(open)
OPEN(open64)

#define OPENAT(name) \
    int name(int dirfd, const char *path, int flags, ...) \
    { \
        char b[BUF]; va_list ap; va_start(ap, flags); mode_t m = mode_arg(flags, ap); va_end(ap); \
        REAL(int, name, int, const char *, int, ...); \
        return real_##name(dirfd, fix(path, b), flags, m); \
    }
OPENAT(openat)
OPENAT(openat64)

#define PATH1(ret, name, T, ...) \
    ret name(const char *path, T a) \
    { char b[BUF]; REAL(ret, name, const char *, T); return real_##name(fix(path, b), a); }
PATH1(FILE *, fopen, const char *)
PATH1(FILE *, fopen64, const char *)
PATH1(int, stat, struct stat *)
PATH1(int, lstat, struct stat *)
PATH1(int, stat64, struct stat64 *)
PATH1(int, lstat64, struct stat64 *)
PATH1(int, access, int)
PATH1(int, chmod, mode_t)
PATH1(int, truncate, off_t)
PATH1(int, utime, const struct utimbuf *)
PATH1(char *, realpath, char *)
PATH1(int, statfs, struct statfs *)
PATH1(int, statvfs, struct statvfs *)

#define PATH0(ret, name) \
    ret name(const char *path) \
    { char b[BUF]; REAL(ret, name, const char *); return real_##name(fix(path, b)); }
PATH0(int, rmdir)
PATH0(int, unlink)
PATH0(int, remove)
PATH0(int, chdir)
PATH0(DIR *, opendir)

#define PATH2(name) \
    int name(const char *from, const char *to) \
    { char b1[BUF], b2[BUF]; REAL(int, name, const char *, const char *); return real_##name(fix(from, b1), fix(to, b2)); }
PATH2(rename)
PATH2(link)
PATH2(symlink)

int utimes(const char *path, const struct timeval t[2])
{
    char b[BUF];
    REAL(int, utimes, const char *, const struct timeval *);
    return real_utimes(fix(path, b), t);
}

int mkdir(const char *path, mode_t mode)
{
    char b[BUF];
    const char *p = fix(path, b);
    REAL(int, mkdir, const char *, mode_t);
    if (p != path) mkdir_parents(p);
    return real_mkdir(p, mode);
}

ssize_t readlink(const char *path, char *out, size_t n)
{
    char b[BUF];
    REAL(ssize_t, readlink, const char *, char *, size_t);
    return real_readlink(fix(path, b), out, n);
}

#define FSTATAT(name, T) \
    int name(int dirfd, const char *path, T st, int flags) \
    { char b[BUF]; REAL(int, name, int, const char *, T, int); return real_##name(dirfd, fix(path, b), st, flags); }
FSTATAT(fstatat, struct stat *)
FSTATAT(fstatat64, struct stat64 *)

int statx(int dirfd, const char *path, int flags, unsigned int mask, struct statx *st)
{
    char b[BUF];
    REAL(int, statx, int, const char *, int, unsigned int, struct statx *);
    return real_statx(dirfd, fix(path, b), flags, mask, st);
}

int faccessat(int dirfd, const char *path, int mode, int flags)
{
    char b[BUF];
    REAL(int, faccessat, int, const char *, int, int);
    return real_faccessat(dirfd, fix(path, b), mode, flags);
}

int unlinkat(int dirfd, const char *path, int flags)
{
    char b[BUF];
    REAL(int, unlinkat, int, const char *, int);
    return real_unlinkat(dirfd, fix(path, b), flags);
}

int utimensat(int dirfd, const char *path, const struct timespec t[2], int flags)
{
    char b[BUF];
    REAL(int, utimensat, int, const char *, const struct timespec *, int);
    return real_utimensat(dirfd, fix(path, b), t, flags);
}

int inotify_add_watch(int fd, const char *path, uint32_t mask)
{
    char b[BUF];
    REAL(int, inotify_add_watch, int, const char *, uint32_t);
    return real_inotify_add_watch(fd, fix(path, b), mask);
}

static int exists(const char *p)
{
    struct stat st;
    REAL(int, stat, const char *, struct stat *);
    return real_stat(p, &st) == 0;
}

/* Gives each part of path that does not exist with its case the name of the entry of its folder that
 * matches it regardless of case; from the first part that matches none on, path stays as given. */
static void fix_case(char *path)
{
    char dir[BUF], *name, *end, sep;
    struct dirent *e;
    REAL(DIR *, opendir, const char *);
    if (exists(path)) return;
    for (name = path; *name; name = sep ? end + 1 : end) {
        end = strchrnul(name, '/');
        sep = *end;
        *end = '\0';
        int found = *name == '\0' || exists(path);
        if (!found) {
            snprintf(dir, sizeof dir, "%.*s", (int)(name - path), path);
            DIR *d = real_opendir(*dir ? dir : ".");
            while (d && !found && (e = readdir(d)) != NULL) {
                found = strcasecmp(e->d_name, name) == 0;
                if (found) memcpy(name, e->d_name, end - name);
            }
            if (d) closedir(d);
        }
        *end = sep;
        if (!found) return;
    }
}

/* Finds the file under dir whose path, separators left out, is rest; writes it to dir. */
static int rejoin(char *dir, const char *rest)
{
    struct dirent *e;
    int found = 0;
    size_t len = strlen(dir);
    REAL(DIR *, opendir, const char *);
    DIR *d = real_opendir(dir);
    if (d == NULL) return 0;
    while (!found && (e = readdir(d)) != NULL) {
        size_t n = strlen(e->d_name);
        if (e->d_name[0] == '.' || strncmp(rest, e->d_name, n) != 0 || len + n + 2 > BUF) continue;
        snprintf(dir + len, BUF - len, "/%s", e->d_name);
        found = rest[n] == '\0' ? exists(dir) : rejoin(dir, rest + n);
        if (!found) dir[len] = '\0';
    }
    closedir(d);
    return found;
}

static const char *fix_arg(const char *a, char *buf)
{
    const char *p = fix(a, buf);
    if (p != a && exists(p)) return p;
    if (isalpha((unsigned char)a[0]) && a[1] == ':' && a[2] != '\0' && strchr(a, '/') == NULL) {
        char drive[3] = { a[0], ':', '\0' };
        if (fix(drive, buf) == buf && rejoin(buf, a + 2)) return buf;
    }
    return a;
}

int execve(const char *path, char *const argv[], char *const envp[])
{
    char b[BUF];
    int n = 0;
    REAL(int, execve, const char *, char *const *, char *const *);
    while (argv[n]) n++;
    char **args = calloc(n + 1, sizeof(char *));
    for (int i = 0; i < n; i++) {
        char ab[BUF];
        const char *a = fix_arg(argv[i], ab);
        args[i] = a != argv[i] ? strdup(a) : argv[i];
    }
    return real_execve(fix(path, b), args, envp);
}
