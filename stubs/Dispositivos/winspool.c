/* Stand-in for the raw printing calls of winspool.drv (OpenPrinter, StartDocPrinter,
   StartPagePrinter, WritePrinter, EndPagePrinter, EndDocPrinter, ClosePrinter; the A and W forms).
   No spooler: each document sent to printer P is appended as it comes to the file "P.prn" in the
   devices folder (see dispositivos.h). Built as libwinspool.so; 003's app.config maps winspool.drv
   to it. */
#include <stdint.h>
#include "dispositivos.h"

typedef struct { char nombre[256]; FILE *salida; } impresora;

static int abrir(const char *nombre, void **handle)
{
    impresora *p = calloc(1, sizeof *p);
    if (p == NULL) return 0;
    snprintf(p->nombre, sizeof p->nombre, "%s.prn", nombre);
    *handle = p;
    return 1;
}

int OpenPrinterA(const char *name, void **handle, void *defaults)
{
    return abrir(name, handle);
}

int OpenPrinterW(const uint16_t *name, void **handle, void *defaults)
{
    char nombre[240];
    size_t i;
    for (i = 0; name[i] != 0 && i < sizeof nombre - 1; i++) nombre[i] = name[i] < 128 ? (char)name[i] : '_';
    nombre[i] = 0;
    return abrir(nombre, handle);
}

int StartDocPrinterA(void *handle, int level, void *docinfo)
{
    impresora *p = handle;
    if (p->salida == NULL) p->salida = abrir_dispositivo(p->nombre);
    return p->salida != NULL;
}

int StartDocPrinterW(void *handle, int level, void *docinfo)
{
    return StartDocPrinterA(handle, level, docinfo);
}

int StartPagePrinter(void *handle) { return 1; }
int EndPagePrinter(void *handle) { return 1; }

int WritePrinter(void *handle, const void *bytes, int count, int *written)
{
    impresora *p = handle;
    *written = p->salida == NULL ? 0 : (int)fwrite(bytes, 1, count, p->salida);
    return *written == count;
}

int EndDocPrinter(void *handle)
{
    impresora *p = handle;
    if (p->salida != NULL) fclose(p->salida);
    p->salida = NULL;
    return 1;
}

int ClosePrinter(void *handle)
{
    EndDocPrinter(handle);
    free(handle);
    return 1;
}
