/*
 * Stand-in for the Windows calls (kernel32) the program declares in Global.vb: GetSystemDirectoryA,
 * GetPrivateProfileSectionNamesA, GetPrivateProfileSectionA, GetPrivateProfileStringA,
 * WritePrivateProfileStringA, WaitForMultipleObjects, ExitThread, ResetEvent, CreateThread and
 * CloseHandle. Built as libkernel32stub.so and mapped for "kernel32" by a <dllmap> entry in the
 * program's app.config.
 *
 * The "system directory" is a writable folder named by the setting NMC_SYSDIR (default
 * $HOME/.nmc-sysdir, created when missing). It holds the marker files 8102.DLL ... 8174.DLL that
 * the card detection looks for, and receives the INI and .cfg files the screens save.
 * File names are taken as Windows would: '\' is a path separator, a name without a folder is
 * looked up in that folder, and the last part of a path matches a file whatever its case.
 * The profile calls read and write real INI files: a missing key gives the default and an answer
 * never overruns the caller's buffer.
 */
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <ctype.h>
#include <dirent.h>
#include <errno.h>
#include <unistd.h>
#include <pthread.h>
#include <sys/stat.h>
#include <time.h>

#define EXPORT __attribute__((visibility("default")))

/* The program passes 0 from an Integer parameter where Windows takes a null string pointer;
 * only the low 32 bits of that register are defined, so they decide. */
#define ISNULL(p) ((uint32_t)(uintptr_t)(p) == 0)

static pthread_mutex_t ini_lock = PTHREAD_MUTEX_INITIALIZER;

static void mkdirs(const char *path)
{
    char tmp[4096];
    snprintf(tmp, sizeof tmp, "%s", path);
    for (char *p = tmp + 1; *p; p++)
        if (*p == '/') { *p = 0; mkdir(tmp, 0777); *p = '/'; }
    mkdir(tmp, 0777);
}

static const char *sysdir(void)
{
    static char dir[4096];
    const char *s = getenv("NMC_SYSDIR");
    if (s && *s) snprintf(dir, sizeof dir, "%s", s);
    else snprintf(dir, sizeof dir, "%s/.nmc-sysdir", getenv("HOME") ? getenv("HOME") : "/tmp");
    size_t n = strlen(dir);
    while (n > 1 && dir[n - 1] == '/') dir[--n] = 0;
    mkdirs(dir);
    return dir;
}

EXPORT uint32_t GetSystemDirectoryA(char *buf, uint32_t size)
{
    static const char *markers[] = { "8102.DLL", "8132.DLL", "8134.DLL", "8144.DLL",
                                     "8154.DLL", "8158.DLL", "8164.DLL", "8174.DLL" };
    const char *dir = sysdir();
    char path[4200];
    for (size_t i = 0; i < sizeof markers / sizeof *markers; i++) {
        snprintf(path, sizeof path, "%s/%s", dir, markers[i]);
        if (access(path, F_OK) != 0) {
            FILE *f = fopen(path, "w");
            if (f) fclose(f);
        }
    }
    uint32_t len = (uint32_t)strlen(dir);
    if (ISNULL(buf) || size <= len) return len + 1;
    memcpy(buf, dir, len + 1);
    return len;
}

/* Windows file name -> path here. */
static void resolve(const char *name, char *out, size_t outsz)
{
    char tmp[4096];
    snprintf(tmp, sizeof tmp, "%s", ISNULL(name) ? "win.ini" : name);
    for (char *p = tmp; *p; p++) if (*p == '\\') *p = '/';
    const char *n = tmp;
    if (isalpha((unsigned char)n[0]) && n[1] == ':') n += 2;
    if (!strchr(n, '/')) snprintf(out, outsz, "%s/%s", sysdir(), n);
    else snprintf(out, outsz, "%s", n);
    if (access(out, F_OK) == 0) return;
    /* Windows file names ignore case: take an existing file whose name differs only in case. */
    char *slash = strrchr(out, '/');
    char dirpath[4096];
    if (slash == out) strcpy(dirpath, "/");
    else { snprintf(dirpath, sizeof dirpath, "%.*s", (int)(slash - out), out); }
    DIR *d = opendir(dirpath);
    if (!d) return;
    struct dirent *e;
    while ((e = readdir(d)))
        if (strcasecmp(e->d_name, slash + 1) == 0) { strcpy(slash + 1, e->d_name); break; }
    closedir(d);
}

/* ---- INI text held as lines ---- */
typedef struct { char **line; int n, cap; } ini_t;

static void ini_add(ini_t *t, int at, const char *s)
{
    if (t->n == t->cap) { t->cap = t->cap ? t->cap * 2 : 64; t->line = realloc(t->line, t->cap * sizeof *t->line); }
    memmove(t->line + at + 1, t->line + at, (t->n - at) * sizeof *t->line);
    t->line[at] = strdup(s);
    t->n++;
}

static void ini_del(ini_t *t, int at)
{
    free(t->line[at]);
    memmove(t->line + at, t->line + at + 1, (t->n - at - 1) * sizeof *t->line);
    t->n--;
}

static void ini_free(ini_t *t) { for (int i = 0; i < t->n; i++) free(t->line[i]); free(t->line); }

static void ini_load(ini_t *t, const char *path)
{
    memset(t, 0, sizeof *t);
    FILE *f = fopen(path, "rb");
    if (!f) return;
    char *buf = NULL;
    size_t cap = 0;
    ssize_t len;
    while ((len = getline(&buf, &cap, f)) >= 0) {
        while (len > 0 && (buf[len - 1] == '\n' || buf[len - 1] == '\r')) buf[--len] = 0;
        ini_add(t, t->n, buf);
    }
    free(buf);
    fclose(f);
}

static int ini_save(ini_t *t, const char *path)
{
    FILE *f = fopen(path, "wb");
    if (!f) return 0;
    for (int i = 0; i < t->n; i++) fprintf(f, "%s\r\n", t->line[i]);
    return fclose(f) == 0;
}

/* Trimmed span of s[a, b). */
static void trim(const char **a, const char **b)
{
    while (*a < *b && isspace((unsigned char)**a)) (*a)++;
    while (*b > *a && isspace((unsigned char)(*b)[-1])) (*b)--;
}

static int eq_span(const char *a, const char *b, const char *s)
{
    const char *sa = s, *sb = s + strlen(s);
    trim(&sa, &sb);
    return b - a == sb - sa && strncasecmp(a, sa, b - a) == 0;
}

/* Section header name span, or 0. */
static int is_section(const char *l, const char **a, const char **b)
{
    const char *s = l, *e = l + strlen(l);
    trim(&s, &e);
    if (s == e || *s != '[') return 0;
    const char *c = strchr(s, ']');
    if (!c) return 0;
    *a = s + 1; *b = c;
    trim(a, b);
    return 1;
}

/* Key span of a key line (text before '='), or 0 for blank, comment or other lines. */
static int is_key(const char *l, const char **a, const char **b)
{
    const char *s = l;
    while (isspace((unsigned char)*s)) s++;
    if (!*s || *s == ';' || *s == '[') return 0;
    const char *eq = strchr(s, '=');
    if (!eq) return 0;
    *a = s; *b = eq;
    trim(a, b);
    return 1;
}

/* Lines [*from, *to) of a section's body; returns the header line or -1. */
static int find_section(ini_t *t, const char *app, int *from, int *to)
{
    const char *a, *b;
    for (int i = 0; i < t->n; i++)
        if (is_section(t->line[i], &a, &b) && eq_span(a, b, app)) {
            int j = i + 1;
            while (j < t->n && !is_section(t->line[j], &a, &b)) j++;
            *from = i + 1; *to = j;
            return i;
        }
    return -1;
}

static int find_key(ini_t *t, int from, int to, const char *key)
{
    const char *a, *b;
    for (int i = from; i < to; i++)
        if (is_key(t->line[i], &a, &b) && eq_span(a, b, key)) return i;
    return -1;
}

/* Copies a string into the caller's buffer, cut to fit; returns the characters copied. */
static uint32_t put_string(char *buf, uint32_t size, const char *s, size_t len)
{
    if (ISNULL(buf) || size == 0) return 0;
    if (len > size - 1) len = size - 1;
    memcpy(buf, s, len);
    buf[len] = 0;
    return (uint32_t)len;
}

/* A list of NUL-terminated strings ending in an extra NUL, cut to fit as Windows cuts it. */
typedef struct { char *s; size_t n, cap; } list_t;

static void list_add(list_t *l, const char *a, size_t len)
{
    if (l->n + len + 2 > l->cap) { l->cap = (l->n + len + 2) * 2; l->s = realloc(l->s, l->cap); }
    memcpy(l->s + l->n, a, len);
    l->n += len;
    l->s[l->n++] = 0;
}

static uint32_t put_list(char *buf, uint32_t size, list_t *l)
{
    uint32_t r;
    if (ISNULL(buf) || size == 0) r = 0;
    else if (size == 1) { buf[0] = 0; r = 0; }
    else if (l->n + 1 <= size) {
        if (l->n) memcpy(buf, l->s, l->n);
        buf[l->n] = 0;
        if (l->n == 0) buf[1] = 0;
        r = (uint32_t)l->n;
    } else {
        memcpy(buf, l->s, size - 2);
        buf[size - 2] = 0;
        buf[size - 1] = 0;
        r = size - 2;
    }
    free(l->s);
    return r;
}

EXPORT uint32_t GetPrivateProfileStringA(const char *app, const char *key, const char *def,
                                         char *buf, uint32_t size, const char *file)
{
    char path[4200];
    ini_t t;
    uint32_t r;
    resolve(file, path, sizeof path);
    pthread_mutex_lock(&ini_lock);
    ini_load(&t, path);
    const char *a, *b;
    if (ISNULL(app)) {                              /* all section names */
        list_t l = { 0 };
        for (int i = 0; i < t.n; i++)
            if (is_section(t.line[i], &a, &b)) list_add(&l, a, b - a);
        r = put_list(buf, size, &l);
    } else {
        int from, to, sec = find_section(&t, app, &from, &to);
        if (ISNULL(key)) {                          /* all key names of the section */
            list_t l = { 0 };
            if (sec >= 0)
                for (int i = from; i < to; i++)
                    if (is_key(t.line[i], &a, &b)) list_add(&l, a, b - a);
            r = put_list(buf, size, &l);
        } else {
            int k = sec >= 0 ? find_key(&t, from, to, key) : -1;
            if (k >= 0) {
                a = strchr(t.line[k], '=') + 1;
                b = a + strlen(a);
                trim(&a, &b);
                if (b - a >= 2 && (*a == '"' || *a == '\'') && b[-1] == *a) { a++; b--; }
            } else {
                a = ISNULL(def) ? "" : def;
                b = a + strlen(a);
                while (b > a && b[-1] == ' ') b--;
            }
            r = put_string(buf, size, a, b - a);
        }
    }
    ini_free(&t);
    pthread_mutex_unlock(&ini_lock);
    return r;
}

EXPORT uint32_t GetPrivateProfileSectionNamesA(char *buf, uint32_t size, const char *file)
{
    return GetPrivateProfileStringA(NULL, NULL, NULL, buf, size, file);
}

EXPORT uint32_t GetPrivateProfileSectionA(const char *app, char *buf, uint32_t size, const char *file)
{
    char path[4200];
    ini_t t;
    list_t l = { 0 };
    resolve(file, path, sizeof path);
    pthread_mutex_lock(&ini_lock);
    ini_load(&t, path);
    int from, to;
    if (!ISNULL(app) && find_section(&t, app, &from, &to) >= 0)
        for (int i = from; i < to; i++) {
            const char *a = t.line[i], *b = a + strlen(a);
            trim(&a, &b);
            if (a < b && *a != ';') list_add(&l, a, b - a);
        }
    uint32_t r = put_list(buf, size, &l);
    ini_free(&t);
    pthread_mutex_unlock(&ini_lock);
    return r;
}

EXPORT int32_t WritePrivateProfileStringA(const char *app, const char *key, const char *str, const char *file)
{
    char path[4200], line[8192];
    ini_t t;
    int ok = 1;
    if (ISNULL(app)) return 0;
    resolve(file, path, sizeof path);
    pthread_mutex_lock(&ini_lock);
    ini_load(&t, path);
    int from, to, sec = find_section(&t, app, &from, &to);
    if (ISNULL(key)) {                              /* delete the section */
        if (sec >= 0) for (int i = to - 1; i >= sec; i--) ini_del(&t, i);
    } else {
        int k = sec >= 0 ? find_key(&t, from, to, key) : -1;
        const char *ka = key, *kb = key + strlen(key);
        trim(&ka, &kb);
        if (ISNULL(str)) {                          /* delete the key */
            if (k >= 0) ini_del(&t, k);
        } else {
            snprintf(line, sizeof line, "%.*s=%s", (int)(kb - ka), ka, str);
            if (k >= 0) { free(t.line[k]); t.line[k] = strdup(line); }
            else if (sec >= 0) {
                int at = to;
                while (at > from && t.line[at - 1][strspn(t.line[at - 1], " \t")] == 0) at--;
                ini_add(&t, at, line);
            } else {
                char head[4200];
                snprintf(head, sizeof head, "[%s]", app);
                ini_add(&t, t.n, head);
                ini_add(&t, t.n, line);
            }
        }
    }
    ok = ini_save(&t, path);
    ini_free(&t);
    pthread_mutex_unlock(&ini_lock);
    return ok;
}

/* ---- threads: small handles for threads started from a VB delegate ---- */
#define MAXTHREADS 64
typedef int32_t (*start_fn)(int32_t);
typedef struct { int used, done; pthread_t th; } slot_t;
typedef struct { start_fn fn; int32_t param; int idx; unsigned gen; } start_t;
static slot_t slots[MAXTHREADS];
static unsigned gens[MAXTHREADS];
static pthread_mutex_t th_lock = PTHREAD_MUTEX_INITIALIZER;

static void *thread_main(void *p)
{
    start_t s = *(start_t *)p;
    free(p);
    s.fn(s.param);
    pthread_mutex_lock(&th_lock);
    if (slots[s.idx].used && gens[s.idx] == s.gen) slots[s.idx].done = 1;
    pthread_mutex_unlock(&th_lock);
    return NULL;
}

EXPORT int32_t CreateThread(int32_t attrs, int32_t stack, start_fn fn, int32_t param,
                            int32_t flags, int32_t *thread_id)
{
    (void)attrs; (void)stack; (void)flags;
    pthread_mutex_lock(&th_lock);
    int i = 0;
    while (i < MAXTHREADS && slots[i].used) i++;
    if (i == MAXTHREADS || !fn) { pthread_mutex_unlock(&th_lock); return 0; }
    start_t *s = malloc(sizeof *s);
    s->fn = fn; s->param = param; s->idx = i; s->gen = ++gens[i];
    slots[i].used = 1;
    slots[i].done = 0;
    pthread_attr_t at;
    pthread_attr_init(&at);
    pthread_attr_setdetachstate(&at, PTHREAD_CREATE_DETACHED);
    if (pthread_create(&slots[i].th, &at, thread_main, s) != 0) {
        slots[i].used = 0;
        free(s);
        i = -1;
    }
    pthread_attr_destroy(&at);
    pthread_mutex_unlock(&th_lock);
    if (i < 0) return 0;
    if (!ISNULL(thread_id)) *thread_id = i + 1;
    return (i + 1) * 4;
}

static slot_t *slot_of(int32_t h) { int i = h / 4 - 1; return h % 4 == 0 && i >= 0 && i < MAXTHREADS && slots[i].used ? &slots[i] : NULL; }

EXPORT int32_t CloseHandle(int32_t h)
{
    pthread_mutex_lock(&th_lock);
    slot_t *s = slot_of(h);
    if (s) s->used = 0;
    pthread_mutex_unlock(&th_lock);
    return s != NULL;
}

/* Thread handles are signalled when their thread has ended; other handles never are. */
EXPORT uint32_t WaitForMultipleObjects(uint32_t count, const int32_t *handles, int32_t wait_all, uint32_t ms)
{
    struct timespec t0, now, nap = { 0, 1000000 };
    clock_gettime(CLOCK_MONOTONIC, &t0);
    for (;;) {
        uint32_t done = 0, first = count;
        pthread_mutex_lock(&th_lock);
        for (uint32_t i = 0; i < count; i++) {
            slot_t *s = slot_of(handles[i]);
            if (s && s->done) { done++; if (first == count) first = i; }
        }
        pthread_mutex_unlock(&th_lock);
        if (count && (wait_all ? done == count : done > 0)) return wait_all ? 0 : first;
        clock_gettime(CLOCK_MONOTONIC, &now);
        if (ms != 0xFFFFFFFFu &&
            (now.tv_sec - t0.tv_sec) * 1000 + (now.tv_nsec - t0.tv_nsec) / 1000000 >= (long)ms)
            return 0x102;                           /* WAIT_TIMEOUT */
        nanosleep(&nap, NULL);
    }
}

EXPORT void ExitThread(uint32_t code)
{
    (void)code;
    pthread_exit(NULL);
}

EXPORT int32_t ResetEvent(int32_t h)
{
    (void)h;
    return 1;
}
