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

/* LCMapStringW for the flags the suite passes: LCMAP_HIRAGANA 0x100000, LCMAP_KATAKANA 0x200000,
 * LCMAP_HALFWIDTH 0x400000, LCMAP_FULLWIDTH 0x800000 (width first, then the kana kind). Strings
 * are UTF-16 (CharSet.Unicode). With dest_size 0 it returns the length needed; a length of -1
 * counts the terminating null. */
typedef unsigned short wchar16;

/* Full-width forms of U+FF61..U+FF9F (half-width punctuation and katakana). */
static const wchar16 half_kana_full[] = {
    0x3002, 0x300C, 0x300D, 0x3001, 0x30FB, 0x30F2, 0x30A1, 0x30A3, 0x30A5, 0x30A7, 0x30A9, 0x30E3,
    0x30E5, 0x30E7, 0x30C3, 0x30FC, 0x30A2, 0x30A4, 0x30A6, 0x30A8, 0x30AA, 0x30AB, 0x30AD, 0x30AF,
    0x30B1, 0x30B3, 0x30B5, 0x30B7, 0x30B9, 0x30BB, 0x30BD, 0x30BF, 0x30C1, 0x30C4, 0x30C6, 0x30C8,
    0x30CA, 0x30CB, 0x30CC, 0x30CD, 0x30CE, 0x30CF, 0x30D2, 0x30D5, 0x30D8, 0x30DB, 0x30DE, 0x30DF,
    0x30E0, 0x30E1, 0x30E2, 0x30E4, 0x30E6, 0x30E8, 0x30E9, 0x30EA, 0x30EB, 0x30EC, 0x30ED, 0x30EF,
    0x30F3, 0x309B, 0x309C
};

static int voiced(wchar16 c)      /* takes a dakuten: ウ, カ..コ, サ..ソ, タ..ト, ハ..ホ */
{
    static const wchar16 bases[] = { 0x30A6, 0x30AB, 0x30AD, 0x30AF, 0x30B1, 0x30B3, 0x30B5, 0x30B7,
        0x30B9, 0x30BB, 0x30BD, 0x30BF, 0x30C1, 0x30C4, 0x30C6, 0x30C8, 0x30CF, 0x30D2, 0x30D5,
        0x30D8, 0x30DB };
    for (size_t k = 0; k < sizeof bases / sizeof bases[0]; k++)
        if (bases[k] == c) return 1;
    return 0;
}

static size_t to_full(const wchar16 *src, size_t len, wchar16 *out)
{
    size_t n = 0;
    for (size_t i = 0; i < len; i++) {
        wchar16 c = src[i];
        if (c == 0x20) c = 0x3000;
        else if (c > 0x20 && c < 0x7F) c = c + 0xFEE0;
        else if (c >= 0xFF61 && c <= 0xFF9F) {
            c = half_kana_full[c - 0xFF61];
            wchar16 next = i + 1 < len ? src[i + 1] : 0;
            if (next == 0xFF9E && voiced(c)) { c = c == 0x30A6 ? 0x30F4 : c + 1; i++; }
            else if (next == 0xFF9F && c >= 0x30CF && c <= 0x30DB && (c - 0x30CF) % 3 == 0) { c += 2; i++; }
        }
        out[n++] = c;
    }
    return n;
}

static size_t to_half(const wchar16 *src, size_t len, wchar16 *out)
{
    size_t n = 0;
    for (size_t i = 0; i < len; i++) {
        wchar16 c = src[i], mark = 0;
        if (c == 0x3000) c = 0x20;
        else if (c > 0xFF00 && c < 0xFF5F) c = c - 0xFEE0;
        else if (c >= 0x3001 && c <= 0x30FC) {
            wchar16 base = c;
            if (c == 0x30F4) { base = 0x30A6; mark = 0xFF9E; }
            else if (voiced(c - 1)) { base = c - 1; mark = 0xFF9E; }
            else if (c >= 0x30D1 && c <= 0x30DD && (c - 0x30CF) % 3 == 2) { base = c - 2; mark = 0xFF9F; }
            for (int k = 0; k < 63; k++)
                if (half_kana_full[k] == base) { c = 0xFF61 + k; break; }
            if (c == base) mark = 0;
        }
        out[n++] = c;
        if (mark) out[n++] = mark;
    }
    return n;
}

int LCMapStringW(unsigned locale, unsigned flags, const wchar16 *src, int src_len,
                 wchar16 *dest, int dest_size)
{
    (void)locale;
    size_t len = 0;
    if (src_len < 0) { while (src[len]) len++; len++; } else len = (size_t)src_len;
    wchar16 *kana = malloc((len + 1) * sizeof(wchar16));
    wchar16 *width = malloc((2 * len + 1) * sizeof(wchar16));
    for (size_t i = 0; i < len; i++)
        kana[i] = (flags & 0x200000) && src[i] >= 0x3041 && src[i] <= 0x3096 ? src[i] + 0x60 : src[i];
    size_t n = len;
    if (flags & 0x800000) n = to_full(kana, len, width);
    else if (flags & 0x400000) n = to_half(kana, len, width);
    else memcpy(width, kana, len * sizeof(wchar16));
    if (flags & 0x100000)
        for (size_t i = 0; i < n; i++)
            if (width[i] >= 0x30A1 && width[i] <= 0x30F6) width[i] -= 0x60;
    int result = (int)n;
    if (dest_size > 0) {
        if (n > (size_t)dest_size) result = 0;
        else memcpy(dest, width, n * sizeof(wchar16));
    }
    free(kana);
    free(width);
    return result;
}
