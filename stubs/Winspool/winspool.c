/* Stand-in for the Windows print spooler (winspool.drv) that 029's IhlickovaTlac sends RAW
   dot-matrix output through. There is no spooler here: a printer is a file. The job goes to the
   DOC_INFO_1 output file when one is given, else to <WINSPOOL_DIR or the current folder>/<printer>.prn. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

typedef struct { char *name; FILE *f; } printer;
typedef struct { char *pDocName; char *pOutputFile; char *pDataType; } doc_info_1;

int OpenPrinterA(const char *name, printer **handle, void *defaults) {
    (void)defaults;
    if (!name || !*name) { *handle = NULL; return 0; }
    printer *p = calloc(1, sizeof(printer));
    p->name = strdup(name);
    *handle = p;
    return 1;
}

int StartDocPrinterA(printer *p, int level, doc_info_1 *di) {
    (void)level;
    if (!p) return 0;
    char path[4096];
    if (di && di->pOutputFile && *di->pOutputFile) snprintf(path, sizeof path, "%s", di->pOutputFile);
    else {
        const char *dir = getenv("WINSPOOL_DIR");
        snprintf(path, sizeof path, "%s/%s.prn", dir && *dir ? dir : ".", p->name);
    }
    p->f = fopen(path, "ab");
    return p->f ? 1 : 0;
}

int StartPagePrinter(printer *p) { return p && p->f; }
int EndPagePrinter(printer *p) { return p && p->f; }

int WritePrinter(printer *p, const void *bytes, int count, int *written) {
    if (!p || !p->f) { *written = 0; return 0; }
    *written = (int)fwrite(bytes, 1, (size_t)count, p->f);
    return *written == count;
}

int EndDocPrinter(printer *p) {
    if (!p || !p->f) return 0;
    fclose(p->f);
    p->f = NULL;
    return 1;
}

int ClosePrinter(printer *p) {
    if (!p) return 0;
    if (p->f) fclose(p->f);
    free(p->name);
    free(p);
    return 1;
}
