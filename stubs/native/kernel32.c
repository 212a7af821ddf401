/* Stand-in for kernel32.dll (Windows) as the operator program (104) calls it: the free space of a
   folder's disk (statvfs; a drive letter X: through the setting FZ_DRIVE_X), drive types, and the device calls of a USB eject, which find no device
   here (CreateFile fails). */
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/statvfs.h>

/* lpDirectoryName is UTF-16 (CharSet.Unicode); '\' stands for '/'. */
int32_t GetDiskFreeSpaceEx(const uint16_t *directory, int64_t *freeAvailable, int64_t *total, int64_t *totalFree)
{
    char path[4096];
    size_t n = 0;
    struct statvfs st;
    if (directory != NULL) {
        for (; directory[n] != 0 && n < sizeof(path) - 1; n++) {
            uint16_t c = directory[n];
            path[n] = c == '\\' ? '/' : (c < 128 ? (char)c : '_');
        }
    }
    path[n] = '\0';
    /* A drive "X:/..." is the folder the setting FZ_DRIVE_X names (ending in '/'); without it drive E: is
       the USB disk, the folder USBDisk of the data folder (FZ_DATA_DIR); no setting, no drive. */
    if (n >= 2 && path[1] == ':') {
        char name[] = "FZ_DRIVE_X", usb[4096];
        const char *folder;
        name[9] = path[0] >= 'a' && path[0] <= 'z' ? path[0] - 32 : path[0];
        folder = getenv(name);
        if (folder == NULL && name[9] == 'E' && getenv("FZ_DATA_DIR") != NULL) {
            snprintf(usb, sizeof(usb), "%s/USBDisk/", getenv("FZ_DATA_DIR"));
            folder = usb;
        }
        if (folder == NULL) return 0;
        char rest[4096];
        strcpy(rest, path + (n > 2 && path[2] == '/' ? 3 : 2));
        snprintf(path, sizeof(path), "%s%s", folder, rest);
    }
    if (n == 0 || statvfs(path, &st) != 0) return 0;
    if (freeAvailable) *freeAvailable = (int64_t)st.f_bavail * st.f_frsize;
    if (total) *total = (int64_t)st.f_blocks * st.f_frsize;
    if (totalFree) *totalFree = (int64_t)st.f_bfree * st.f_frsize;
    return 1;
}

/* DRIVE_NO_ROOT_DIR (1): there are no drive letters here. */
int64_t GetDriveTypeA(const char *drive) { return 1; }

/* INVALID_HANDLE_VALUE: no such device. */
intptr_t CreateFile(const char *name, int32_t access, int32_t share, intptr_t security, int32_t disposition, int32_t flags, intptr_t templateFile) { return -1; }
intptr_t CreateFileA(const char *name, int32_t access, int32_t share, intptr_t security, int32_t disposition, int32_t flags, intptr_t templateFile) { return -1; }
int32_t CloseHandle(intptr_t handle) { return 0; }
int32_t DeviceIoControl(intptr_t device, int32_t code, void *in, int32_t inSize, void *out, int32_t outSize, int32_t *returned, intptr_t overlapped) { return 0; }

/* INI files (026 CalibrationP_UI's Setting.ini): [section] name=value lines, names matched without
   case; '\' in a path stands for '/'. Strings are char* (Declare Ansi). */
#include <stdio.h>
#include <strings.h>

static void ini_path(const char *file, char *path, size_t size)
{
    size_t n = 0;
    for (; file != NULL && file[n] != 0 && n < size - 1; n++) path[n] = file[n] == '\\' ? '/' : file[n];
    path[n] = '\0';
}

static char *ini_read(const char *path)
{
    FILE *f = fopen(path, "rb");
    char *text;
    long size;
    if (f == NULL) return NULL;
    fseek(f, 0, SEEK_END);
    size = ftell(f);
    fseek(f, 0, SEEK_SET);
    text = calloc(1, size + 1);
    if (fread(text, 1, size, f) != (size_t)size) size = 0;
    text[size] = '\0';
    fclose(f);
    return text;
}

/* Finds "name=" of [section] in text: the start of the value line and of its value. */
static int ini_find(char *text, const char *section, const char *name, char **line, char **value, char **sectionEnd)
{
    int inSection = 0;
    char *p = text;
    *line = *value = *sectionEnd = NULL;
    while (p != NULL && *p != '\0') {
        char *next = strchr(p, '\n');
        size_t len = next != NULL ? (size_t)(next - p) : strlen(p);
        if (*p == '[') {
            if (inSection) { *sectionEnd = p; return 0; }
            inSection = strncasecmp(p + 1, section, strlen(section)) == 0 && p[1 + strlen(section)] == ']';
        } else if (inSection && strncasecmp(p, name, strlen(name)) == 0 && p[strlen(name)] == '=') {
            *line = p;
            *value = p + strlen(name) + 1;
            return 1;
        }
        if (inSection) *sectionEnd = next != NULL ? next + 1 : p + len;
        p = next != NULL ? next + 1 : NULL;
        (void)len;
    }
    return 0;
}

int32_t GetPrivateProfileString(const char *section, const char *name, const char *def, char *buffer, int32_t size, const char *file)
{
    char path[4096], *text, *line, *value, *end;
    const char *src = def != NULL ? def : "";
    size_t n = 0;
    if (buffer == NULL || size <= 0) return 0;
    ini_path(file, path, sizeof(path));
    text = ini_read(path);
    if (text != NULL && section != NULL && name != NULL && ini_find(text, section, name, &line, &value, &end)) src = value;
    for (; src[n] != '\0' && src[n] != '\r' && src[n] != '\n' && n < (size_t)size - 1; n++) buffer[n] = src[n];
    buffer[n] = '\0';
    free(text);
    return (int32_t)n;
}

int32_t WritePrivateProfileString(const char *section, const char *name, const char *value, const char *file)
{
    char path[4096], *text, *line, *old, *end;
    FILE *f;
    if (section == NULL || name == NULL) return 0;
    ini_path(file, path, sizeof(path));
    text = ini_read(path);
    if (text == NULL) text = calloc(1, 1);
    f = fopen(path, "wb");
    if (f == NULL) { free(text); return 0; }
    if (ini_find(text, section, name, &line, &old, &end)) {
        char *rest = strchr(line, '\n');
        fwrite(text, 1, line - text, f);
        if (value != NULL) fprintf(f, "%s=%s\r\n", name, value);
        if (rest != NULL) fputs(rest + 1, f);
    } else if (end != NULL) {
        fwrite(text, 1, end - text, f);
        if (end > text && end[-1] != '\n') fputs("\r\n", f);
        if (value != NULL) fprintf(f, "%s=%s\r\n", name, value);
        fputs(end, f);
    } else {
        fputs(text, f);
        if (value != NULL) fprintf(f, "[%s]\r\n%s=%s\r\n", section, name, value);
    }
    fclose(f);
    free(text);
    return 1;
}
