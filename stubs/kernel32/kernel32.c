/*
 * Stand-in for the three functions of Windows' kernel32 that mUtil.vb declares (Mono has no kernel32):
 * GetPrivateProfileStringA and GetPrivateProfileIntA read a key of a section of an ini file, and Sleep
 * waits. Built as libkernel32.so beside VelviRel.exe; Mono finds it under the name "kernel32".
 */
#include <ctype.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <time.h>

static char *trim(char *s)
{
    char *end;
    while (isspace((unsigned char)*s)) s++;
    end = s + strlen(s);
    while (end > s && isspace((unsigned char)end[-1])) *--end = '\0';
    return s;
}

/* Looks up key in section of file; copies the value into value (size bytes) and returns 1 when found. */
static int find_entry(const char *section, const char *key, const char *file, char *value, size_t size)
{
    char path[4096], line[4096], *p, *eq;
    FILE *f;
    int in_section = 0, found = 0;
    size_t len;

    /* The program names its files Windows-style ("<dir>\English.ini"). */
    snprintf(path, sizeof path, "%s", file);
    for (p = path; *p; p++)
        if (*p == '\\') *p = '/';
    f = fopen(path, "r");
    if (f == NULL) return 0;
    while (!found && fgets(line, sizeof line, f) != NULL) {
        p = trim(line);
        if (*p == ';' || *p == '\0') continue;
        if (*p == '[') {
            eq = strchr(p, ']');
            if (eq != NULL) *eq = '\0';
            in_section = strcasecmp(trim(p + 1), section) == 0;
        } else if (in_section && (eq = strchr(p, '=')) != NULL) {
            *eq = '\0';
            if (strcasecmp(trim(p), key) == 0) {
                p = trim(eq + 1);
                len = strlen(p);
                /* A value in double quotes keeps its blanks; the quotes go. */
                if (len >= 2 && p[0] == '"' && p[len - 1] == '"') {
                    p[len - 1] = '\0';
                    p++;
                }
                snprintf(value, size, "%s", p);
                found = 1;
            }
        }
    }
    fclose(f);
    return found;
}

/* Copies the value (or the default, without trailing blanks) into buffer; returns its length. */
int GetPrivateProfileStringA(const char *section, const char *key, const char *def,
                             char *buffer, int size, const char *file)
{
    char value[4096];
    size_t len;

    if (buffer == NULL || size <= 0) return 0;
    if (section == NULL || key == NULL || !find_entry(section, key, file, value, sizeof value)) {
        snprintf(value, sizeof value, "%s", def != NULL ? def : "");
        len = strlen(value);
        while (len > 0 && value[len - 1] == ' ') value[--len] = '\0';
    }
    len = strlen(value);
    if (len > (size_t)size - 1) len = (size_t)size - 1;
    memcpy(buffer, value, len);
    buffer[len] = '\0';
    return (int)len;
}

/* The key's value as a number (its leading digits), or the default when the key is missing. */
int GetPrivateProfileIntA(const char *section, const char *key, int def, const char *file)
{
    char value[4096];

    if (section == NULL || key == NULL || !find_entry(section, key, file, value, sizeof value))
        return def;
    return (int)strtol(value, NULL, 10);
}

void Sleep(int milliseconds)
{
    struct timespec wait;

    if (milliseconds <= 0) return;
    wait.tv_sec = milliseconds / 1000;
    wait.tv_nsec = (long)(milliseconds % 1000) * 1000000L;
    nanosleep(&wait, NULL);
}
