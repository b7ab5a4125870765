/* Shared by the device stand-ins (ezttnt.c, winspool.c): what a device is sent is appended to a
   file in the devices folder, the variable NORNELOR_DISPOSITIVOS or else /tmp/nornelor-dispositivos. */
#include <stdio.h>
#include <string.h>
#include <stdlib.h>
#include <sys/stat.h>

static FILE *abrir_dispositivo(const char *nombre)
{
    const char *carpeta = getenv("NORNELOR_DISPOSITIVOS");
    char ruta[4096], limpio[256];
    size_t i;
    if (carpeta == NULL || carpeta[0] == 0) carpeta = "/tmp/nornelor-dispositivos";
    mkdir(carpeta, 0777);
    for (i = 0; nombre[i] != 0 && i < sizeof limpio - 1; i++)
        limpio[i] = (nombre[i] == '/' || nombre[i] == '\\') ? '_' : nombre[i];
    limpio[i] = 0;
    snprintf(ruta, sizeof ruta, "%s/%s", carpeta, limpio);
    return fopen(ruta, "ab");
}
