/* Stand-in for a serial port's modem lines, for the board stand-in on a pseudo-terminal.
 * Mono's SerialPort.Open reads and sets the modem lines (TIOCMGET, TIOCMSET, TIOCMBIS, TIOCMBIC),
 * and a pty answers ENOTTY. Preloaded with LD_PRELOAD, this answers those calls as a serial port
 * would (TIOCMGET reports DTR, RTS, CTS, DSR and CD up) and passes every other call through.
 * Build: cc -shared -fPIC -o ptyserial.so stubs/ptyserial.c -ldl */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list args;
    void *arg;
    int result;

    va_start(args, request);
    arg = va_arg(args, void *);
    va_end(args);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    result = real_ioctl(fd, request, arg);
    if (result == -1 && errno == ENOTTY) {
        if (request == TIOCMGET) {
            *(int *)arg = TIOCM_DTR | TIOCM_RTS | TIOCM_CTS | TIOCM_DSR | TIOCM_CD;
            return 0;
        }
        if (request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)
            return 0;
    }
    return result;
}
