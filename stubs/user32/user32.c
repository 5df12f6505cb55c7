/* Stand-in for the one call SonGame makes into Windows' user32.dll, GetAsyncKeyState, doing the
 * same work on this machine's X display: the Windows virtual-key code is mapped to its X keysym,
 * and the whole keyboard is read with XQueryKeymap, system-wide, whichever window has the focus.
 * Returns 0x8001 when the key is down now and was up at this process's previous query of it,
 * 0x8000 while it stays down, and 0 when it is up or has no mapping here.
 * Built into libuser32.so beside SonGame.exe, where Mono finds it for "user32". */
#include <X11/Xlib.h>
#include <X11/keysym.h>

static Display *display;
static unsigned char was_down[256];

static KeySym keysym_of(int vKey)
{
    if (vKey >= 0x60 && vKey <= 0x69) return XK_KP_0 + (vKey - 0x60); /* numeric keypad 0-9 */
    if (vKey >= 0x30 && vKey <= 0x39) return XK_0 + (vKey - 0x30);
    if (vKey >= 0x41 && vKey <= 0x5A) return XK_a + (vKey - 0x41);
    if (vKey >= 0x70 && vKey <= 0x7B) return XK_F1 + (vKey - 0x70);
    switch (vKey) {
    case 0x6A: return XK_KP_Multiply;
    case 0x6B: return XK_KP_Add;
    case 0x6D: return XK_KP_Subtract;
    case 0x6E: return XK_KP_Decimal;
    case 0x6F: return XK_KP_Divide;
    case 0x25: return XK_Left;
    case 0x26: return XK_Up;
    case 0x27: return XK_Right;
    case 0x28: return XK_Down;
    case 0x20: return XK_space;
    case 0x0D: return XK_Return;
    case 0x1B: return XK_Escape;
    case 0x24: return XK_Home;
    case 0x23: return XK_End;
    case 0x21: return XK_Page_Up;
    case 0x22: return XK_Page_Down;
    case 0x2D: return XK_Insert;
    case 0x2E: return XK_Delete;
    }
    return NoSymbol;
}

/* Whether a key that gives this keysym, at any level, is down: the keypad's "." gives KP_Decimal
 * only with NumLock, and another keycode may give it too. */
static int keysym_down(KeySym sym)
{
    char keys[32];
    int min, max, per, code, level, down = 0;
    KeySym *map;

    XQueryKeymap(display, keys);
    XDisplayKeycodes(display, &min, &max);
    map = XGetKeyboardMapping(display, min, max - min + 1, &per);
    for (code = min; code <= max && !down; code++)
        for (level = 0; level < per; level++)
            if (map[(code - min) * per + level] == sym && (keys[code / 8] >> (code % 8)) & 1)
                down = 1;
    XFree(map);
    return down;
}

short GetAsyncKeyState(int vKey)
{
    KeySym sym = keysym_of(vKey);

    if (sym == NoSymbol || (!display && !(display = XOpenDisplay(NULL))))
        return 0;
    if (!keysym_down(sym)) {
        was_down[vKey] = 0;
        return 0;
    }
    if (was_down[vKey])
        return (short)0x8000;
    was_down[vKey] = 1;
    return (short)0x8001;
}
