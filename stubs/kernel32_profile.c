/*
 * Stand-in for the profile (INI file) functions of Windows' kernel32.dll, which the program declares
 * in src/ES5.vb. Mono has no kernel32, so src/App.config maps "kernel32.dll" to this library.
 * It reads and writes INI files as Windows does: sections and keys match without regard to case, a
 * missing key gives the default, a write creates the file, section or key or replaces the value, a
 * write of a null value removes the key, and the all-null write flushes (nothing is cached here).
 * Backslashes in the file path become slashes.
 */
#include <ctype.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

/* The lines of one INI file, each without its line break. */
typedef struct { char **line; int count; } ini_file;

static char *unix_path(const char *path)
{
    char *p = strdup(path), *c;
    for (c = p; *c; c++) if (*c == '\\') *c = '/';
    return p;
}

static void ini_read(const char *path, ini_file *ini)
{
    char buffer[4096];
    char *name = unix_path(path);
    FILE *f = fopen(name, "r");
    ini->line = NULL;
    ini->count = 0;
    free(name);
    if (!f) return;
    while (fgets(buffer, sizeof buffer, f)) {
        buffer[strcspn(buffer, "\r\n")] = 0;
        ini->line = realloc(ini->line, (ini->count + 1) * sizeof(char *));
        ini->line[ini->count++] = strdup(buffer);
    }
    fclose(f);
}

static int ini_write(const char *path, ini_file *ini)
{
    char *name = unix_path(path);
    FILE *f = fopen(name, "w");
    int i;
    free(name);
    if (!f) return 0;
    for (i = 0; i < ini->count; i++) fprintf(f, "%s\r\n", ini->line[i]);
    return fclose(f) == 0;
}

static void ini_free(ini_file *ini)
{
    int i;
    for (i = 0; i < ini->count; i++) free(ini->line[i]);
    free(ini->line);
}

/* The text of s without the blanks around it, copied into out. */
static void trimmed(const char *s, size_t length, char *out)
{
    while (length && isspace((unsigned char)*s)) { s++; length--; }
    while (length && isspace((unsigned char)s[length - 1])) length--;
    memcpy(out, s, length);
    out[length] = 0;
}

/* Is this line "[section]"? */
static int is_section(const char *line, const char *section)
{
    char name[4096];
    const char *end;
    while (isspace((unsigned char)*line)) line++;
    if (*line != '[' || !(end = strchr(line, ']'))) return 0;
    if (!section) return 1;
    trimmed(line + 1, end - line - 1, name);
    return strcasecmp(name, section) == 0;
}

/* The index of the line "key=value" in the section, or -1; first and after give the section's bounds. */
static int find_key(ini_file *ini, const char *section, const char *key, int *first, int *after)
{
    char name[4096];
    int i, found = -1;
    *first = -1;
    *after = ini->count;
    for (i = 0; i < ini->count; i++) {
        if (*first < 0) {
            if (is_section(ini->line[i], section)) *first = i;
            continue;
        }
        if (is_section(ini->line[i], NULL)) { *after = i; break; }
        const char *equals = strchr(ini->line[i], '=');
        if (found < 0 && equals) {
            trimmed(ini->line[i], equals - ini->line[i], name);
            if (strcasecmp(name, key) == 0) found = i;
        }
    }
    return found;
}

static int read_value(const char *section, const char *key, const char *file, char *value)
{
    ini_file ini;
    int first, after, index, found = 0;
    ini_read(file, &ini);
    index = find_key(&ini, section, key, &first, &after);
    if (index >= 0) {
        const char *equals = strchr(ini.line[index], '=') + 1;
        trimmed(equals, strlen(equals), value);
        found = 1;
    }
    ini_free(&ini);
    return found;
}

int GetPrivateProfileStringA(const char *section, const char *key, const char *def, char *returned, int size, const char *file)
{
    char value[4096];
    const char *text = def ? def : "";
    int length;
    if (size <= 0) return 0;
    if (section && key && read_value(section, key, file, value)) text = value;
    length = (int)strlen(text);
    if (length > size - 1) length = size - 1;
    memcpy(returned, text, length);
    returned[length] = 0;
    return length;
}

int GetPrivateProfileIntA(const char *section, const char *key, int def, const char *file)
{
    char value[4096];
    if (!read_value(section, key, file, value) || !*value) return def;
    return (int)strtol(value, NULL, 10);
}

/* The program's flush form passes 32-bit zeros where the pointers go, so only the low half counts. */
static int is_null(const void *pointer)
{
    return ((uintptr_t)pointer & 0xffffffffu) == 0;
}

int WritePrivateProfileStringA(const char *section, const char *key, const char *text, const char *file)
{
    ini_file ini;
    int first, after, index, i, written;
    char *line;
    if (is_null(section) && is_null(key) && is_null(text)) return 1;
    if (is_null(section) || is_null(key)) return 0;
    ini_read(file, &ini);
    index = find_key(&ini, section, key, &first, &after);
    if (is_null(text)) {
        if (index >= 0) {
            free(ini.line[index]);
            memmove(&ini.line[index], &ini.line[index + 1], (ini.count - index - 1) * sizeof(char *));
            ini.count--;
        }
    } else {
        line = malloc(strlen(key) + strlen(text) + 2);
        sprintf(line, "%s=%s", key, text);
        if (index >= 0) {
            free(ini.line[index]);
            ini.line[index] = line;
        } else {
            if (first < 0) {
                ini.line = realloc(ini.line, (ini.count + 1) * sizeof(char *));
                ini.line[ini.count] = malloc(strlen(section) + 3);
                sprintf(ini.line[ini.count], "[%s]", section);
                after = ++ini.count;
            }
            while (after > 0 && after > first + 1 && !*ini.line[after - 1]) after--;
            ini.line = realloc(ini.line, (ini.count + 1) * sizeof(char *));
            for (i = ini.count; i > after; i--) ini.line[i] = ini.line[i - 1];
            ini.line[after] = line;
            ini.count++;
        }
    }
    written = ini_write(file, &ini);
    ini_free(&ini);
    return written;
}
