/* Stand-in for SetKeyboardLayout.dll (018 SetKeyboardLayout): the keyboard layouts of the controller,
   kept in the data folder (FZ_DATA_DIR): KeyboardLayouts.txt lists the layouts, one a line
   "<locale id> <name>"; SetKeyboardLayout writes the chosen id into KeyboardLayout.txt, where the
   controller would take it at its next start. The strings are VB's ByVal Declare strings, which Mono
   hands over as 8-bit character buffers and copies back at their whole length. */
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

static FILE *data_file(const char *name, const char *mode)
{
    char path[4096];
    const char *folder = getenv("FZ_DATA_DIR");
    snprintf(path, sizeof(path), "%s/%s", folder != NULL ? folder : "data", name);
    return fopen(path, mode);
}

/* Writes the layouts into localeIdList, each ended by a NUL character; the rest of the buffer stays. */
int32_t GetLocaleIdList(char *localeIdList, int32_t maxLength, int32_t *localeIdCount)
{
    char line[1024];
    int32_t n = 0, count = 0;
    FILE *f = data_file("KeyboardLayouts.txt", "r");
    if (localeIdCount != NULL) *localeIdCount = 0;
    if (f == NULL) return -1;
    while (fgets(line, sizeof(line), f) != NULL) {
        size_t len = strcspn(line, "\r\n"), i;
        if (len == 0 || n + (int32_t)len + 1 > maxLength) continue;
        for (i = 0; i < len; i++) localeIdList[n++] = line[i];
        localeIdList[n++] = 0;
        count++;
    }
    fclose(f);
    if (localeIdCount != NULL) *localeIdCount = count;
    return 0;
}

/* 0 where localeId is the id of a layout of the list (it is then the chosen one), -1 otherwise. */
int32_t SetKeyboardLayout(const char *localeId)
{
    char id[256], line[1024];
    size_t n = 0;
    int found = 0;
    FILE *f;
    for (; localeId != NULL && localeId[n] != 0 && n < sizeof(id) - 1; n++) id[n] = localeId[n];
    id[n] = '\0';
    if (n == 0 || (f = data_file("KeyboardLayouts.txt", "r")) == NULL) return -1;
    while (!found && fgets(line, sizeof(line), f) != NULL) found = strncmp(line, id, n) == 0 && line[n] == ' ';
    fclose(f);
    if (!found || (f = data_file("KeyboardLayout.txt", "w")) == NULL) return -1;
    fprintf(f, "%s\n", id);
    fclose(f);
    return 0;
}
