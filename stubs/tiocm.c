/* Part of the receiver's stand-in wiring (stubs/run), preloaded into the program's process.
   Since Linux 5.13 the modem-line ioctls on a pseudo-terminal fail with ENOTTY, and the SerialPort
   of Debian's Mono 6.8 fails Open on any TIOCMGET error, so it can't open the stand-in's pty.
   Where the kernel says ENOTTY, this answers TIOCMGET, TIOCMSET, TIOCMBIS and TIOCMBIC as a port
   without modem lines would: none set, and setting them succeeds. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, void *);
    va_list args;
    void *arg;
    int result;

    va_start(args, request);
    arg = va_arg(args, void *);
    va_end(args);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, void *))dlsym(RTLD_NEXT, "ioctl");
    result = real_ioctl(fd, request, arg);
    if (result == -1 && errno == ENOTTY &&
        (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)) {
        if (request == TIOCMGET)
            *(int *)arg = 0;
        result = 0;
    }
    return result;
}
