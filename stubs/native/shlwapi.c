/* Stand-in for SHLWAPI.DLL (Windows) as the operator program (104) calls it: a byte count as text
   ("512 bytes", "1.50 KB", "2.00 GB") in the caller's buffer. */
#include <stdint.h>
#include <stdio.h>

int32_t StrFormatByteSize64A(int64_t size, char *buffer, int32_t bufferSize)
{
    static const char *units[] = { "KB", "MB", "GB", "TB", "PB" };
    double value = (double)size;
    int unit = -1;
    if (buffer == NULL || bufferSize <= 0) return 0;
    while (value >= 1024.0 && unit < 4) { value /= 1024.0; unit++; }
    if (unit < 0) snprintf(buffer, (size_t)bufferSize, "%lld bytes", (long long)size);
    else snprintf(buffer, (size_t)bufferSize, "%.2f %s", value, units[unit]);
    return 1;
}
