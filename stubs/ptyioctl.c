/* Stand-in help for the timer device's port, not part of the program. Mono 6.8's SerialPort
   reads and sets the modem lines (TIOCMGET, TIOCMSET) when it opens a port, and a pseudo-terminal
   answers ENOTTY. Preloaded (LD_PRELOAD), this ioctl answers TIOCMGET with no lines set and
   TIOCMSET with success when the real call fails with ENOTTY; every other call is the real one. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list ap;
    void *arg;
    int result;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    result = real_ioctl(fd, request, arg);
    if (result == -1 && errno == ENOTTY) {
        if (request == TIOCMGET) {
            *(int *)arg = 0;
            return 0;
        }
        if (request == TIOCMSET)
            return 0;
    }
    return result;
}
