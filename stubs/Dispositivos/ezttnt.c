/* Stand-in for Ezttnt.dll, the driver of the label printer (openport, sendcommand, closeport,
   isready, as 003 declares them). No printer: openport("n") opens the file "Ezttnt-puerto<n>.txt"
   in the devices folder (see dispositivos.h), sendcommand appends each command to it as sent, and
   isready says whether a port is open. Built as libEzttnt.so, which Mono finds for "Ezttnt.dll". */
#include "dispositivos.h"

static FILE *puerto;

void openport(const char *no)
{
    char nombre[64];
    if (puerto != NULL) fclose(puerto);
    snprintf(nombre, sizeof nombre, "Ezttnt-puerto%s.txt", no);
    puerto = abrir_dispositivo(nombre);
}

void sendcommand(const char *command)
{
    if (puerto != NULL) fputs(command, puerto);
}

void closeport(void)
{
    if (puerto != NULL) fclose(puerto);
    puerto = NULL;
}

int isready(void)
{
    return puerto != NULL;
}
