/* Stand-in for the shutter cable and camera (a device): an LD_PRELOAD library for a
 * pseudo-terminal serving as the serial port. Every ioctl goes to the real one; only where that
 * fails with ENOTTY for TIOCMGET, TIOCMSET, TIOCMBIS or TIOCMBIC are the modem lines kept here.
 * Each change of RTS prints "shutter open" (high) or "shutter closed" (low) on standard error. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <string.h>
#include <unistd.h>
#include <sys/ioctl.h>

static int lines;

static void set_lines(int now)
{
    const char *msg = (now & TIOCM_RTS) ? "shutter open\n" : "shutter closed\n";
    if ((now ^ lines) & TIOCM_RTS)
        write(2, msg, strlen(msg));
    lines = now;
}

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real)(int, unsigned long, ...);
    va_list ap;
    va_start(ap, request);
    int *arg = va_arg(ap, int *);
    va_end(ap);
    if (!real)
        real = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    int rc = real(fd, request, arg);
    if (rc != -1 || errno != ENOTTY)
        return rc;
    switch (request) {
    case TIOCMGET: *arg = lines; return 0;
    case TIOCMSET: set_lines(*arg); return 0;
    case TIOCMBIS: set_lines(lines | *arg); return 0;
    case TIOCMBIC: set_lines(lines & ~*arg); return 0;
    }
    return rc;
}
