/* Stand-in for the Windows DLLs user32 and gdi32, which are not to be had here.
 * It holds only the functions that Module1 declares. No key ever reads as held down;
 * window locks, scroll positions and messages do nothing and report success;
 * fonts are not registered with any system (the program loads its own with PrivateFontCollection).
 * PrivoBex.exe.config maps user32 and gdi32 to this library. */

short GetAsyncKeyState(int vKey) { (void)vKey; return 0; }

int GetScrollPos(void *hWnd, int nBar) { (void)hWnd; (void)nBar; return 0; }

int SetScrollPos(void *hWnd, int nBar, int nPos, int bRedraw) { (void)hWnd; (void)nBar; (void)bRedraw; return nPos; }

int SendMessage(void *hWnd, int wMsg, int wParam, int lParam) { (void)hWnd; (void)wMsg; (void)wParam; (void)lParam; return 0; }

int LockWindowUpdate(void *hWndLock) { (void)hWndLock; return 1; }

int AddFontResource(const char *lpFileName) { (void)lpFileName; return 1; }
