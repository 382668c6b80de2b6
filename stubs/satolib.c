/*
 * Stand-in for the printer library SATOLIB.dll, which is a native Windows library and can't be had
 * here, and for the label printers it talks to. It exports only the entry points that clsSATOLIB
 * calls. The project's build compiles it into libSATOLIB.dll.so, the file Mono loads beside
 * BrasaTix.exe for Lib "SATOLIB.dll".
 *
 * The installed printers are the sub-folders of the folder named by SATOLIB_PRINTERS, each named as
 * its folder; the file "resolution" in it holds the printer's dots per inch. While a printer is
 * connected, every call appends the line it sends to "received.txt" in that printer's folder.
 * Booleans are 4-byte ints, as the Declares marshal them.
 */
#include <dirent.h>
#include <stdarg.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/stat.h>

#define VERSION "1.0 stand-in"

static char connected[4096];

static const char *printers_folder(void)
{
    const char *folder = getenv("SATOLIB_PRINTERS");
    return folder ? folder : "";
}

/* Puts the folder of the printer named name into path; true when that printer is installed. */
static int printer_folder(const char *name, char *path, size_t size)
{
    struct stat st;
    snprintf(path, size, "%s/%s", printers_folder(), name);
    return stat(path, &st) == 0 && S_ISDIR(st.st_mode);
}

static int is_printer(const struct dirent *entry)
{
    char path[4096];
    return entry->d_name[0] != '.' && printer_folder(entry->d_name, path, sizeof path);
}

/* Appends one line, made from the format and the call's arguments, to the connected printer. */
static int send_line(const char *format, ...)
{
    char path[4200];
    FILE *out;
    va_list args;
    if (!connected[0])
        return 0;
    snprintf(path, sizeof path, "%s/received.txt", connected);
    if (!(out = fopen(path, "ab")))
        return 0;
    va_start(args, format);
    vfprintf(out, format, args);
    va_end(args);
    fclose(out);
    return 1;
}

int GetDllVersion(char *version)
{
    if (!version)
        return 0;
    strcpy(version, VERSION);
    return 1;
}

int GetTELRIVIA_PrinterList(char *names)
{
    struct dirent **list;
    int count, i;
    if (!names)
        return -1;
    names[0] = '\0';
    count = scandir(printers_folder(), &list, is_printer, alphasort);
    if (count <= 0)
        return -2;
    for (i = 0; i < count; i++) {
        if (i > 0)
            strcat(names, "^");
        strcat(names, list[i]->d_name);
        free(list[i]);
    }
    free(list);
    return 0;
}

int ConnectPrinter(const char *name)
{
    char path[4096];
    if (!name || !name[0] || !printer_folder(name, path, sizeof path))
        return 0;
    strcpy(connected, path);
    return 1;
}

int DisconnectPrinter(void)
{
    int was = connected[0] != '\0';
    connected[0] = '\0';
    return was;
}

int GetPrinterResolution(void)
{
    char path[4200];
    int dpi = 0;
    FILE *in;
    if (!connected[0])
        return 0;
    snprintf(path, sizeof path, "%s/resolution", connected);
    if (!(in = fopen(path, "r")))
        return 0;
    if (fscanf(in, "%d", &dpi) != 1)
        dpi = 0;
    fclose(in);
    return dpi;
}

int StartLabel(void) { return send_line("{XA}\n"); }

void EndLabel(void) { send_line("{XZ}\n"); }

int ClearBuffer(void) { return send_line("ClearBuffer\n"); }

int PrintDirect(const char *data, int addCrLf)
{
    return send_line("%s%s", data, addCrLf ? "\r\n" : "") ? 0 : -1;
}

int SetCharacterset(int characterSet, int codePage)
{
    return send_line("SetCharacterset %d,%d\n", characterSet, codePage);
}

int SetConfigOfPrinter(int speed, int density, int orientation, int autoCut, int cuttingPeriod,
                       int backFeeding)
{
    return send_line("SetConfigOfPrinter %d,%d,%d,%d,%d,%d\n", speed, density, orientation, autoCut,
                     cuttingPeriod, backFeeding);
}

int SetPaper(int horizontalMargin, int verticalMargin, int width, int length, int mediaType,
             int offset, int gap)
{
    return send_line("SetPaper %d,%d,%d,%d,%d,%d,%d\n", horizontalMargin, verticalMargin, width, length,
                     mediaType, offset, gap);
}

int PrintTrueFont(int x, int y, const char *fontName, int fontSize, int rotation, int italic,
                  int bold, int underline, const char *text, int compression)
{
    return send_line("PrintTrueFont %d,%d,%s,%d,%d,%d,%d,%d,%s,%d\n", x, y, fontName, fontSize,
                     rotation, italic, bold, underline, text, compression);
}

int PrintBlock(int startX, int startY, int endX, int endY, int option, int thickness)
{
    return send_line("PrintBlock %d,%d,%d,%d,%d,%d\n", startX, startY, endX, endY, option, thickness);
}

int PrintDeviceFont(int x, int y, int font, int horizontalMulti, int verticalMulti, int rotation,
                    int bold, const char *text)
{
    return send_line("PrintDeviceFont %d,%d,%d,%d,%d,%d,%d,%s\n", x, y, font, horizontalMulti,
                     verticalMulti, rotation, bold, text);
}

int Print1DBarcode(int x, int y, int type, int narrow, int wide, int height, int rotation, int hri,
                   const char *data)
{
    return send_line("Print1DBarcode %d,%d,%d,%d,%d,%d,%d,%d,%s\n", x, y, type, narrow, wide, height,
                     rotation, hri, data);
}

int PrintDataMatrix(int x, int y, int size, int reverse, int rotation, const char *data)
{
    return send_line("PrintDataMatrix %d,%d,%d,%d,%d,%s\n", x, y, size, reverse, rotation, data);
}

int PrintQRCode(int x, int y, int model, int eccLevel, int size, int rotation, const char *data)
{
    return send_line("PrintQRCode %d,%d,%d,%d,%d,%d,%s\n", x, y, model, eccLevel, size, rotation, data);
}

int PrintPDF417(int x, int y, int maxRow, int maxCol, int ecLevel, int dataType, int hri,
                int originPoint, int moduleWidth, int barHeight, int rotation, const char *data)
{
    return send_line("PrintPDF417 %d,%d,%d,%d,%d,%d,%d,%d,%d,%d,%d,%s\n", x, y, maxRow, maxCol, ecLevel,
                     dataType, hri, originPoint, moduleWidth, barHeight, rotation, data);
}

static int32_t little_endian(const unsigned char *bytes)
{
    return (int32_t)((uint32_t)bytes[0] | (uint32_t)bytes[1] << 8 | (uint32_t)bytes[2] << 16 |
                     (uint32_t)bytes[3] << 24);
}

/* Reads the BMP named by fileName, relative to the working directory, for its size in pixels. */
int PrintImageLib(int x, int y, const char *fileName, int dither, int compression)
{
    unsigned char header[26];
    int32_t width, height;
    FILE *in;
    (void)dither;
    (void)compression;
    if (!connected[0] || !fileName || !(in = fopen(fileName, "rb")))
        return 0;
    if (fread(header, 1, sizeof header, in) != sizeof header || header[0] != 'B' || header[1] != 'M') {
        fclose(in);
        return 0;
    }
    fclose(in);
    width = little_endian(header + 18);
    height = little_endian(header + 22);
    /* A negative height marks a BMP stored top-down. */
    return send_line("PrintImageLib %d,%d,%d,%d\n", x, y, width, height < 0 ? -height : height);
}

int Prints(int labelSet, int copiesOfEachLabel)
{
    return send_line("Prints %d,%d\n", labelSet, copiesOfEachLabel);
}
