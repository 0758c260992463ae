/*
 * Stand-in for the Windows screen calls that frmMain makes (user32: GetDC, ReleaseDC,
 * GetCursorPos; gdi32: GetPixel, StretchBlt), written over Xlib so that the program samples and
 * previews the X screen under Mono. Not a Windows library: ColorPickerPro.exe.config maps
 * "user32" and "gdi32" here on systems other than Windows.
 *
 * A device context is the X drawable itself: GetDC(0) is the root window (the whole screen),
 * GetDC(h) is the window h (under Mono a control's Handle is its X window id).
 *
 * Build: gcc -shared -fPIC -o libwinscreen.so winscreen.c -lX11
 */
#include <X11/Xlib.h>
#include <X11/Xutil.h>
#include <stdlib.h>

#define CLR_INVALID 0xFFFFFFFF

typedef struct { int x; int y; } POINTAPI;

static Display *dpy;
static int x_failed;

static int note_error(Display *d, XErrorEvent *e) { (void)d; (void)e; x_failed = 1; return 0; }

static Display *display(void) {
    if (!dpy) dpy = XOpenDisplay(NULL);
    return dpy;
}

/* Runs the X requests made since begin() with errors caught rather than fatal; returns 1 when
 * none failed. The handler that was there before (Mono's) is put back. */
static int (*previous)(Display *, XErrorEvent *);
static void begin(void) { XSync(dpy, False); x_failed = 0; previous = XSetErrorHandler(note_error); }
static int end(void) { XSync(dpy, False); XSetErrorHandler(previous); return !x_failed; }

/* Between begin() and end(): a bad drawable gives 0. */
static int size_of(Drawable d, int *w, int *h) {
    Window root; int x, y; unsigned int uw, uh, border, depth;
    if (!XGetGeometry(dpy, d, &root, &x, &y, &uw, &uh, &border, &depth)) return 0;
    *w = (int)uw; *h = (int)uh;
    return 1;
}

/* One channel of a pixel, scaled to 0..255, from the visual's mask. */
static unsigned long channel(unsigned long pixel, unsigned long mask) {
    if (!mask) return 0;
    int shift = 0, bits = 0;
    while (!((mask >> shift) & 1)) shift++;
    while ((mask >> (shift + bits)) & 1) bits++;
    unsigned long v = (pixel & mask) >> shift;
    return bits >= 8 ? v >> (bits - 8) : v * 255 / ((1UL << bits) - 1);
}

int GetDC(int hwnd) {
    if (!display()) return 0;
    return hwnd ? hwnd : (int)DefaultRootWindow(dpy);
}

int ReleaseDC(int hwnd, int hdc) { (void)hwnd; return hdc != 0; }

int GetCursorPos(POINTAPI *p) {
    Window root, child; int rx, ry, wx, wy; unsigned int mask;
    if (!display()) return 0;
    if (!XQueryPointer(dpy, DefaultRootWindow(dpy), &root, &child, &rx, &ry, &wx, &wy, &mask)) return 0;
    p->x = rx; p->y = ry;
    return 1;
}

/* 0x00BBGGRR, or CLR_INVALID for a point outside the drawable. */
unsigned int GetPixel(int hdc, int x, int y) {
    int w, h;
    XImage *img = NULL;
    if (!display()) return CLR_INVALID;
    begin();
    if (size_of((Drawable)hdc, &w, &h) && x >= 0 && y >= 0 && x < w && y < h)
        img = XGetImage(dpy, (Drawable)hdc, x, y, 1, 1, AllPlanes, ZPixmap);
    if (!end() || !img) { if (img) XDestroyImage(img); return CLR_INVALID; }
    unsigned long p = XGetPixel(img, 0, 0);
    unsigned int c = (unsigned int)(channel(p, img->red_mask) | channel(p, img->green_mask) << 8 |
                                    channel(p, img->blue_mask) << 16);
    XDestroyImage(img);
    return c;
}

/* Copies the source rectangle, scaled to the destination rectangle (nearest pixel). Source
 * pixels outside the source drawable come out black. Only SRCCOPY is used, so rop is not read. */
int StretchBlt(int hdcDest, int xDest, int yDest, int wDest, int hDest, int hdcSrc, int xSrc,
               int ySrc, int wSrc, int hSrc, unsigned int rop) {
    int sw = 0, sh = 0, dw = 0, dh = 0, ok = 0;
    (void)rop;
    if (!display() || wDest <= 0 || hDest <= 0 || wSrc <= 0 || hSrc <= 0) return 0;
    begin();
    int sized = size_of((Drawable)hdcSrc, &sw, &sh) && size_of((Drawable)hdcDest, &dw, &dh);

    /* The part of the source that lies on the source drawable. */
    int x0 = xSrc < 0 ? 0 : xSrc, y0 = ySrc < 0 ? 0 : ySrc;
    int x1 = xSrc + wSrc > sw ? sw : xSrc + wSrc, y1 = ySrc + hSrc > sh ? sh : ySrc + hSrc;
    XImage *src = NULL;
    if (sized && x1 > x0 && y1 > y0)
        src = XGetImage(dpy, (Drawable)hdcSrc, x0, y0, x1 - x0, y1 - y0, AllPlanes, ZPixmap);
    int clean = end();
    if (!sized) return 0;
    if (!clean && src) { XDestroyImage(src); src = NULL; }

    /* Only the part of the destination that lies on the destination drawable is drawn. */
    int dx0 = xDest < 0 ? 0 : xDest, dy0 = yDest < 0 ? 0 : yDest;
    int dx1 = xDest + wDest > dw ? dw : xDest + wDest, dy1 = yDest + hDest > dh ? dh : yDest + hDest;
    if (dx1 > dx0 && dy1 > dy0) {
        int scr = DefaultScreen(dpy);
        XImage *dst = XCreateImage(dpy, DefaultVisual(dpy, scr), DefaultDepth(dpy, scr), ZPixmap, 0,
                                   NULL, dx1 - dx0, dy1 - dy0, 32, 0);
        if (dst) {
            dst->data = calloc((size_t)dst->bytes_per_line, (size_t)dst->height);
            for (int j = dy0; j < dy1; j++) {
                int sy = ySrc + (int)((long)(j - yDest) * hSrc / hDest);
                for (int i = dx0; i < dx1; i++) {
                    int sx = xSrc + (int)((long)(i - xDest) * wSrc / wDest);
                    unsigned long p = BlackPixel(dpy, scr);
                    if (src && sx >= x0 && sx < x1 && sy >= y0 && sy < y1) p = XGetPixel(src, sx - x0, sy - y0);
                    XPutPixel(dst, i - dx0, j - dy0, p);
                }
            }
            begin();
            GC gc = XCreateGC(dpy, (Drawable)hdcDest, 0, NULL);
            XPutImage(dpy, (Drawable)hdcDest, gc, dst, 0, 0, dx0, dy0, (unsigned int)(dx1 - dx0), (unsigned int)(dy1 - dy0));
            XFreeGC(dpy, gc);
            ok = end();
            XDestroyImage(dst);
        }
    }
    if (src) XDestroyImage(src);
    return ok;
}
