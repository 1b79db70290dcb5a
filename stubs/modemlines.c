/*
 * Stand-in for the modem lines of the RGB LED board's serial port.
 * Loaded with LD_PRELOAD beside the board stand-in (board.sh): Mono's SerialPort.Open reads and
 * sets the modem lines (TIOCMGET, TIOCMSET), which the kernel refuses on a pseudo-terminal.
 * Where it does, this answers "no lines set" and success; every other request goes to the real
 * ioctl. Build: gcc -shared -fPIC -o modemlines.so modemlines.c -ldl
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list args;
    va_start(args, request);
    void *arg = va_arg(args, void *);
    va_end(args);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    int result = real_ioctl(fd, request, arg);
    if (result == -1 && errno == ENOTTY && (request == TIOCMGET || request == TIOCMSET)) {
        if (request == TIOCMGET)
            *(int *)arg = 0;
        return 0;
    }
    return result;
}
