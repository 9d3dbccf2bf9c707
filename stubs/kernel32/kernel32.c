/* Stand-in for Windows' kernel32, which Mono on Linux does not have: the build compiles it to
 * libkernel32.so beside each program, where Mono's DllImport("kernel32") finds it. Strings come
 * in as UTF-8 (Declare Auto / CharSet.Auto under Mono). */
#include <ctype.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

/* The file that Mono's own File calls reach for the same string (see JetEngine.LocalPath). */
static FILE *open_like_mono(const char *path)
{
    char *local = strdup(path);
    if (getenv("MONO_IOMAP") && *getenv("MONO_IOMAP"))
        for (char *p = local; *p; p++)
            if (*p == '\\') *p = '/';
    FILE *f = fopen(local, "r");
    free(local);
    return f;
}

static char *trim(char *s)
{
    while (isspace((unsigned char)*s)) s++;
    char *end = s + strlen(s);
    while (end > s && isspace((unsigned char)end[-1])) *--end = '\0';
    return s;
}

/* Copies at most size-1 characters, UTF-8 sequences kept whole; returns the characters copied.
 * Mono hands in a buffer of size bytes (the StringBuilder's capacity), so the copy also stops
 * before size bytes: a long value of multibyte characters is cut sooner. */
static unsigned copy_chars(char *buffer, unsigned size, const char *value)
{
    unsigned chars = 0;
    size_t at = 0;
    if (size == 0) return 0;
    while (value[at] && chars < size - 1) {
        size_t len = 1;
        while ((value[at + len] & 0xC0) == 0x80) len++;
        if (at + len > size - 1) break;
        at += len;
        chars++;
    }
    memcpy(buffer, value, at);
    buffer[at] = '\0';
    return chars;
}

/* Windows' rules: the default (trailing blanks dropped) when the file, section or key is missing;
 * a key present with no value gives an empty string; names match in any case; a value in
 * matching quotes loses them. */
unsigned GetPrivateProfileString(const char *section, const char *key, const char *def,
                                 char *buffer, unsigned size, const char *file)
{
    char line[4096];
    char fallback[4096];
    int in_section = 0;
    FILE *f = file ? open_like_mono(file) : NULL;
    if (f) {
        while (fgets(line, sizeof line, f)) {
            char *s = trim(line);
            if (*s == '[') {
                char *close = strchr(s, ']');
                if (close) *close = '\0';
                in_section = strcasecmp(trim(s + 1), section) == 0;
                continue;
            }
            char *eq = strchr(s, '=');
            if (!in_section || !eq || *s == ';') continue;
            *eq = '\0';
            if (strcasecmp(trim(s), key) != 0) continue;
            char *value = trim(eq + 1);
            size_t len = strlen(value);
            if (len > 1 && (value[0] == '"' || value[0] == '\'') && value[len - 1] == value[0]) {
                value[len - 1] = '\0';
                value++;
            }
            fclose(f);
            return copy_chars(buffer, size, value);
        }
        fclose(f);
    }
    snprintf(fallback, sizeof fallback, "%s", def ? def : "");
    char *end = fallback + strlen(fallback);
    while (end > fallback && end[-1] == ' ') *--end = '\0';
    return copy_chars(buffer, size, fallback);
}
