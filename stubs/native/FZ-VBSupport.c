/* Stand-in for FZ-VBSupport.dll (a native Windows DLL of the controller's platform): the unit list
   of a scene (GetUnitTitleAndItemIdentEx0/1/2). It reads the same data files as stubs/FZPlatform:
   the folder FZ_DATA_DIR (default: "data" beside the program), system.ini [Scene] CurrentScene,
   scene<N>.ini [Unit<n>] ItemIdent, UnitTitle and Disable (0 = the unit runs).
   The record Ex1 leaves in the buffer: int32 Disable, then UnitTitle and ItemIdent, each a
   NUL-terminated UTF-16 string. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

#define LINE_SIZE 4096
#define RECORD_SIZE (4 + 2 * 2 * LINE_SIZE)

/* path of a file in the data folder */
static void data_file(const char *name, char *path, size_t size)
{
    const char *dir = getenv("FZ_DATA_DIR");
    if (dir != NULL && dir[0] != '\0') {
        snprintf(path, size, "%s/%s", dir, name);
    } else {
        Dl_info info;
        char program[LINE_SIZE] = ".";
        if (dladdr((void *)data_file, &info) && info.dli_fname != NULL && strrchr(info.dli_fname, '/') != NULL) {
            snprintf(program, sizeof(program), "%s", info.dli_fname);
            *strrchr(program, '/') = '\0';
        }
        snprintf(path, size, "%s/data/%s", program, name);
    }
}

static char *trim(char *s)
{
    char *end;
    while (*s == ' ' || *s == '\t') s++;
    end = s + strlen(s);
    while (end > s && (end[-1] == ' ' || end[-1] == '\t' || end[-1] == '\r' || end[-1] == '\n')) end--;
    *end = '\0';
    return s;
}

/* Reads [section] keys[0..n-1] of an INI file in one read, as the platform stand-in does (names
   ignore case, the last one wins); a key not there leaves its value as it is. section NULL counts
   the sections [Unit0], [Unit1], ... there without a gap instead. Returns 1 if the section is there
   (or that count), -1 if the file can't be opened, else 0. */
static int ini_values(const char *path, const char *section, int n, const char **keys, char **values, size_t size)
{
    char line[LINE_SIZE], current[LINE_SIZE] = "", *units = NULL;
    int found = 0, i, count = 0, room = 0;
    FILE *f = fopen(path, "r");
    if (f == NULL) return -1;
    while (fgets(line, sizeof(line), f) != NULL) {
        char *s = trim(strncmp(line, "\xEF\xBB\xBF", 3) == 0 ? line + 3 : line);
        size_t len = strlen(s);
        char *eq, name[32];
        long unit;
        if (len == 0 || s[0] == ';') continue;
        if (s[0] == '[' && s[len - 1] == ']') {
            s[len - 1] = '\0';
            snprintf(current, sizeof(current), "%s", trim(s + 1));
            if (section != NULL && strcasecmp(current, section) == 0) found = 1;
            unit = section == NULL && strncasecmp(current, "Unit", 4) == 0 ? strtol(current + 4, NULL, 10) : -1;
            snprintf(name, sizeof(name), "Unit%ld", unit);
            if (unit >= 0 && unit < 1000000 && strcasecmp(current, name) == 0) {
                if (unit >= room) {
                    char *grown = realloc(units, (size_t)unit + 1024);
                    if (grown == NULL) break;
                    memset(grown + room, 0, (size_t)unit + 1024 - room);
                    units = grown;
                    room = (int)unit + 1024;
                }
                units[unit] = 1;
            }
            continue;
        }
        eq = strchr(s, '=');
        if (section == NULL || eq == NULL || eq == s || strcasecmp(current, section) != 0) continue;
        *eq = '\0';
        for (i = 0; i < n; i++) {
            if (strcasecmp(trim(s), keys[i]) == 0) snprintf(values[i], size, "%s", eq + 1);
        }
    }
    fclose(f);
    if (section != NULL) return found;
    while (count < room && units[count]) count++;
    free(units);
    return count;
}

/* scene<N>.ini of sceneNo; -1 is the current scene */
static void scene_file(int sceneNo, char *path, size_t size)
{
    char name[64], value[LINE_SIZE] = "0", *values[] = { value };
    const char *keys[] = { "CurrentScene" };
    if (sceneNo < 0) {
        data_file("system.ini", path, size);
        ini_values(path, "Scene", 1, keys, values, sizeof(value));
        sceneNo = atoi(value);
    }
    snprintf(name, sizeof(name), "scene%d.ini", sceneNo);
    data_file(name, path, size);
}

/* UTF-8 to NUL-terminated UTF-16; returns the bytes written */
static size_t put_utf16(const char *text, unsigned char *out)
{
    const unsigned char *p = (const unsigned char *)text;
    uint16_t *o = (uint16_t *)out;
    while (*p) {
        unsigned int c = *p++;
        if (c >= 0xF0 && p[0] && p[1] && p[2]) {
            c = ((c & 0x07) << 18) | ((p[0] & 0x3F) << 12) | ((p[1] & 0x3F) << 6) | (p[2] & 0x3F);
            p += 3;
        } else if (c >= 0xE0 && p[0] && p[1]) {
            c = ((c & 0x0F) << 12) | ((p[0] & 0x3F) << 6) | (p[1] & 0x3F);
            p += 2;
        } else if (c >= 0xC0 && p[0]) {
            c = ((c & 0x1F) << 6) | (p[0] & 0x3F);
            p += 1;
        }
        if (c >= 0x10000) {
            c -= 0x10000;
            *o++ = (uint16_t)(0xD800 | (c >> 10));
            *o++ = (uint16_t)(0xDC00 | (c & 0x3FF));
        } else {
            *o++ = (uint16_t)c;
        }
    }
    *o++ = 0;
    return (size_t)((unsigned char *)o - out);
}

/* Opens the unit list of a scene: the number of units (numbered from 0 without gaps) and a buffer
   for one unit's record. Nonzero if the scene's file can't be read. */
int GetUnitTitleAndItemIdentEx0(int sceneNo, int *totalUnitCount, int *unitCount, void **data)
{
    char path[LINE_SIZE];
    int count;
    *data = NULL;
    scene_file(sceneNo, path, sizeof(path));
    count = ini_values(path, NULL, 0, NULL, NULL, 0);
    if (count < 0) return -1;
    *data = calloc(1, RECORD_SIZE);
    if (*data == NULL) return -1;
    *totalUnitCount = count;
    *unitCount = count;
    return 0;
}

/* Puts unitNo's record into the buffer of Ex0; unitCount is the number of records put (0 or 1).
   A unit that isn't there gets an empty record and a nonzero result. */
int GetUnitTitleAndItemIdentEx1(int sceneNo, int unitNo, int *unitCount, void *data)
{
    char path[LINE_SIZE], section[32], title[LINE_SIZE] = "", ident[LINE_SIZE] = "", disable[LINE_SIZE] = "0";
    char *values[] = { title, ident, disable };
    const char *keys[] = { "UnitTitle", "ItemIdent", "Disable" };
    unsigned char *rec = data;
    int32_t value;
    int found;
    *unitCount = 0;
    if (rec == NULL) return -1;
    scene_file(sceneNo, path, sizeof(path));
    snprintf(section, sizeof(section), "Unit%d", unitNo);
    found = unitNo >= 0 && ini_values(path, section, 3, keys, values, LINE_SIZE) == 1;
    value = (int32_t)strtol(trim(disable), NULL, 10);
    memcpy(rec, &value, 4);
    rec += 4;
    rec += put_utf16(title, rec);
    put_utf16(ident, rec);
    *unitCount = found;
    return found ? 0 : -1;
}

/* Frees the buffer of Ex0. */
int GetUnitTitleAndItemIdentEx2(void *data)
{
    free(data);
    return 0;
}
