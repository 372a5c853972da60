/*
 * Stand-in for the Windows DLL entry points the programs bind with Declare/DllImport, which Mono
 * on Linux does not have:
 *   KERNEL32.DLL GetPrivateProfileStringA / WritePrivateProfileStringA (INI files; loaded with
 *     LD_PRELOAD, Mono looks kernel32 functions up among the process's own symbols),
 *   user32.dll SendMessage / RegisterDeviceNotification (built a second time as libuser32.dll.so),
 * and the serial driver (LD_PRELOAD), so that Mono's SerialPort can use the pseudo-terminal that
 * socat gives the tool stand-in: an ioctl wrapper answers TIOCMGET/TIOCMSET/TIOCMBIS/TIOCMBIC
 * (modem lines) with success where the pty refuses them (ENOTTY), and a tcsetattr wrapper lets the
 * settings apply without the parity bit, which a pty does not keep (glibc then reports EINVAL and
 * every Open after the first fails).
 * Build: see stubs/run.sh.
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <sys/ioctl.h>
#include <termios.h>

/* ---------- INI files ---------- */

/* Windows paths may use backslashes. */
static char *unix_path(const char *path)
{
    char *p = strdup(path), *c;
    for (c = p; *c; c++)
        if (*c == '\\')
            *c = '/';
    return p;
}

/* The whole file as a NUL-terminated string, or NULL. */
static char *read_file(const char *path)
{
    char *file = unix_path(path), *text = NULL;
    FILE *f = fopen(file, "rb");
    long len;
    if (f) {
        fseek(f, 0, SEEK_END);
        len = ftell(f);
        fseek(f, 0, SEEK_SET);
        text = calloc(1, len + 1);
        if (fread(text, 1, len, f) != (size_t)len) {
            free(text);
            text = NULL;
        }
        fclose(f);
    }
    free(file);
    return text;
}

/* Trimmed copy of [s, e) into out (size n). */
static void trim_copy(const char *s, const char *e, char *out, size_t n)
{
    size_t len;
    while (s < e && (*s == ' ' || *s == '\t'))
        s++;
    while (e > s && (e[-1] == ' ' || e[-1] == '\t' || e[-1] == '\r' || e[-1] == '\n'))
        e--;
    len = (size_t)(e - s) < n - 1 ? (size_t)(e - s) : n - 1;
    memcpy(out, s, len);
    out[len] = '\0';
}

/* Line at p: its section name if it is "[name]", else "". */
static int section_of(const char *p, const char *e, char *name, size_t n)
{
    char line[1024];
    trim_copy(p, e, line, sizeof line);
    if (line[0] != '[' || !strchr(line, ']'))
        return 0;
    trim_copy(line + 1, strchr(line, ']'), name, n);
    return 1;
}

/*
 * Finds section/key in text. Returns the start of the key's line (or NULL) and sets *sec_end to
 * the end of the section's last non-empty line (NULL when the section is absent).
 */
static const char *find_key(const char *text, const char *section, const char *key, const char **sec_end)
{
    const char *p = text, *e, *eq;
    char name[1024];
    int in_section = 0;
    *sec_end = NULL;
    while (p && *p) {
        e = strchr(p, '\n');
        e = e ? e + 1 : p + strlen(p);
        if (section_of(p, e, name, sizeof name)) {
            in_section = strcasecmp(name, section) == 0;
            if (in_section && !*sec_end)
                *sec_end = e;
        } else if (in_section) {
            trim_copy(p, e, name, sizeof name);
            if (name[0])
                *sec_end = e;
            eq = memchr(p, '=', e - p);
            if (eq) {
                trim_copy(p, eq, name, sizeof name);
                if (strcasecmp(name, key) == 0)
                    return p;
            }
        }
        p = e;
    }
    return NULL;
}

/* Copies at most size-1 characters and a NUL, as the Windows function does; returns the count. */
int GetPrivateProfileStringA(const char *app, const char *key, const char *def, char *ret, int size,
                             const char *file)
{
    char value[4096];
    char *text;
    const char *line, *e, *eq;
    size_t len;
    if (!ret || size <= 0)
        return 0;
    trim_copy(def ? def : "", (def ? def : "") + strlen(def ? def : ""), value, sizeof value);
    text = file ? read_file(file) : NULL;
    if (text && app && key && (line = find_key(text, app, key, &e)) != NULL) {
        eq = strchr(line, '=');
        e = strchr(eq, '\n');
        trim_copy(eq + 1, e ? e : eq + strlen(eq), value, sizeof value);
        len = strlen(value);
        if (len >= 2 && (value[0] == '"' || value[0] == '\'') && value[len - 1] == value[0]) {
            memmove(value, value + 1, len - 2);
            value[len - 2] = '\0';
        }
    }
    free(text);
    len = strlen(value) < (size_t)size - 1 ? strlen(value) : (size_t)size - 1;
    memcpy(ret, value, len);
    ret[len] = '\0';
    return (int)len;
}

/*
 * Sets key=value in [app], creating the file and the section when absent and replacing an existing
 * key. Nonzero on success. (Mono cannot pass Nothing through these Declare lines, so the delete
 * forms are not needed.)
 */
int WritePrivateProfileStringA(const char *app, const char *key, const char *value, const char *file)
{
    char *text, *path;
    const char *line, *sec_end, *cut_from, *cut_to;
    FILE *f;
    if (!app || !key || !value || !file)
        return 0;
    text = read_file(file);
    if (!text)
        text = calloc(1, 1);
    line = find_key(text, app, key, &sec_end);
    if (line) {
        cut_from = line;
        cut_to = strchr(line, '\n');
        cut_to = cut_to ? cut_to + 1 : line + strlen(line);
    } else {
        cut_from = cut_to = sec_end ? sec_end : text + strlen(text);
    }
    path = unix_path(file);
    f = fopen(path, "wb");
    free(path);
    if (!f) {
        free(text);
        return 0;
    }
    fwrite(text, 1, cut_from - text, f);
    if (cut_from > text && cut_from[-1] != '\n')
        fputs("\r\n", f);
    if (!sec_end)
        fprintf(f, "[%s]\r\n", app);
    fprintf(f, "%s=%s\r\n", key, value);
    fputs(cut_to, f);
    fclose(f);
    free(text);
    return 1;
}

/* ---------- user32 ---------- */

void *SendMessage(void *hwnd, int msg, void *wparam, void *lparam)
{
    return NULL;
}

void *RegisterDeviceNotification(void *recipient, void *filter, int flags)
{
    return (void *)1;
}

/* ---------- modem lines on a pseudo-terminal ---------- */

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list ap;
    void *arg;
    int rc;
    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    rc = real_ioctl(fd, request, arg);
    if (rc == -1 && errno == ENOTTY &&
        (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)) {
        if (request == TIOCMGET && arg)
            *(int *)arg = TIOCM_DSR | TIOCM_CTS | TIOCM_CD;
        errno = 0;
        return 0;
    }
    return rc;
}

int tcsetattr(int fd, int actions, const struct termios *tio)
{
    static int (*real_tcsetattr)(int, int, const struct termios *);
    struct termios no_parity;
    int rc;
    if (!real_tcsetattr)
        real_tcsetattr = (int (*)(int, int, const struct termios *))dlsym(RTLD_NEXT, "tcsetattr");
    rc = real_tcsetattr(fd, actions, tio);
    if (rc == -1 && errno == EINVAL && (tio->c_cflag & PARENB)) {
        no_parity = *tio;
        no_parity.c_cflag &= ~(PARENB | PARODD);
        if (real_tcsetattr(fd, actions, &no_parity) == 0)
            return 0;
        errno = EINVAL;
    }
    return rc;
}
