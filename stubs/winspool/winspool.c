/* Stand-in for the Windows print spooler (winspool.drv), built as libwinspool.Drv.so so that
 * Mono finds it for DllImport "winspool.Drv". It exports the functions RawPrinterHelper declares
 * and hands each document, unchanged, to the CUPS queue of the same name as a raw job. */
#include <cups/cups.h>
#include <stdlib.h>
#include <string.h>

typedef struct { char *name; int job; } printer;
typedef struct { char *pDocName; char *pOutputFile; char *pDatatype; } DOC_INFO_1;

/* Fails, as the spooler does, for a printer that doesn't exist. */
int OpenPrinterA(const char *name, printer **handle, void *defaults)
{
    cups_dest_t *dest = name ? cupsGetNamedDest(CUPS_HTTP_DEFAULT, name, NULL) : NULL;
    if (!dest)
        return 0;
    cupsFreeDests(1, dest);
    *handle = calloc(1, sizeof(printer));
    (*handle)->name = strdup(name);
    return 1;
}

int ClosePrinter(printer *p)
{
    free(p->name);
    free(p);
    return 1;
}

int StartDocPrinterA(printer *p, int level, DOC_INFO_1 *info)
{
    p->job = cupsCreateJob(CUPS_HTTP_DEFAULT, p->name, info->pDocName, 0, NULL);
    if (p->job == 0)
        return 0;
    if (cupsStartDocument(CUPS_HTTP_DEFAULT, p->name, p->job, info->pDocName, CUPS_FORMAT_RAW, 1)
            != HTTP_STATUS_CONTINUE) {
        cupsCancelJob2(CUPS_HTTP_DEFAULT, p->name, p->job, 0);
        return 0;
    }
    return p->job;
}

int StartPagePrinter(printer *p) { return p->job != 0; }
int EndPagePrinter(printer *p) { return p->job != 0; }

int WritePrinter(printer *p, const char *bytes, int count, int *written)
{
    *written = 0;
    if (p->job == 0 || cupsWriteRequestData(CUPS_HTTP_DEFAULT, bytes, count) != HTTP_STATUS_CONTINUE)
        return 0;
    *written = count;
    return 1;
}

int EndDocPrinter(printer *p)
{
    int ok = p->job != 0 && cupsFinishDocument(CUPS_HTTP_DEFAULT, p->name) == IPP_STATUS_OK;
    p->job = 0;
    return ok;
}
