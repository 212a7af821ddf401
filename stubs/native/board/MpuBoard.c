/* Stand-in for the MPU board that 082 EcatMpuUpDate updates: its boot loader's serial link, on a
   pseudo-terminal. It prints the terminal's path (which FZ_COM1 or FZ_COM2 then names in place of
   the COM port) and answers each link request 0x7F with ACK 0x79 (NACK 0x1F with the argument
   "refuse"), until it is ended. */
#define _GNU_SOURCE
#include <errno.h>
#include <fcntl.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <termios.h>
#include <unistd.h>

int main(int argc, char **argv)
{
    unsigned char reply = (argc > 1 && strcmp(argv[1], "refuse") == 0) ? 0x1F : 0x79;
    int master = posix_openpt(O_RDWR | O_NOCTTY);
    struct termios raw;
    if (master < 0 || grantpt(master) != 0 || unlockpt(master) != 0) return 1;
    /* The slave is held open so that reads don't fail while the program has the port closed. */
    int slave = open(ptsname(master), O_RDWR | O_NOCTTY);
    if (slave >= 0 && tcgetattr(slave, &raw) == 0) { cfmakeraw(&raw); tcsetattr(slave, TCSANOW, &raw); }
    printf("%s\n", ptsname(master));
    fflush(stdout);
    for (;;) {
        unsigned char c;
        ssize_t n = read(master, &c, 1);
        if (n < 0 && errno == EIO) { usleep(10000); continue; }
        if (n <= 0) break;
        if (c == 0x7F && write(master, &reply, 1) != 1) break;
    }
    return 0;
}
