/* Stand-in for user32's GetAsyncKeyState (a Windows DLL), built as libuser32.so beside the exe,
 * where Mono looks for "user32". It answers from the X keyboard state for F1..F24 (0x70..0x87):
 * 0x8000 while the key is down, else 0. */
#include <X11/Xlib.h>
#include <X11/keysym.h>

int GetAsyncKeyState(int vKey)
{
    static Display *display;
    char keys[32];
    KeyCode code;

    if (vKey < 0x70 || vKey > 0x87)
        return 0;
    if (!display && !(display = XOpenDisplay(NULL)))
        return 0;
    code = XKeysymToKeycode(display, XK_F1 + (vKey - 0x70));
    XQueryKeymap(display, keys);
    return (keys[code / 8] >> (code % 8)) & 1 ? 0x8000 : 0;
}
