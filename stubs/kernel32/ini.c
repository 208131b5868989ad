/* Stand-in for the INI functions of KERNEL32.DLL (Windows), which the program declares as
   GetPrivateProfileStringA and WritePrivateProfileStringA. Built by gcc into libkernel32ini.so;
   the program's App.config maps KERNEL32.DLL to it with a dllmap line.
   Paths arrive with Windows separators: '\' is read as '/'. A UTF-8 byte order mark is skipped. */
#include <ctype.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

static char *unix_path(const char *name)
{
    char *path = strdup(name), *p;
    for (p = path; *p; p++)
        if (*p == '\\') *p = '/';
    return path;
}

static char *read_file(const char *name, long *length)
{
    char *path = unix_path(name), *data = NULL;
    FILE *f = fopen(path, "rb");
    *length = 0;
    if (f) {
        fseek(f, 0, SEEK_END);
        *length = ftell(f);
        fseek(f, 0, SEEK_SET);
        data = malloc(*length + 1);
        *length = (long)fread(data, 1, *length, f);
        data[*length] = '\0';
        fclose(f);
    }
    free(path);
    return data;
}

/* Trims [*start, *end) of blanks and line ends. */
static void trim(const char **start, const char **end)
{
    while (*start < *end && isspace((unsigned char)**start)) (*start)++;
    while (*end > *start && isspace((unsigned char)(*end)[-1])) (*end)--;
}

static int same(const char *a, const char *b, const char *b_end)
{
    size_t n = strlen(a);
    return (size_t)(b_end - b) == n && strncasecmp(a, b, n) == 0;
}

/* Walks the lines of data. For each line: *in_section tells whether it lies in section app,
   and a key line of that section that names key sets *value and *value_end.
   Returns the line's end (its line break included). */
static const char *next_line(const char *line, const char *app, const char *key, int *in_section,
                             const char **value, const char **value_end)
{
    const char *end = strchr(line, '\n'), *s = line, *e, *eq;
    end = end ? end + 1 : line + strlen(line);
    e = end;
    *value = NULL;
    trim(&s, &e);
    if (s < e && *s == '[' && e[-1] == ']') {
        const char *n = s + 1, *ne = e - 1;
        trim(&n, &ne);
        *in_section = same(app, n, ne);
    } else if (*in_section && (eq = memchr(s, '=', e - s)) != NULL) {
        const char *k = s, *ke = eq;
        trim(&k, &ke);
        if (same(key, k, ke)) {
            *value = eq + 1;
            *value_end = e;
            trim(value, value_end);
        }
    }
    return end;
}

static const char *skip_bom(const char *data)
{
    return strncmp(data, "\xEF\xBB\xBF", 3) == 0 ? data + 3 : data;
}

int GetPrivateProfileStringA(const char *app, const char *key, const char *def, char *ret, int size, const char *file)
{
    long length;
    char *data = read_file(file, &length);
    const char *found = def ? def : "", *found_end = found + strlen(found);
    int in_section = 0, n;
    if (data) {
        const char *line = skip_bom(data), *value, *value_end;
        while (*line) {
            line = next_line(line, app, key, &in_section, &value, &value_end);
            if (value) {
                found = value;
                found_end = value_end;
                break;
            }
        }
    }
    n = (int)(found_end - found);
    if (size <= 0) n = 0;
    else {
        if (n > size - 1) n = size - 1;
        memcpy(ret, found, n);
        ret[n] = '\0';
    }
    free(data);
    return n;
}

int WritePrivateProfileStringA(const char *app, const char *key, const char *str, const char *file)
{
    long length;
    char *data = read_file(file, &length), *path = unix_path(file);
    const char *text = data ? data : "", *line = skip_bom(text), *value, *value_end;
    const char *cut = NULL, *resume = NULL; /* the part of text that the key line replaces */
    int in_section = 0, section_seen = 0, replaced = 0;
    FILE *f;
    while (*line && !replaced) {
        const char *end = next_line(line, app, key, &in_section, &value, &value_end);
        if (in_section) {
            section_seen = 1;
            if (value) {
                cut = line;
                resume = end;
                replaced = 1;
            } else {
                const char *s = line, *e = end;
                trim(&s, &e);
                if (s < e) cut = resume = end; /* after the section's last line that isn't blank */
            }
        }
        line = end;
    }
    f = fopen(path, "wb");
    free(path);
    if (!f) {
        free(data);
        return 0;
    }
    if (!cut) cut = resume = text + strlen(text);
    fwrite(text, 1, cut - text, f);
    if (cut > text && cut[-1] != '\n') fputs("\r\n", f);
    if (!section_seen) fprintf(f, "[%s]\r\n", app);
    fprintf(f, "%s=%s\r\n", key, str ? str : "");
    fputs(resume, f);
    fclose(f);
    free(data);
    return 1;
}
