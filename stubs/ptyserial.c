/* Stand-in glue, not part of the program: preloaded (LD_PRELOAD) into the program's mono
 * process only, so that Mono's own SerialPort works on the pseudo-terminal that joins it to
 * the module stand-in. It changes three things and nothing else:
 *  - the modem-line ioctls (TIOCMGET/TIOCMSET/TIOCMBIS/TIOCMBIC), which a pseudo-terminal
 *    refuses with ENOTTY, succeed with no lines set;
 *  - TIOCGSERIAL/TIOCSSERIAL (custom baud rates such as 250000) succeed and do nothing;
 *  - a poll with no time limit on a terminal returns at once, as the Windows port does when
 *    nothing is waiting: ReadExisting then reads nothing instead of hanging. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <poll.h>
#include <stdarg.h>
#include <string.h>
#include <sys/ioctl.h>
#include <unistd.h>
#include <linux/serial.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list ap;
    va_start(ap, request);
    void *arg = va_arg(ap, void *);
    va_end(ap);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    int ret = real_ioctl(fd, request, arg);
    if (ret < 0 && (errno == ENOTTY || errno == EINVAL)) {
        switch (request) {
        case TIOCMGET:
            *(int *)arg = 0;
            return 0;
        case TIOCGSERIAL:
            memset(arg, 0, sizeof(struct serial_struct));
            return 0;
        case TIOCMSET: case TIOCMBIS: case TIOCMBIC: case TIOCSSERIAL:
            return 0;
        }
    }
    return ret;
}

int poll(struct pollfd *fds, nfds_t nfds, int timeout)
{
    static int (*real_poll)(struct pollfd *, nfds_t, int);
    if (!real_poll)
        real_poll = (int (*)(struct pollfd *, nfds_t, int))dlsym(RTLD_NEXT, "poll");
    if (timeout >= 0 || nfds != 1 || !isatty(fds[0].fd))
        return real_poll(fds, nfds, timeout);
    int ret = real_poll(fds, nfds, 0);
    if (ret == 0) {
        fds[0].revents = fds[0].events & (POLLIN | POLLOUT);
        ret = 1;
    }
    return ret;
}
