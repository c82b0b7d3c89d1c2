/*
 * Stand-in for Windows' kernel32.dll, built as libkernel32.so for Mono. It holds only the two
 * profile calls that NcConfig makes, and does the real INI work on the named file:
 * sections "[name]" and lines "key=value", names compared without regard to case.
 */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <ctype.h>

#define MAX_LINES 8192
#define MAX_LINE 1024

static char *trim(char *s)
{
    char *end;
    while (isspace((unsigned char)*s))
        s++;
    end = s + strlen(s);
    while (end > s && isspace((unsigned char)end[-1]))
        *--end = '\0';
    return s;
}

/* Reads the file's lines, newline cut off; returns how many, 0 when there is no file. */
static int read_lines(const char *file, char lines[][MAX_LINE])
{
    FILE *f = fopen(file, "r");
    int n = 0;
    if (f == NULL)
        return 0;
    while (n < MAX_LINES && fgets(lines[n], MAX_LINE, f) != NULL) {
        lines[n][strcspn(lines[n], "\r\n")] = '\0';
        n++;
    }
    fclose(f);
    return n;
}

/* 1 when the line opens the section name. */
static int is_section(const char *line, const char *name)
{
    char buf[MAX_LINE];
    char *s, *close;
    strcpy(buf, line);
    s = trim(buf);
    if (*s != '[' || (close = strchr(s, ']')) == NULL)
        return 0;
    *close = '\0';
    return strcasecmp(trim(s + 1), name) == 0;
}

/* The value of key when the line is "key=value", else NULL; the value points into buf. */
static char *key_value(const char *line, const char *key, char *buf)
{
    char *eq;
    strcpy(buf, line);
    if ((eq = strchr(buf, '=')) == NULL)
        return NULL;
    *eq = '\0';
    return strcasecmp(trim(buf), key) == 0 ? trim(eq + 1) : NULL;
}

/*
 * Finds key in section. Returns the key's line, or -1; *end gets the line after the section's last
 * non-blank line (-1 when the section is missing).
 */
static int find_key(char lines[][MAX_LINE], int n, const char *section, const char *key,
                    int *end, char **value, char *buf)
{
    int i, in = 0;
    *end = -1;
    for (i = 0; i < n; i++) {
        char *s = trim(strcpy(buf, lines[i]));
        if (*s == '[') {
            if (in)
                break;
            in = is_section(lines[i], section);
            if (in)
                *end = i + 1;
        } else if (in && *s != '\0') {
            *end = i + 1;
            if ((*value = key_value(lines[i], key, buf)) != NULL)
                return i;
        }
    }
    return -1;
}

int GetPrivateProfileStringA(const char *section, const char *key, const char *def,
                             char *buffer, int size, const char *file)
{
    static char lines[MAX_LINES][MAX_LINE];
    char buf[MAX_LINE];
    char *value = NULL;
    const char *result = def != NULL ? def : "";
    int end, len;
    int n = read_lines(file, lines);

    if (find_key(lines, n, section, key, &end, &value, buf) >= 0)
        result = value;
    if (size <= 0)
        return 0;
    len = (int)strlen(result);
    if (len > size - 1)
        len = size - 1;
    memcpy(buffer, result, len);
    buffer[len] = '\0';
    return len;
}

int WritePrivateProfileStringA(const char *section, const char *key, const char *value,
                               const char *file)
{
    static char lines[MAX_LINES][MAX_LINE];
    char buf[MAX_LINE];
    char *old;
    int i, end, at;
    int n = read_lines(file, lines);
    FILE *f;

    at = find_key(lines, n, section, key, &end, &old, buf);
    if (at < 0 && n + 2 > MAX_LINES)
        return 0;
    if (at < 0 && end < 0) {
        snprintf(lines[n++], MAX_LINE, "[%s]", section);
        end = n;
    }
    if (at < 0) {
        memmove(lines[end + 1], lines[end], (size_t)(n - end) * MAX_LINE);
        n++;
        at = end;
    }
    snprintf(lines[at], MAX_LINE, "%s=%s", key, value);

    if ((f = fopen(file, "w")) == NULL)
        return 0;
    for (i = 0; i < n; i++)
        fprintf(f, "%s\n", lines[i]);
    return fclose(f) == 0;
}
