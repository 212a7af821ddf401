/* Stand-in for kernel32.dll (Windows) as the operator program (104) calls it: the free space of a
   folder's disk (statvfs), drive types, and the device calls of a USB eject, which find no device
   here (CreateFile fails). */
#include <stdint.h>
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
