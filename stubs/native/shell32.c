/* Stand-in for SHELL32.DLL (Windows) as the system settings program (105) calls it: whether the
   user runs the program as the administrator (here: as root). */
#include <stdint.h>
#include <unistd.h>

int32_t IsUserAnAdmin(void)
{
    return geteuid() == 0 ? 1 : 0;
}
