/* Stands in for the vendor libraries EFoxComm.dll (ElcomComm driver, part 005) and, built with
 * -DEKASA, eKasaEFoxComm.dll (ElcomEKasa driver, part 009): the functions the drivers import, with
 * their signatures. Like the real libraries on a LAN link, ConnectTCP("host:port") opens a
 * connection to the printer and every call goes to it; the printer is the EFoxPrinter stand-in
 * (EFoxPrinterHost.exe), which keeps the printer's state and answers. Fields of a call travel
 * separated by 0x1F and end with NUL; the answer is "code 0x1F response" and NUL. There is no USB
 * or serial printer here: those connects fail (handle 0). Under Mono a <dllmap> in the driver's
 * .dll.config points the DllImport at this library. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <netdb.h>
#include <pthread.h>
#include <stdarg.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/socket.h>
#include <unistd.h>

#define MAXH 32
static int sock[MAXH];
static char *resp[MAXH];
static pthread_mutex_t lock = PTHREAD_MUTEX_INITIALIZER; /* one call at a time on a link */
static int lastErr[MAXH];

static const char *I(int v)
{
    static char ring[16][24];
    static int k;
    k = (k + 1) % 16;
    snprintf(ring[k], sizeof ring[k], "%d", v);
    return ring[k];
}

static int sendAll(int fd, const char *p, size_t n)
{
    while (n > 0) {
        ssize_t w = send(fd, p, n, MSG_NOSIGNAL);
        if (w <= 0) return -1;
        p += w; n -= (size_t)w;
    }
    return 0;
}

/* Sends name and n string fields; returns the printer's code (-625: link error, -202: bad handle). */
static int exchange(int h, const char *msg, size_t len);
static int call(int h, const char *name, int n, ...)
{
    if (h <= 0 || h >= MAXH || sock[h] <= 0) return -202;
    size_t cap = 256, len = 0;
    char *msg = malloc(cap);
    va_list ap;
    va_start(ap, n);
    for (int i = -1; i < n; i++) {
        const char *f = i < 0 ? name : va_arg(ap, const char *);
        if (!f) f = "";
        size_t fl = strlen(f);
        if (len + fl + 2 > cap) { cap = (len + fl + 2) * 2; msg = realloc(msg, cap); }
        if (i >= 0) msg[len++] = 0x1f;
        memcpy(msg + len, f, fl); len += fl;
    }
    va_end(ap);
    msg[len++] = 0;
    pthread_mutex_lock(&lock);
    int code = exchange(h, msg, len);
    pthread_mutex_unlock(&lock);
    free(msg);
    return code;
}

static int exchange(int h, const char *msg, size_t len)
{
    if (sendAll(sock[h], msg, len) < 0) return lastErr[h] = -625;

    size_t rcap = 1024, rl = 0;
    char *r = malloc(rcap);
    for (;;) {
        char c;
        ssize_t got = recv(sock[h], &c, 1, 0);
        if (got <= 0) { free(r); return lastErr[h] = -625; }
        if (rl + 1 >= rcap) { rcap *= 2; r = realloc(r, rcap); }
        r[rl++] = c;
        if (c == 0) break;
    }
    char *sep = strchr(r, 0x1f);
    int code = atoi(r);
    free(resp[h]);
    resp[h] = strdup(sep ? sep + 1 : "");
    free(r);
    return lastErr[h] = code;
}

int ConnectTCP(const char *hostPort)
{
    char host[256];
    const char *colon = strrchr(hostPort ? hostPort : "", ':');
    if (!colon) return 0;
    snprintf(host, sizeof host, "%.*s", (int)(colon - hostPort), hostPort);
    struct addrinfo hints = {0}, *ai;
    hints.ai_socktype = SOCK_STREAM;
    if (getaddrinfo(host, colon + 1, &hints, &ai) != 0) return 0;
    int fd = -1;
    for (struct addrinfo *p = ai; p; p = p->ai_next) {
        fd = socket(p->ai_family, p->ai_socktype, p->ai_protocol);
        if (fd >= 0 && connect(fd, p->ai_addr, p->ai_addrlen) == 0) break;
        if (fd >= 0) close(fd);
        fd = -1;
    }
    freeaddrinfo(ai);
    if (fd < 0) return 0;
    for (int h = 1; h < MAXH; h++)
        if (sock[h] <= 0) { sock[h] = fd; return h; }
    close(fd);
    return 0;
}

int Disconnect(int h)
{
    if (h <= 0 || h >= MAXH || sock[h] <= 0) return -202;
    close(sock[h]);
    sock[h] = 0;
    return 0;
}

int SendCommand(int h, const char *name, const char *params) { return call(h, "SendCommand", 2, name, params); }

int GetLastCommandResponse(int h, char *buf, int len)
{
    if (h <= 0 || h >= MAXH || sock[h] <= 0) return -202;
    if (!buf || len <= 0) return -502;
    snprintf(buf, (size_t)len, "%s", resp[h] ? resp[h] : "");
    return (int)strlen(buf);
}

int EndFiscalReceipt(int h, unsigned char separation) { return call(h, "EndFiscalReceipt", 1, I(separation)); }
int PrintRecMessage(int h, int type, const char *msg) { return call(h, "PrintRecMessage", 2, I(type), msg); }
int BeginNonFiscal(int h) { return call(h, "BeginNonFiscal", 0); }
int EndNonFiscal(int h, int separation) { return call(h, "EndNonFiscal", 1, I(separation)); }
int PrintNormal(int h, const char *text) { return call(h, "PrintNormal", 1, text); }

#ifndef EKASA
/* EFoxComm.dll */
int ConnectUSB(int port) { return 0; }
int ConnectRS232(int port, int speed, unsigned char linkAddress) { return 0; }
/* Library settings, kept here; they apply before any connection (handle 0). */
int SetConfigValue(int h, const char *name, const char *value)
{
    if (!name || !*name) return -107;
    if (!value) return -108;
    return strcmp(name, "Printer_type") == 0 ? 0 : -103;
}

int BeginSimpleInvoice(int h, const char *id) { return call(h, "BeginSimpleInvoice", 1, id); }
int PrintSubtotalNum(int h, int amount, const char *pos) { return call(h, "PrintSubtotalNum", 1, I(amount)); }
int PaymentNum(int h, int total, int pay, const char *desc, const char *pre, const char *pos) { return call(h, "PaymentNum", 3, I(total), I(pay), desc); }
int BeginSaleReceipt(int h, const char *id) { return call(h, "BeginReceipt", 3, "1", "0", id); }
int SaleItemNum(int h, int type, const char *name, int price, int qty, int vat, int unitPrice, const char *unitName, const char *pre, const char *pos)
{ return call(h, "SaleItemNum", 6, I(type), name, I(price), I(qty), I(vat), I(unitPrice)); }
int ItemAdjustNum(int h, int type, const char *d, int value, int vat, const char *pre, const char *pos) { return call(h, "ItemAdjustNum", 5, I(type), d, I(value), I(vat), "0"); }
#else
/* eKasaEFoxComm.dll */
int ConnectUSB(const char *port) { return 0; }
int ConnectRS232(const char *port, int speed, unsigned char linkAddress) { return 0; }
int BeginReceipt(int h, int type, int howToProcess, const char *id) { return call(h, "BeginReceipt", 3, I(type), I(howToProcess), id); }
int SaleItemNum(int h, int type, const char *name, int price, int qty, int vat, int special, int unitPrice, const char *unitName, const char *orgDoc, const char *pre, const char *pos)
{ return call(h, "SaleItemNum", 7, I(type), name, I(price), I(qty), I(vat), I(unitPrice), I(special)); }
int ItemAdjustNum(int h, int type, const char *d, int value, int vat, int special, const char *pre, const char *pos) { return call(h, "ItemAdjustNum", 5, I(type), d, I(value), I(vat), I(special)); }
int PaymentIdNum(int h, int total, int pay, int paymentId, const char *pre, const char *pos) { return call(h, "PaymentNum", 3, I(total), I(pay), I(paymentId)); }

/* Stands in for kernel32's LoadLibrary, which the driver calls to load eKasaEFoxComm.dll from its
 * x86/x64 folder before the first DllImport call: a Windows DLL of this name is this library
 * (mapped by the driver's .dll.config), any other path is loaded as it is named. */
void *LoadLibrary(const char *path)
{
    const char *base = path ? strrchr(path, '/') : NULL;
    const char *base2 = path ? strrchr(path, '\\') : NULL;
    if (base2 > base) base = base2;
    base = base ? base + 1 : path;
    if (base && strcasecmp(base, "eKasaEFoxComm.dll") == 0) {
        Dl_info self;
        if (dladdr((void *)LoadLibrary, &self) && self.dli_fname) return dlopen(self.dli_fname, RTLD_NOW);
        return NULL;
    }
    return path ? dlopen(path, RTLD_NOW) : NULL;
}
#endif
