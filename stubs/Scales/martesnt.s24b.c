/* Stands in for MartesNT.dll, the Martes NT scale's vendor library that 014 VahyMartesNT calls (GetWeight(port), a
 * pointer to the scale's last reading as text, which the caller does not free). The port is opened as a device path
 * (COM<n> in the working folder, e.g. a link to stubs/Scales SerialScale's pseudo-terminal); the reading is the last
 * whole line the scale sent there within half a second. "E" when the port cannot be opened or nothing came. */
#include <fcntl.h>
#include <poll.h>
#include <string.h>
#include <time.h>
#include <unistd.h>

static char posledne[256];

static long ms(void) {
  struct timespec t;
  clock_gettime(CLOCK_MONOTONIC, &t);
  return t.tv_sec * 1000L + t.tv_nsec / 1000000L;
}

const char *GetWeight(const char *port) {
  char buf[4096];
  int n = 0, fd;
  long koniec = ms() + 500;
  strcpy(posledne, "E");
  fd = open(port, O_RDWR | O_NOCTTY | O_NONBLOCK);
  if (fd < 0) return posledne;
  while (ms() < koniec && n < (int)sizeof buf - 1) {
    struct pollfd p = { fd, POLLIN, 0 };
    int r;
    if (poll(&p, 1, 50) <= 0) { if (n > 0 && memchr(buf, '\n', n)) break; continue; }
    r = read(fd, buf + n, sizeof buf - 1 - n);
    if (r <= 0) break;
    n += r;
  }
  close(fd);
  buf[n] = 0;
  /* the last line ended by CR or LF */
  {
    int kon = n, zac;
    while (kon > 0 && buf[kon - 1] != '\n' && buf[kon - 1] != '\r') kon--;
    while (kon > 0 && (buf[kon - 1] == '\n' || buf[kon - 1] == '\r')) kon--;
    zac = kon;
    while (zac > 0 && buf[zac - 1] != '\n' && buf[zac - 1] != '\r') zac--;
    if (kon > zac && kon - zac < (int)sizeof posledne) {
      memcpy(posledne, buf + zac, kon - zac);
      posledne[kon - zac] = 0;
    }
  }
  return posledne;
}
