/* Stand-in for the few kernel32 functions the project calls, for Mono on Linux
 * (built as libkernel32.so, 32- and 64-bit, found through LD_LIBRARY_PATH):
 * LoadLibrary and GetProcAddress (CardReader's CardTerminal) on dlopen and dlsym, with small
 * integer handles; WritePrivateProfileString (NetCommand, CharSet.Unicode: UTF-16 strings). */
#include <dlfcn.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

static void *modules[64];

int LoadLibrary(const char *path)
{
    for (int i = 0; i < 64; i++)
        if (!modules[i])
            return (modules[i] = dlopen(path, RTLD_NOW)) ? i + 1 : 0;
    return 0;
}

void *GetProcAddress(int module, const char *name)
{
    return module > 0 && module <= 64 && modules[module - 1] ? dlsym(modules[module - 1], name) : NULL;
}

/* UTF-16 to a new UTF-8 string. */
static char *utf8(const uint16_t *s)
{
    size_t n = 0;
    while (s[n]) n++;
    char *out = malloc(4 * n + 1), *o = out;
    for (size_t i = 0; i < n; i++) {
        uint32_t c = s[i];
        if (c >= 0xD800 && c < 0xDC00 && i + 1 < n) c = 0x10000 + ((c - 0xD800) << 10) + (s[++i] - 0xDC00);
        if (c < 0x80) *o++ = c;
        else if (c < 0x800) { *o++ = 0xC0 | c >> 6; *o++ = 0x80 | (c & 63); }
        else if (c < 0x10000) { *o++ = 0xE0 | c >> 12; *o++ = 0x80 | (c >> 6 & 63); *o++ = 0x80 | (c & 63); }
        else { *o++ = 0xF0 | c >> 18; *o++ = 0x80 | (c >> 12 & 63); *o++ = 0x80 | (c >> 6 & 63); *o++ = 0x80 | (c & 63); }
    }
    *o = 0;
    return out;
}

/* Length of s without blanks at either end, *start set past the leading ones. */
static size_t trimmed(const char *s, size_t len, const char **start)
{
    while (len && (*s == ' ' || *s == '\t')) s++, len--;
    while (len && (s[len - 1] == ' ' || s[len - 1] == '\t' || s[len - 1] == '\r')) len--;
    *start = s;
    return len;
}

/* Sets [section] key=value in the ini file, making file, section or key where missing. */
int WritePrivateProfileString(const uint16_t *section16, const uint16_t *key16, const uint16_t *value16, const uint16_t *file16)
{
    char *section = utf8(section16), *key = utf8(key16), *value = utf8(value16), *path = utf8(file16);
    char *text = NULL;
    size_t size = 0;
    FILE *f = fopen(path, "rb");
    if (f) {
        fseek(f, 0, SEEK_END);
        size = ftell(f);
        rewind(f);
        text = malloc(size + 1);
        size = fread(text, 1, size, f);
        fclose(f);
    }
    /* Find where the key's line starts and ends, or where a new line goes. */
    size_t at = size, end = size, insert = size, pos = 0;
    int in_section = 0, found_section = 0, found_key = 0;
    while (pos < size && !found_key) {
        size_t eol = pos;
        while (eol < size && text[eol] != '\n') eol++;
        const char *s;
        size_t len = trimmed(text + pos, eol - pos, &s);
        if (len && *s == '[') {
            if (in_section) break;
            const char *name;
            size_t nlen = trimmed(s + 1, (memchr(s, ']', len) ? (const char *)memchr(s, ']', len) : s + len) - s - 1, &name);
            in_section = nlen == strlen(section) && !strncasecmp(name, section, nlen);
            found_section |= in_section;
            if (in_section) insert = eol < size ? eol + 1 : size;
        } else if (in_section && len) {
            const char *eq = memchr(s, '=', len), *name;
            size_t nlen = eq ? trimmed(s, eq - s, &name) : 0;
            if (eq && nlen == strlen(key) && !strncasecmp(name, key, nlen)) {
                at = pos;
                end = eol < size ? eol + 1 : size;
                found_key = 1;
            }
            insert = eol < size ? eol + 1 : size;
        }
        pos = eol + 1;
    }
    if (!found_key) at = end = insert;
    f = fopen(path, "wb");
    if (!f) return 0;
    fwrite(text, 1, at, f);
    if (at && text[at - 1] != '\n') fputs("\r\n", f);
    if (!found_section) fprintf(f, "[%s]\r\n", section);
    fprintf(f, "%s=%s\r\n", key, value);
    fwrite(text + end, 1, size - end, f);
    fclose(f);
    free(text); free(section); free(key); free(value); free(path);
    return 1;
}
