/* Stand-in for the Windows profile API of kernel32.dll (GetPrivateProfileStringA,
 * GetPrivateProfileIntA, WritePrivateProfileStringA) that IniFiles declares. Built as
 * libkernel32.so beside CallSearch.exe and reached through the dllmap in CallSearch.exe.config.
 * The file is INI text; sections and keys match without regard to case; a missing file or key
 * gives the default. Writes go straight to the file, so the flush call (all null) does nothing.
 * As on Windows, a '\' in the file's name is a path separator. */
#include <ctype.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

#define MAXLINES 4096
#define LINELEN 1024

/* Opens the file with each '\' of its name taken as '/'. */
static FILE *open_file(const char *file, const char *mode)
{
    char name[4096], *p;
    snprintf(name, sizeof name, "%s", file);
    for (p = name; (p = strchr(p, '\\')) != NULL; p++)
        *p = '/';
    return fopen(name, mode);
}

static int load(const char *file, char lines[][LINELEN])
{
    FILE *f = open_file(file, "r");
    int n = 0;
    if (!f)
        return 0;
    while (n < MAXLINES && fgets(lines[n], LINELEN, f)) {
        lines[n][strcspn(lines[n], "\r\n")] = 0;
        n++;
    }
    fclose(f);
    return n;
}

static char *trim(char *s)
{
    char *e;
    while (isspace((unsigned char)*s))
        s++;
    e = s + strlen(s);
    while (e > s && isspace((unsigned char)e[-1]))
        *--e = 0;
    return s;
}

/* Is the line "[section]"? */
static int is_section(const char *line, const char *section)
{
    char buf[LINELEN], *t;
    strcpy(buf, line);
    t = trim(buf);
    if (*t != '[' || t[strlen(t) - 1] != ']')
        return 0;
    t[strlen(t) - 1] = 0;
    return section == NULL || strcasecmp(trim(t + 1), section) == 0;
}

/* The value of key in the line, or NULL when the line holds another key. */
static const char *key_value(const char *line, const char *key)
{
    static char buf[LINELEN];
    char *eq;
    strcpy(buf, line);
    eq = strchr(buf, '=');
    if (!eq)
        return NULL;
    *eq = 0;
    return strcasecmp(trim(buf), key) == 0 ? trim(eq + 1) : NULL;
}

/* Line index of key in section, -1 when absent; *last is the section's last line (-1 none). */
static int find(char lines[][LINELEN], int n, const char *section, const char *key, int *last)
{
    int i, in = 0;
    *last = -1;
    for (i = 0; i < n; i++) {
        if (is_section(lines[i], NULL)) {
            in = is_section(lines[i], section);
            if (in)
                *last = i;
        } else if (in) {
            *last = i;
            if (key_value(lines[i], key))
                return i;
        }
    }
    return -1;
}

static const char *lookup(const char *section, const char *key, const char *file)
{
    static char lines[MAXLINES][LINELEN];
    int last, n = load(file, lines);
    int i = find(lines, n, section, key, &last);
    return i < 0 ? NULL : key_value(lines[i], key);
}

int GetPrivateProfileStringA(const char *section, const char *key, const char *def,
                             char *buf, int size, const char *file)
{
    const char *v = lookup(section, key, file);
    int len;
    if (!v)
        v = def ? def : "";
    if (size <= 0)
        return 0;
    len = (int)strlen(v);
    if (len > size - 1)
        len = size - 1;
    memcpy(buf, v, len);
    buf[len] = 0;
    return len;
}

int GetPrivateProfileIntA(const char *section, const char *key, int def, const char *file)
{
    const char *v = lookup(section, key, file);
    return v ? (int)strtol(v, NULL, 10) : def;
}

int WritePrivateProfileStringA(const char *section, const char *key, const char *value,
                               const char *file)
{
    static char lines[MAXLINES][LINELEN];
    int i, last, n;
    FILE *f;
    if (!section || !key || !value)
        return 1;
    n = load(file, lines);
    i = find(lines, n, section, key, &last);
    if (i < 0 && n + 2 > MAXLINES)
        return 0;
    if (i < 0 && last < 0) {
        snprintf(lines[n++], LINELEN, "[%s]", section);
        last = n - 1;
    }
    if (i < 0) {
        memmove(lines[last + 2], lines[last + 1], (size_t)(n - last - 1) * LINELEN);
        n++;
        i = last + 1;
    }
    snprintf(lines[i], LINELEN, "%s=%s", key, value);
    f = open_file(file, "w");
    if (!f)
        return 0;
    for (last = 0; last < n; last++)
        fprintf(f, "%s\r\n", lines[last]);
    fclose(f);
    return 1;
}
