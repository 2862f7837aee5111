/*
 * Stand-in for the Windows print spooler (winspool.drv), which Linux does not have.
 * Mono loads it as libwinspool.drv.so for PrinterSettings.GetPort. It answers from CUPS,
 * the machine's real print system: a printer opens when CUPS knows it, and its port is
 * the queue's device URI. Only the calls that GetPort makes are here.
 */
#include <cups/cups.h>
#include <iconv.h>
#include <stdint.h>
#include <string.h>

/* PRINTER_INFO_2 as GetPort reads it; strings are UTF-8 on Mono. */
typedef struct {
    char *pServerName, *pPrinterName, *pShareName, *pPortName, *pDriverName, *pComment, *pLocation;
    void *pDevMode;
    char *pSepFile, *pPrintProcessor, *pDatatype, *pParameters;
    void *pSecurityDescriptor;
    uint32_t Attributes, Priority, DefaultPriority, StartTime, UntilTime, Status, cJobs, AveragePPM;
} PRINTER_INFO_2;

/* The name arrives as UTF-16; the handle is the destination CUPS knows by that name. */
long OpenPrinterW(const uint16_t *name, void **handle, int defaults)
{
    char utf8[1024] = "", *out = utf8;
    size_t inleft = 0, outleft = sizeof(utf8) - 1;
    iconv_t cd = iconv_open("UTF-8", "UTF-16LE");
    (void)defaults;
    while (name && name[inleft / 2]) inleft += 2;
    iconv(cd, (char **)&name, &inleft, &out, &outleft);
    iconv_close(cd);
    *out = '\0';
    *handle = *utf8 ? cupsGetNamedDest(CUPS_HTTP_DEFAULT, utf8, NULL) : NULL;
    return *handle != NULL;
}

/* Copies s behind the structure and returns where it went. */
static char *put(const char *s, char **end)
{
    char *at = *end;
    if (!s) return NULL;
    *end += strlen(strcpy(at, s)) + 1;
    return at;
}

/*
 * Level 2 only. The size needed is always reported: for a printer that did not open it is
 * the bare structure, which is filled with zeros, so the caller reads no port.
 */
int GetPrinterW(void *handle, int level, unsigned char *buffer, int size, int *needed)
{
    cups_dest_t *dest = handle;
    const char *text[5] = {0};
    PRINTER_INFO_2 *info = (PRINTER_INFO_2 *)buffer;
    char *end;
    if (level != 2) return 0;
    if (dest) {
        text[0] = dest->name;
        text[1] = cupsGetOption("device-uri", dest->num_options, dest->options);
        text[2] = cupsGetOption("printer-make-and-model", dest->num_options, dest->options);
        text[3] = cupsGetOption("printer-info", dest->num_options, dest->options);
        text[4] = cupsGetOption("printer-location", dest->num_options, dest->options);
    }
    *needed = (int)sizeof(PRINTER_INFO_2);
    for (int i = 0; i < 5; i++)
        if (text[i]) *needed += (int)strlen(text[i]) + 1;
    if (!buffer || size < *needed) return 0;
    memset(buffer, 0, sizeof(PRINTER_INFO_2));
    if (!dest) return 0;
    end = (char *)(info + 1);
    info->pPrinterName = put(text[0], &end);
    info->pPortName = put(text[1], &end);
    info->pDriverName = put(text[2], &end);
    info->pComment = put(text[3], &end);
    info->pLocation = put(text[4], &end);
    return 1;
}

long ClosePrinter(void *handle)
{
    cupsFreeDests(handle != NULL, handle);
    return 1;
}
