/* Stand-in help for the serial line, the one file here that is not Visual Basic: an LD_PRELOAD
 * library for Mono. Mono's SerialPort.Open sets the modem lines DTR/RTS with the ioctls
 * TIOCMGET, TIOCMSET, TIOCMBIS and TIOCMBIC, which a Linux pseudo-terminal refuses, so a port
 * made by socat for the logger stand-in could not be opened. On a pty, and only there, those four
 * succeed (no modem lines); every other call goes to the real ioctl.
 * Build: gcc -shared -fPIC -o stubs/ptyioctl.so stubs/ptyioctl.c -ldl */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdarg.h>
#include <sys/ioctl.h>
#include <sys/stat.h>
#include <sys/sysmacros.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real)(int, unsigned long, ...);
    va_list ap;
    void *arg;
    struct stat st;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    if (!real)
        real = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    if ((request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)
        && fstat(fd, &st) == 0 && S_ISCHR(st.st_mode)
        && major(st.st_rdev) >= 136 && major(st.st_rdev) <= 143) {
        if (request == TIOCMGET && arg)
            *(int *)arg = 0;
        return 0;
    }
    return real(fd, request, arg);
}
