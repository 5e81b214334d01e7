/* Stand-in for TWAIN32d.DLL, the Windows scanner (TWAIN) library that StokResim declares.
   There is no scanner here: a source is always "available", selecting one does nothing, and
   an acquire writes a blank white picture (a 24-bit BMP) to the file it is given. */
#include <stdio.h>
#include <string.h>
#include <stdlib.h>

#define GENISLIK 200
#define YUKSEKLIK 150

static void yaz16(unsigned char *p, unsigned int v) { p[0] = v & 0xff; p[1] = (v >> 8) & 0xff; }
static void yaz32(unsigned char *p, unsigned int v) { yaz16(p, v & 0xffff); yaz16(p + 2, v >> 16); }

int TWAIN_IsAvailable(void)
{
    return 1;
}

int TWAIN_SelectImageSource(int hwndApp)
{
    (void)hwndApp;
    return 1;
}

short TWAIN_AcquireToFilename(int hwndApp, const char *bmpFileName)
{
    /* The caller passes a Windows path: a backslash separates folders there. */
    char *yol = strdup(bmpFileName);
    char *c;
    unsigned char baslik[54];
    unsigned int satir = (GENISLIK * 3 + 3) & ~3u;
    unsigned char *beyaz;
    FILE *dosya;
    int y;
    (void)hwndApp;
    if (yol == NULL)
        return -1;
    for (c = yol; *c; c++)
        if (*c == '\\')
            *c = '/';
    dosya = fopen(yol, "wb");
    free(yol);
    if (dosya == NULL)
        return -1;

    memset(baslik, 0, sizeof baslik);
    baslik[0] = 'B';
    baslik[1] = 'M';
    yaz32(baslik + 2, 54 + satir * YUKSEKLIK); /* file size */
    yaz32(baslik + 10, 54);                    /* offset of the pixels */
    yaz32(baslik + 14, 40);                    /* BITMAPINFOHEADER */
    yaz32(baslik + 18, GENISLIK);
    yaz32(baslik + 22, YUKSEKLIK);
    yaz16(baslik + 26, 1);                     /* planes */
    yaz16(baslik + 28, 24);                    /* bits per pixel */
    yaz32(baslik + 34, satir * YUKSEKLIK);
    yaz32(baslik + 38, 2835);                  /* 72 dpi */
    yaz32(baslik + 42, 2835);
    fwrite(baslik, 1, sizeof baslik, dosya);

    beyaz = malloc(satir);
    memset(beyaz, 0xff, satir);
    for (y = 0; y < YUKSEKLIK; y++)
        fwrite(beyaz, 1, satir, dosya);
    free(beyaz);
    return fclose(dosya) == 0 ? 0 : -1;
}
