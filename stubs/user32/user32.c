/* Stand-in for the mouse input device behind the Win32 call SendInput (user32.dll), which this machine doesn't
 * have. Mono looks the import of ClickHelpers.SendInput up as libuser32.so; this library answers it by pressing and
 * releasing the X pointer buttons through the XTest extension at the current pointer position.
 * Build: gcc -shared -fPIC -o bin/libuser32.so stubs/user32/user32.c -lX11 -lXtst */
#include <stddef.h>
#include <stdint.h>
#include <X11/Xlib.h>
#include <X11/extensions/XTest.h>

/* The layout ClickHelpers declares: INPUT { type; MOUSEINPUT { DeltaX, DeltaY, mouseData, dwFlags, time; dwExtraInfo } } */
typedef struct { int32_t DeltaX, DeltaY, mouseData, dwFlags, time; intptr_t dwExtraInfo; } MOUSEINPUT;
typedef struct { int32_t type; MOUSEINPUT MouseInput; } INPUT;

int SendInput(int nInputs, const unsigned char *pInputs, int cbSize)
{
    Display *dsp = XOpenDisplay(NULL);
    if (dsp == NULL) return 0;
    for (int i = 0; i < nInputs; i++) {
        const INPUT *inp = (const INPUT *)(pInputs + (size_t)i * cbSize);
        int32_t f = inp->MouseInput.dwFlags;
        if (f & 0x02) XTestFakeButtonEvent(dsp, 1, True, CurrentTime);   /* left down */
        if (f & 0x04) XTestFakeButtonEvent(dsp, 1, False, CurrentTime);  /* left up */
        if (f & 0x08) XTestFakeButtonEvent(dsp, 3, True, CurrentTime);   /* right down */
        if (f & 0x10) XTestFakeButtonEvent(dsp, 3, False, CurrentTime);  /* right up */
    }
    XFlush(dsp);
    XCloseDisplay(dsp);
    return nInputs;
}
