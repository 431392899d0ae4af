/* Stand-in for the two Kernel32 functions that modDataBase declares, built by the build into the
   program's folder as libKernel32.so so that its Declare lines reach it unchanged. They read and
   write an INI file as Windows does: sections and keys are found without regard to case, an
   absent key gives the default, a written key goes into its section (made when missing), a
   missing file is made, and backslashes in the path are taken as folder separators. */
#include <ctype.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

static char *read_file(const char *name) {
    char path[4096];
    snprintf(path, sizeof path, "%s", name);
    for (char *p = path; *p; p++) if (*p == '\\') *p = '/';
    FILE *f = fopen(path, "rb");
    if (!f) return calloc(1, 1);
    fseek(f, 0, SEEK_END);
    long n = ftell(f);
    fseek(f, 0, SEEK_SET);
    char *text = calloc(n + 1, 1);
    fread(text, 1, n, f);
    fclose(f);
    return text;
}

/* Trims the span [*start, *end) of blanks and line ends. */
static void trim(const char **start, const char **end) {
    while (*start < *end && isspace((unsigned char)**start)) (*start)++;
    while (*end > *start && isspace((unsigned char)(*end)[-1])) (*end)--;
}

static int same(const char *s, const char *e, const char *word) {
    return (size_t)(e - s) == strlen(word) && strncasecmp(s, word, e - s) == 0;
}

/* Finds key in section: sets *line to the start of its line and *value and *value_end to its value.
   When the key is absent, *line is where it goes (after the section's last entry), or NULL when
   there is no such section. */
static void find(const char *text, const char *section, const char *key, const char **line,
                 const char **value, const char **value_end) {
    const char *p = text;
    int in_section = 0;
    *line = NULL; *value = NULL;
    while (*p) {
        const char *eol = strchr(p, '\n');
        if (!eol) eol = p + strlen(p);
        const char *next = *eol ? eol + 1 : eol, *s = p, *e = eol;
        trim(&s, &e);
        if (s < e && *s == '[') {
            if (in_section) return;
            const char *n = s + 1, *ne = memchr(n, ']', e - n);
            if (ne) {
                trim(&n, &ne);
                if (same(n, ne, section)) { in_section = 1; *line = next; }
            }
        } else if (in_section && s < e) {
            const char *eq = memchr(s, '=', e - s);
            if (eq) {
                const char *k = s, *ke = eq;
                trim(&k, &ke);
                if (same(k, ke, key)) {
                    *line = p; *value = eq + 1; *value_end = e;
                    trim(value, value_end);
                    return;
                }
            }
            *line = next;
        }
        p = next;
    }
}

int GetPrivateProfileString(const char *section, const char *key, const char *def, char *out,
                            int size, const char *file) {
    char *text = read_file(file);
    const char *line, *v, *ve;
    find(text, section, key, &line, &v, &ve);
    if (!v) { v = def ? def : ""; ve = v + strlen(v); while (ve > v && ve[-1] == ' ') ve--; }
    int n = (int)(ve - v);
    if (n > size - 1) n = size - 1;
    memcpy(out, v, n);
    out[n] = 0;
    free(text);
    return n;
}

int WritePrivateProfileString(const char *section, const char *key, const char *value,
                              const char *file) {
    char *text = read_file(file);
    const char *line, *v, *ve;
    find(text, section, key, &line, &v, &ve);
    char path[4096];
    snprintf(path, sizeof path, "%s", file);
    for (char *p = path; *p; p++) if (*p == '\\') *p = '/';
    FILE *f = fopen(path, "wb");
    if (!f) { free(text); return 0; }
    if (v) {                       /* replace the key's line */
        const char *eol = strchr(line, '\n');
        fwrite(text, 1, line - text, f);
        fprintf(f, "%s=%s\r\n", key, value);
        if (eol) fputs(eol + 1, f);
    } else if (line) {             /* add the key at the end of its section */
        fwrite(text, 1, line - text, f);
        if (line > text && line[-1] != '\n') fputs("\r\n", f);
        fprintf(f, "%s=%s\r\n", key, value);
        fputs(line, f);
    } else {                       /* add the section at the end of the file */
        fputs(text, f);
        size_t n = strlen(text);
        if (n && text[n - 1] != '\n') fputs("\r\n", f);
        fprintf(f, "[%s]\r\n%s=%s\r\n", section, key, value);
    }
    fclose(f);
    free(text);
    return 1;
}
