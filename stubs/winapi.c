/* Stand-in for the Windows DLLs user32 and gdi32, which are not to be had here.
 * It holds only the functions that Module1 declares. GetAsyncKeyState reads the key state of
 * the X display the program runs on (libX11, loaded at run time), for the keys the program asks
 * about; window locks, scroll positions and messages do nothing and report success;
 * fonts are not registered with any system (the program loads its own with PrivateFontCollection).
 * PrivoBex.exe.config maps user32 and gdi32 to this library. */
#include <dlfcn.h>

/* The high bit is set while the key is down: right Ctrl (VK_RCONTROL), right Alt or AltGr (VK_RMENU). */
short GetAsyncKeyState(int vKey) {
    static void *x11, *display;
    static int (*query_keymap)(void *, char[32]);
    static unsigned char (*keysym_to_keycode)(void *, unsigned long);
    unsigned long keysyms[2] = {0, 0};
    char keys[32];
    if (!x11 && (x11 = dlopen("libX11.so.6", RTLD_LAZY))) {
        void *(*open_display)(const char *) = (void *(*)(const char *))dlsym(x11, "XOpenDisplay");
        query_keymap = (int (*)(void *, char[32]))dlsym(x11, "XQueryKeymap");
        keysym_to_keycode = (unsigned char (*)(void *, unsigned long))dlsym(x11, "XKeysymToKeycode");
        if (open_display && query_keymap && keysym_to_keycode) display = open_display(0);
    }
    if (!display) return 0;
    switch (vKey) {
    case 0xA3: keysyms[0] = 0xffe4; break;                     /* Control_R */
    case 0xA5: keysyms[0] = 0xffea; keysyms[1] = 0xfe03; break; /* Alt_R, ISO_Level3_Shift */
    default: return 0;
    }
    query_keymap(display, keys);
    for (int i = 0; i < 2 && keysyms[i]; i++) {
        unsigned char code = keysym_to_keycode(display, keysyms[i]);
        if (code && (keys[code / 8] >> (code % 8)) & 1) return (short)0x8000;
    }
    return 0;
}

int GetScrollPos(void *hWnd, int nBar) { (void)hWnd; (void)nBar; return 0; }

int SetScrollPos(void *hWnd, int nBar, int nPos, int bRedraw) { (void)hWnd; (void)nBar; (void)bRedraw; return nPos; }

int SendMessage(void *hWnd, int wMsg, int wParam, int lParam) { (void)hWnd; (void)wMsg; (void)wParam; (void)lParam; return 0; }

int LockWindowUpdate(void *hWndLock) { (void)hWndLock; return 1; }

int AddFontResource(const char *lpFileName) { (void)lpFileName; return 1; }
