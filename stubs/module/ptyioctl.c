/*
 * ptyioctl.c - part of the stand-in for the CL28 data-logger module (the module is a device
 * and is not rebuilt; stubs/module/ emulates it on a pseudo-terminal).
 *
 * LD_PRELOAD library for running the program under Mono against that pseudo-terminal.
 * Mono's SerialPort sets DTR/RTS with modem-control ioctls, which a pty refuses with ENOTTY
 * ("Inappropriate ioctl for device"), so SerialPort.Open fails. This library passes every
 * ioctl to the real one and, when a modem-control request (TIOCMGET, TIOCMSET, TIOCMBIS,
 * TIOCMBIC) fails with ENOTTY or EINVAL, answers it itself: success, and TIOCMGET reports
 * carrier detect, DSR and CTS set. A real serial port is therefore not affected.
 *
 * Mono's SerialPort.ReadExisting reads BytesToRead bytes, but first polls the port for input
 * and, with no ReadTimeout, waits there until some arrives, where .NET returns "" at once. The
 * program polls ReadExisting in loops, so this library also answers a poll for input on a pty
 * that holds no bytes as ready: the zero-byte read that follows returns "" at once.
 *
 * Built by start.sh:  gcc -shared -fPIC -o libptyioctl.so ptyioctl.c -ldl
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <poll.h>
#include <stdio.h>
#include <string.h>
#include <unistd.h>
#include <sys/ioctl.h>

typedef int (*ioctl_fn)(int, unsigned long, ...);

int ioctl(int fd, unsigned long request, ...)
{
    static ioctl_fn real_ioctl;
    va_list ap;
    void *arg;
    int rc;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);

    if (!real_ioctl)
        real_ioctl = (ioctl_fn)dlsym(RTLD_NEXT, "ioctl");

    rc = real_ioctl(fd, request, arg);
    if (rc == -1 && (errno == ENOTTY || errno == EINVAL) &&
        (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)) {
        if (request == TIOCMGET && arg)
            *(int *)arg = TIOCM_CD | TIOCM_DSR | TIOCM_CTS;
        errno = 0;
        rc = 0;
    }
    return rc;
}

/* True for the program's end of a pseudo-terminal. */
static int is_pty(int fd)
{
    char link[64], target[64];
    ssize_t n;

    snprintf(link, sizeof link, "/proc/self/fd/%d", fd);
    n = readlink(link, target, sizeof target - 1);
    if (n <= 0)
        return 0;
    target[n] = 0;
    return strncmp(target, "/dev/pts/", 9) == 0;
}

typedef int (*poll_fn)(struct pollfd *, nfds_t, int);

int poll(struct pollfd *fds, nfds_t nfds, int timeout)
{
    static poll_fn real_poll;
    static ioctl_fn real_ioctl;
    int pending = 0;

    if (!real_poll)
        real_poll = (poll_fn)dlsym(RTLD_NEXT, "poll");
    if (!real_ioctl)
        real_ioctl = (ioctl_fn)dlsym(RTLD_NEXT, "ioctl");
    if (nfds == 1 && fds[0].events == POLLIN && is_pty(fds[0].fd) &&
        real_ioctl(fds[0].fd, FIONREAD, &pending) == 0 && pending == 0) {
        fds[0].revents = POLLIN;
        return 1;
    }
    return real_poll(fds, nfds, timeout);
}
