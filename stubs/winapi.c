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
