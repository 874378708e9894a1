/* Stand-in for the Windows DLL functions the program declares (gdi32.dll GetDeviceCaps), built
 * off Windows and mapped in by the dllmap of CHEQUEEXPRESS.exe.config. Under Mono the HDC of
 * Graphics.GetHdc is libgdiplus's graphics object, so the resolution is read from it. */

typedef void *GpGraphics;
extern int GdipGetDC(GpGraphics graphics, void **hdc);
extern int GdipReleaseDC(GpGraphics graphics, void *hdc);
extern int GdipGetDpiX(GpGraphics graphics, float *dpi);
extern int GdipGetDpiY(GpGraphics graphics, float *dpi);

#define LOGPIXELSX 88
#define LOGPIXELSY 90

int GetDeviceCaps(void *hdc, int index)
{
    float dpi = 0;
    void *again = 0;

    if (index != LOGPIXELSX && index != LOGPIXELSY)
        return 0; /* PHYSICALOFFSETX/Y: the PDF printer has no unprintable margin */
    /* libgdiplus refuses a graphics whose DC is held: release it for the call, then take it again. */
    GdipReleaseDC(hdc, hdc);
    if (index == LOGPIXELSX)
        GdipGetDpiX(hdc, &dpi);
    else
        GdipGetDpiY(hdc, &dpi);
    GdipGetDC(hdc, &again);
    return (int)(dpi + 0.5f);
}

/* Mono's System.Drawing makes a printer page's graphics at the resolution that the page settings
 * hold. The program asks for a quality (PrinterResolution.Kind High, Medium, Low) that Windows's
 * driver turns into its own resolution, leaving X and Y at 0, and a page at 0 dpi prints blank.
 * System.Drawing's call is mapped here (see printer.sh), and a resolution of 0 becomes the PDF
 * printer's own, 300 dpi. */
#include <dlfcn.h>

static void *printer_context;

int GdipGetPostScriptGraphicsContext(char *file, int width, int height, double dpix, double dpiy, void **graphics)
{
    static int (*real)(char *, int, int, double, double, void **);
    int status;

    if (!real)
        real = dlsym(dlopen("libgdiplus.so.0", RTLD_NOW), "GdipGetPostScriptGraphicsContext");
    status = real(file, width, height, dpix > 0 ? dpix : 300, dpiy > 0 ? dpiy : 300, graphics);
    printer_context = *graphics;
    return status;
}

/* The page graphics that Mono builds on that context takes the program's units (1/100 inch) as
 * points (1/72 inch), so every position came out 100/72 too far: scaled by 0.72, positions and
 * sizes land where Windows puts them (text, which Mono already sizes in points, comes out at 72 %). */
extern int GdipScaleWorldTransform(void *graphics, float sx, float sy, int order);

int GdipCreateFromHDC(void *hdc, void **graphics)
{
    static int (*real)(void *, void **);
    int status;

    if (!real)
        real = dlsym(dlopen("libgdiplus.so.0", RTLD_NOW), "GdipCreateFromHDC");
    status = real(hdc, graphics);
    if (status == 0 && hdc == printer_context) {
        GdipScaleWorldTransform(*graphics, 0.72f, 0.72f, 0);
    }
    return status;
}

/* libgdiplus draws nothing for StringFormatFlagsDirectionVertical, which the portrait pages use:
 * such a string is drawn turned a quarter turn clockwise, as Windows lays out a vertical line. */
typedef struct { float X, Y, Width, Height; } RectF;
extern int GdipGetStringFormatFlags(void *format, int *flags);
extern int GdipCloneStringFormat(void *format, void **clone);
extern int GdipSetStringFormatFlags(void *format, int flags);
extern int GdipDeleteStringFormat(void *format);
extern int GdipSaveGraphics(void *graphics, unsigned int *state);
extern int GdipRestoreGraphics(void *graphics, unsigned int state);
extern int GdipTranslateWorldTransform(void *graphics, float dx, float dy, int order);
extern int GdipRotateWorldTransform(void *graphics, float angle, int order);

#define DIRECTION_VERTICAL 2

int GdipDrawString(void *graphics, const unsigned short *text, int length, void *font, const RectF *rect, void *format, void *brush)
{
    static int (*real)(void *, const unsigned short *, int, void *, const RectF *, void *, void *);
    int flags = 0, status;
    unsigned int state;
    void *horizontal;
    RectF turned;

    if (!real)
        real = dlsym(dlopen("libgdiplus.so.0", RTLD_NOW), "GdipDrawString");
    if (!format || GdipGetStringFormatFlags(format, &flags) != 0 || !(flags & DIRECTION_VERTICAL))
        return real(graphics, text, length, font, rect, format, brush);
    /* The line's column runs from the layout's left edge over its width. */
    turned.X = 0;
    turned.Y = 0;
    turned.Width = rect->Height;
    turned.Height = rect->Width;
    GdipCloneStringFormat(format, &horizontal);
    GdipSetStringFormatFlags(horizontal, flags & ~DIRECTION_VERTICAL);
    GdipSaveGraphics(graphics, &state);
    GdipTranslateWorldTransform(graphics, rect->X, rect->Y, 0);
    GdipRotateWorldTransform(graphics, 90, 0);
    status = real(graphics, text, length, font, &turned, horizontal, brush);
    GdipRestoreGraphics(graphics, state);
    GdipDeleteStringFormat(horizontal);
    return status;
}
