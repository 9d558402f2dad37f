/*
 * Stand-in for the profile (INI file) functions of KERNEL32.DLL, which Module1 imports:
 * GetPrivateProfileString, GetPrivateProfileInt and WritePrivateProfileString on real INI files.
 * A drive-letter path such as C:\a\b.ini is taken relative to the working directory (a/b.ini),
 * and backslashes become slashes. Section and key names match without regard to case.
 * Mono passes the strings as UTF-8 char* (mapped by the dllmap in App.config).
 */
#include <ctype.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

#define MAXLINE 4096

static void map_path(const char *in, char *out, size_t n)
{
    if (isalpha((unsigned char)in[0]) && in[1] == ':') {
        in += 2;
        while (*in == '\\' || *in == '/') in++;
    }
    snprintf(out, n, "%s", in);
    for (char *p = out; *p; p++) if (*p == '\\') *p = '/';
}

static char *trim(char *s)
{
    while (isspace((unsigned char)*s)) s++;
    char *e = s + strlen(s);
    while (e > s && isspace((unsigned char)e[-1])) *--e = 0;
    return s;
}

/* Finds key in section; copies its value to out. Returns 1 when found. */
static int lookup(const char *file, const char *app, const char *key, char *out, size_t n)
{
    char path[MAXLINE], line[MAXLINE];
    map_path(file, path, sizeof path);
    FILE *f = fopen(path, "r");
    if (!f) return 0;
    int in_section = 0, found = 0;
    while (fgets(line, sizeof line, f)) {
        char *s = trim(line);
        if (*s == '[') {
            char *end = strchr(s, ']');
            if (end) *end = 0;
            in_section = strcasecmp(trim(s + 1), app) == 0;
        } else if (in_section) {
            char *eq = strchr(s, '=');
            if (!eq) continue;
            *eq = 0;
            if (strcasecmp(trim(s), key) == 0) {
                snprintf(out, n, "%s", trim(eq + 1));
                found = 1;
                break;
            }
        }
    }
    fclose(f);
    return found;
}

int GetPrivateProfileString(const char *app, const char *key, const char *def, char *ret, int size, const char *file)
{
    char value[MAXLINE];
    if (size <= 0) return 0;
    if (!lookup(file, app, key, value, sizeof value)) snprintf(value, sizeof value, "%s", def ? def : "");
    snprintf(ret, (size_t)size, "%s", value);
    return (int)strlen(ret);
}

int GetPrivateProfileInt(const char *app, const char *key, int def, const char *file)
{
    char value[MAXLINE];
    if (!lookup(file, app, key, value, sizeof value)) return def;
    return atoi(value);
}

int WritePrivateProfileString(const char *app, const char *key, const char *value, const char *file)
{
    char path[MAXLINE], line[MAXLINE], copy[MAXLINE];
    map_path(file, path, sizeof path);
    size_t cap = 1 << 16, len = 0;
    char *out = malloc(cap);
    if (!out) return 0;
    out[0] = 0;
#define EMIT(...) do { char b_[MAXLINE * 2]; int k_ = snprintf(b_, sizeof b_, __VA_ARGS__); \
        while (len + (size_t)k_ + 1 > cap) { cap *= 2; out = realloc(out, cap); } \
        memcpy(out + len, b_, (size_t)k_ + 1); len += (size_t)k_; } while (0)
    FILE *f = fopen(path, "r");
    int in_section = 0, seen_section = 0, done = 0;
    while (f && fgets(line, sizeof line, f)) {
        snprintf(copy, sizeof copy, "%s", line);
        char *s = trim(copy);
        if (*s == '[') {
            if (in_section && !done) { EMIT("%s=%s\n", key, value); done = 1; }
            char *end = strchr(s, ']');
            if (end) *end = 0;
            in_section = strcasecmp(trim(s + 1), app) == 0;
            if (in_section) seen_section = 1;
        } else if (in_section && !done) {
            char *eq = strchr(s, '=');
            if (eq) {
                *eq = 0;
                if (strcasecmp(trim(s), key) == 0) { EMIT("%s=%s\n", key, value); done = 1; continue; }
            }
        }
        EMIT("%s%s", line, line[strlen(line) - 1] == '\n' ? "" : "\n");
    }
    if (f) fclose(f);
    if (!done) {
        if (!seen_section) EMIT("[%s]\n", app);
        EMIT("%s=%s\n", key, value);
    }
    f = fopen(path, "w");
    if (!f) { free(out); return 0; }
    fputs(out, f);
    fclose(f);
    free(out);
    return 1;
}
