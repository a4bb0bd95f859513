/*
 * Stand-in for the Windows kernel32.dll profile (ini file) calls under Mono on Linux:
 * GetPrivateProfileStringA, WritePrivateProfileStringA, GetWindowsDirectoryA.
 * Built by build.sh into libkernel32.so and mapped with <dllmap> in the programs' App.config.
 *
 * Behaviour as Windows documents it for these calls: section and key names compared without
 * case; a NULL section lists the section names, a NULL key the key names of a section (each
 * NUL-terminated, one more NUL at the end); a missing key gives the default; a NULL value
 * deletes the key, a NULL key the section; files and sections are created as needed.
 * Here: "\" in file names is read as "/"; Mono passes "ANSI" strings as UTF-8, so files are
 * written as UTF-8 (lines that are not valid UTF-8 are read as Windows-1252) and the returned
 * counts are characters of the UTF-8 text. Readers and writers lock the file (flock).
 */
#include <ctype.h>
#include <errno.h>
#include <fcntl.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <sys/file.h>
#include <sys/stat.h>
#include <unistd.h>

typedef struct { char **line; int n, cap; } Ini;

static const unsigned short cp1252_80[32] = {
    0x20AC, 0x81, 0x201A, 0x0192, 0x201E, 0x2026, 0x2020, 0x2021, 0x02C6, 0x2030, 0x0160, 0x2039, 0x0152, 0x8D, 0x017D, 0x8F,
    0x90, 0x2018, 0x2019, 0x201C, 0x201D, 0x2022, 0x2013, 0x2014, 0x02DC, 0x2122, 0x0161, 0x203A, 0x0153, 0x9D, 0x017E, 0x0178 };

static int valid_utf8(const unsigned char *s, size_t n)
{
    size_t i = 0;
    while (i < n) {
        int k = s[i] < 0x80 ? 0 : (s[i] & 0xE0) == 0xC0 ? 1 : (s[i] & 0xF0) == 0xE0 ? 2 : (s[i] & 0xF8) == 0xF0 ? 3 : -1;
        if (k < 0 || i + k >= n) return 0;
        for (int j = 1; j <= k; j++)
            if ((s[i + j] & 0xC0) != 0x80) return 0;
        i += k + 1;
    }
    return 1;
}

/* One line of the file as a UTF-8 string (Windows-1252 converted). */
static char *line_utf8(const char *s, size_t n)
{
    char *out = malloc(n * 3 + 1), *o = out;
    if (valid_utf8((const unsigned char *)s, n)) {
        memcpy(out, s, n);
        out[n] = 0;
        return out;
    }
    for (size_t i = 0; i < n; i++) {
        unsigned c = (unsigned char)s[i];
        if (c >= 0x80 && c < 0xA0) c = cp1252_80[c - 0x80];
        if (c < 0x80) *o++ = (char)c;
        else if (c < 0x800) { *o++ = (char)(0xC0 | c >> 6); *o++ = (char)(0x80 | (c & 0x3F)); }
        else { *o++ = (char)(0xE0 | c >> 12); *o++ = (char)(0x80 | (c >> 6 & 0x3F)); *o++ = (char)(0x80 | (c & 0x3F)); }
    }
    *o = 0;
    return out;
}

static void add_line(Ini *ini, int at, char *s)
{
    if (ini->n == ini->cap) {
        ini->cap = ini->cap ? ini->cap * 2 : 32;
        ini->line = realloc(ini->line, sizeof(char *) * ini->cap);
    }
    memmove(ini->line + at + 1, ini->line + at, sizeof(char *) * (ini->n - at));
    ini->line[at] = s;
    ini->n++;
}

static void del_lines(Ini *ini, int from, int to)
{
    for (int i = from; i < to; i++) free(ini->line[i]);
    memmove(ini->line + from, ini->line + to, sizeof(char *) * (ini->n - to));
    ini->n -= to - from;
}

static void free_ini(Ini *ini)
{
    del_lines(ini, 0, ini->n);
    free(ini->line);
}

/* Opens the file ("\" read as "/") and takes the lock; -1 when it cannot be opened. */
static int open_locked(const char *name, int flags, int lock)
{
    char *path = strdup(name);
    for (char *p = path; *p; p++)
        if (*p == '\\') *p = '/';
    int fd = open(path, flags, 0666), err = errno;
    free(path);
    if (fd >= 0) flock(fd, lock);
    errno = err;
    return fd;
}

static void read_ini(int fd, Ini *ini)
{
    struct stat st;
    memset(ini, 0, sizeof *ini);
    if (fstat(fd, &st) != 0) return;
    char *buf = malloc(st.st_size + 1);
    ssize_t len = 0, r;
    while (len < st.st_size && (r = read(fd, buf + len, st.st_size - len)) > 0) len += r;
    size_t start = 0;
    if (len >= 3 && memcmp(buf, "\xEF\xBB\xBF", 3) == 0) start = 3;
    for (size_t i = start; i <= (size_t)len; i++) {
        if (i == (size_t)len || buf[i] == '\n') {
            size_t e = i;
            if (e > start && buf[e - 1] == '\r') e--;
            if (i < (size_t)len || e > start) add_line(ini, ini->n, line_utf8(buf + start, e - start));
            start = i + 1;
        }
    }
    free(buf);
}

static int write_ini(int fd, const Ini *ini)
{
    size_t len = 0, pos = 0;
    for (int i = 0; i < ini->n; i++) len += strlen(ini->line[i]) + 2;
    char *buf = malloc(len + 1);
    for (int i = 0; i < ini->n; i++) pos += (size_t)sprintf(buf + pos, "%s\r\n", ini->line[i]);
    int ok = lseek(fd, 0, SEEK_SET) == 0 && write(fd, buf, len) == (ssize_t)len && ftruncate(fd, len) == 0;
    free(buf);
    return ok;
}

/* Trimmed [start, end) of s. */
static void trim(const char *s, const char **b, const char **e)
{
    while (*s && isspace((unsigned char)*s)) s++;
    const char *t = s + strlen(s);
    while (t > s && isspace((unsigned char)t[-1])) t--;
    *b = s;
    *e = t;
}

static int name_is(const char *b, const char *e, const char *name)
{
    size_t n = strlen(name);
    return (size_t)(e - b) == n && strncasecmp(b, name, n) == 0;
}

/* Section name of a "[name]" line, or 0. */
static int section_of(const char *line, const char **b, const char **e)
{
    const char *s, *t;
    trim(line, &s, &t);
    if (s == t || *s != '[') return 0;
    const char *close = memchr(s, ']', t - s);
    if (!close) return 0;
    trim(s + 1, b, e);
    if (*e > close) *e = close;
    while (*e > *b && isspace((unsigned char)(*e)[-1])) (*e)--;
    return 1;
}

/* Key of a "key=value" line, or 0 for blank, comment and other lines. */
static int key_of(const char *line, const char **b, const char **e)
{
    const char *s, *t, *eq = strchr(line, '=');
    trim(line, &s, &t);
    if (!eq || *s == ';' || *s == '[') return 0;
    *b = s;
    *e = eq;
    while (*e > *b && isspace((unsigned char)(*e)[-1])) (*e)--;
    return 1;
}

/* Line index of the section header, or -1; *end = index of the line after the section. */
static int find_section(const Ini *ini, const char *app, int *end)
{
    const char *b, *e;
    int at = -1;
    for (int i = 0; i < ini->n; i++) {
        if (!section_of(ini->line[i], &b, &e)) continue;
        if (at >= 0) { *end = i; return at; }
        if (name_is(b, e, app)) at = i;
    }
    *end = ini->n;
    return at;
}

static int find_key(const Ini *ini, int from, int to, const char *key)
{
    const char *b, *e;
    for (int i = from; i < to; i++)
        if (key_of(ini->line[i], &b, &e) && name_is(b, e, key)) return i;
    return -1;
}

static int utf8_chars(const char *s, size_t n)
{
    int c = 0;
    for (size_t i = 0; i < n; i++)
        if (((unsigned char)s[i] & 0xC0) != 0x80) c++;
    return c;
}

/* Bytes of s that fit into room bytes without cutting a UTF-8 sequence. */
static size_t fit(const char *s, size_t n, size_t room)
{
    if (n <= room) return n;
    while (room > 0 && ((unsigned char)s[room] & 0xC0) == 0x80) room--;
    return room;
}

int GetPrivateProfileStringA(const char *app, const char *key, const char *def, char *ret, unsigned size, const char *file)
{
    Ini ini = {0};
    int fd = open_locked(file, O_RDONLY, LOCK_SH);
    if (fd >= 0) { read_ini(fd, &ini); close(fd); }
    if (size == 0) { free_ini(&ini); return 0; }
    const char *b, *e;
    int end = 0, sec = app ? find_section(&ini, app, &end) : -1, count;

    if (!app || !key) {
        /* list mode: names, each NUL-terminated, and one more NUL */
        size_t pos = 0;
        int from = app ? sec + 1 : 0, to = !app ? ini.n : sec < 0 ? 0 : end, cut = 0;
        count = 0;
        for (int i = from; i < to && !cut; i++) {
            if (!(app ? key_of(ini.line[i], &b, &e) : section_of(ini.line[i], &b, &e))) continue;
            size_t n = (size_t)(e - b);
            if (pos + n + 2 > size) {
                cut = 1;
                if (pos + 2 > size) break;
                n = fit(b, n, size - pos - 2);
            }
            memcpy(ret + pos, b, n);
            ret[pos + n] = 0;
            pos += n + 1;
            count += utf8_chars(b, n) + 1;
        }
        if (pos < size) ret[pos] = 0;
        if (pos == 0 && size > 1) ret[1] = 0;
        if (cut) count = size < 2 ? 0 : (int)size - 2;
        free_ini(&ini);
        return count;
    }

    int at = sec < 0 ? -1 : find_key(&ini, sec + 1, end, key);
    const char *vb, *ve;
    if (at >= 0) {
        trim(strchr(ini.line[at], '=') + 1, &vb, &ve);
        if (ve - vb >= 2 && (*vb == '"' || *vb == '\'') && ve[-1] == *vb) { vb++; ve--; }
    } else {
        vb = def ? def : "";
        ve = vb + strlen(vb);
        while (ve > vb && ve[-1] == ' ') ve--;
    }
    size_t n = fit(vb, (size_t)(ve - vb), size - 1);
    memcpy(ret, vb, n);
    ret[n] = 0;
    count = n < (size_t)(ve - vb) ? (int)size - 1 : utf8_chars(vb, n);
    free_ini(&ini);
    return count;
}

int WritePrivateProfileStringA(const char *app, const char *key, const char *value, const char *file)
{
    if (!app) return !key && !value;
    int create = key && value;
    int fd = open_locked(file, O_RDWR | (create ? O_CREAT : 0), LOCK_EX);
    if (fd < 0) return !create && errno == ENOENT;
    Ini ini;
    read_ini(fd, &ini);
    int end, sec = find_section(&ini, app, &end), changed = 1;

    if (!key) {
        if (sec >= 0) del_lines(&ini, sec, end); else changed = 0;
    } else {
        int at = sec < 0 ? -1 : find_key(&ini, sec + 1, end, key);
        if (!value) {
            if (at >= 0) del_lines(&ini, at, at + 1); else changed = 0;
        } else {
            const char *b, *e;
            if (at >= 0) key_of(ini.line[at], &b, &e); else { b = key; e = key + strlen(key); }
            char *line = malloc((size_t)(e - b) + strlen(value) + 2);
            sprintf(line, "%.*s=%s", (int)(e - b), b, value);
            if (at >= 0) {
                free(ini.line[at]);
                ini.line[at] = line;
            } else if (sec >= 0) {
                int last = end;
                while (last > sec + 1 && ini.line[last - 1][strspn(ini.line[last - 1], " \t")] == 0) last--;
                add_line(&ini, last, line);
            } else {
                char *head = malloc(strlen(app) + 3);
                sprintf(head, "[%s]", app);
                if (ini.n > 0 && ini.line[ini.n - 1][0]) add_line(&ini, ini.n, strdup(""));
                add_line(&ini, ini.n, head);
                add_line(&ini, ini.n, line);
            }
        }
    }
    int ok = !changed || write_ini(fd, &ini);
    free_ini(&ini);
    close(fd);
    return ok;
}

int GetWindowsDirectoryA(char *buf, unsigned size)
{
    static const char dir[] = "C:\\WINDOWS";
    if (size < sizeof dir) return (int)sizeof dir;
    memcpy(buf, dir, sizeof dir);
    return (int)sizeof dir - 1;
}
