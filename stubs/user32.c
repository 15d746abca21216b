/* Stand-in for Windows' user32.dll, built as a shared object of that name beside the program: only
   SetForegroundWindow, which has no window to raise here and reports success. */
int SetForegroundWindow(void *hWnd) { return 1; }
