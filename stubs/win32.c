/*
 * Stand-in for the Windows calls gdi32 GetDeviceCaps and user32 GetWindowDC and ReleaseDC
 * (frmEzo.odczytajSkale, Proced.GetDecoratedFormImage, frmMala). Mono has no user32, and gdi32 goes to
 * libgdiplus, which has BitBlt but no GetDeviceCaps. The program's .config (src/App.config) sends these
 * entry points here; BitBlt stays libgdiplus's own, which copies the cairo surface of one Graphics handle (what
 * Mono's Graphics.GetHdc returns) into another.
 * Built by stubs/Stubs.targets: gcc -shared -fPIC win32.c -lX11 -l:libgdiplus.so.0 (needs libx11-dev).
 */
#include <X11/Xlib.h>

#define DESKTOPVERTRES 117
#define DESKTOPHORZRES 118

extern int GdipCreateFromXDrawable_linux (Drawable d, Display *dpy, void **graphics);
extern int GdipDeleteGraphics (void *graphics);

static Display *ekran;
static void *okno;

static Display *
otworz (void)
{
	if (!ekran)
		ekran = XOpenDisplay (NULL);
	return ekran;
}

/* The desktop's size in pixels, for DESKTOPHORZRES and DESKTOPVERTRES; hdc is not needed. */
int
GetDeviceCaps (void *hdc, int nIndex)
{
	Display *d = otworz ();
	if (!d)
		return 0;
	if (nIndex == DESKTOPHORZRES)
		return DisplayWidth (d, DefaultScreen (d));
	if (nIndex == DESKTOPVERTRES)
		return DisplayHeight (d, DefaultScreen (d));
	return 0;
}

/*
 * Under Mono a window handle is its client X window. The handle returned is a libgdiplus Graphics
 * drawing on the window's whole X window, or on the window manager's frame around a top-level one
 * (a frame's parent is the root), so the libgdiplus BitBlt reads the whole window from it, title
 * bar and borders included; an MDI child is read from its own window, not from its parent's. One
 * such Graphics is kept until ReleaseDC frees it, or the next call does.
 */
void *
GetWindowDC (void *hwnd)
{
	Display *d = otworz ();
	Window w = (Window) hwnd, root, parent, *dzieci;
	unsigned int n;

	if (!d)
		return NULL;
	for (int poziom = 0; poziom < 2 && XQueryTree (d, w, &root, &parent, &dzieci, &n); poziom++) {
		Window dziadek = None;
		if (dzieci)
			XFree (dzieci);
		if (parent == root || parent == None)
			break;
		/* Above the whole window only a window manager's frame. */
		if (poziom == 1) {
			if (!XQueryTree (d, parent, &root, &dziadek, &dzieci, &n))
				break;
			if (dzieci)
				XFree (dzieci);
			if (dziadek != root)
				break;
		}
		w = parent;
	}
	if (okno)
		GdipDeleteGraphics (okno);
	okno = NULL;
	XSync (d, False);
	GdipCreateFromXDrawable_linux (w, d, &okno);
	return okno;
}

/* Frees the Graphics that GetWindowDC returned; 1 if hdc was it, else 0. */
int
ReleaseDC (void *hwnd, void *hdc)
{
	if (!hdc || hdc != okno)
		return 0;
	GdipDeleteGraphics (okno);
	okno = NULL;
	return 1;
}
