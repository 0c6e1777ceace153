/* Stand-in for the modem lines (DTR, RTS, CTS, DSR, CD) of a real serial port, for a pseudo-terminal.
   Loaded with LD_PRELOAD: Mono's SerialPort sets DTR and RTS with ioctls that a pseudo-terminal refuses,
   so on a pseudo-terminal slave these four ioctls keep the line bits here; every other ioctl and every
   other device goes to the C library unchanged. A serial port has sent the bytes written to it, while a
   pseudo-terminal keeps them until the other side reads them: so discarding the output queue (tcflush)
   drops nothing there, as it would drop nothing already on the wire. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdarg.h>
#include <sys/ioctl.h>
#include <sys/stat.h>
#include <sys/sysmacros.h>
#include <termios.h>

static int lines = TIOCM_DTR | TIOCM_RTS | TIOCM_CTS | TIOCM_DSR | TIOCM_CD;

static int pty(int fd)
{
    struct stat st;
    return fstat(fd, &st) == 0 && S_ISCHR(st.st_mode) && major(st.st_rdev) >= 136 && major(st.st_rdev) <= 143;
}

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real)(int, unsigned long, ...);
    va_list ap;
    void *arg;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    if (!real)
        real = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    if ((request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)
        && pty(fd)) {
        int *bits = arg;
        if (request == TIOCMGET) *bits = lines;
        else if (request == TIOCMSET) lines = *bits;
        else if (request == TIOCMBIS) lines |= *bits;
        else lines &= ~*bits;
        return 0;
    }
    return real(fd, request, arg);
}

int tcflush(int fd, int queue)
{
    static int (*real)(int, int);

    if (!real)
        real = (int (*)(int, int))dlsym(RTLD_NEXT, "tcflush");
    if (queue != TCIFLUSH && pty(fd)) {
        if (queue == TCOFLUSH)
            return 0;
        queue = TCIFLUSH;
    }
    return real(fd, queue);
}
