/* Stand-in for the Windows DLL functions the program declares (gdi32.dll GetDeviceCaps, shell32.dll
 * ShellExecuteA), built off Windows and mapped in by the dllmap of CHEQUEEXPRESS.exe.config. Under
 * Mono the HDC of Graphics.GetHdc is libgdiplus's graphics object, so the resolution is read from it.
 * ShellExecuteA hands the file or link to xdg-open (Debian's xdg-utils). */

#define _GNU_SOURCE
#include <errno.h>
#include <fcntl.h>
#include <strings.h>
#include <sys/wait.h>
#include <unistd.h>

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

#define SE_ERR_FNF 2
#define SE_ERR_ACCESSDENIED 5
#define SE_ERR_OOM 8
#define SE_ERR_NOASSOC 31

/* Opens file (a path or a link such as mailto:) as the desktop does, without waiting for the
 * program that opens it: above 32 once xdg-open has started, else ShellExecute's error code.
 * Only the verb "open" is known; the parameters, folder and show command are not used. */
int ShellExecuteA(int hwnd, const char *operation, const char *file, const char *parameters,
                  const char *directory, int show)
{
    int fd[2], err = 0;
    pid_t pid;

    if (!file || !*file)
        return SE_ERR_FNF;
    if (operation && *operation && strcasecmp(operation, "open") != 0)
        return SE_ERR_NOASSOC;
    if (pipe2(fd, O_CLOEXEC) != 0)
        return SE_ERR_OOM;
    /* The child starts xdg-open in a grandchild and leaves at once, so no zombie is left behind;
     * the pipe closes on a successful exec, or carries exec's errno. */
    pid = fork();
    if (pid == 0) {
        pid = fork();
        if (pid == 0) {
            char *argv[] = {"xdg-open", (char *)file, 0};
            execvp("xdg-open", argv);
        }
        if (pid <= 0) {
            err = errno;
            write(fd[1], &err, sizeof err);
        }
        _exit(0);
    }
    close(fd[1]);
    if (pid > 0) {
        waitpid(pid, 0, 0);
        if (read(fd[0], &err, sizeof err) != sizeof err)
            err = 0;
    } else
        err = ENOMEM;
    close(fd[0]);
    if (err == 0)
        return 33;
    return err == ENOENT ? SE_ERR_NOASSOC : err == EACCES ? SE_ERR_ACCESSDENIED : SE_ERR_OOM;
}
