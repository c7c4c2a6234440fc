/* Stands in for the Windows window manager's user32.dll under Mono (the dll.config files of 014 and 036 map it here).
 * SendMessage: the program sends WM_SETREDRAW (11) around a main-window rebuild to stop and restart painting;
 * Mono's Windows Forms paints on its own X11 windows, which take no such message, so it is accepted and
 * answered 0 as Windows answers it. Other messages are not sent by the program through this entry. */
int SendMessage(int hWnd, int msg, int wParam, int lParam)
{
    (void)hWnd; (void)wParam; (void)lParam;
    (void)msg;
    return 0;
}

/* The same message as the ANSI entry that 036's SuspendControlDrawing declares. */
int SendMessageA(int hWnd, int msg, int wParam, int lParam)
{
    return SendMessage(hWnd, msg, wParam, lParam);
}

/* ShowWindow: 036 bXtraForm.ShowWithoutActivate shows the wait, progress and list windows (Info) this way, so the
 * caller keeps the focus. Mono's Windows Forms keeps its windows in its own X11 layer, which no native entry here can
 * reach: the call is accepted and answered 0 ("was hidden before", as Windows answers for a window not yet shown),
 * and the window stays as Windows Forms has it; the caller's work goes on. */
int ShowWindow(int hWnd, int nCmdShow)
{
    (void)hWnd; (void)nCmdShow;
    return 0;
}

/* SetWindowPos: 014 PripomienkyNarPlatIK keeps its reminders window above the others (HWND_TOPMOST, without moving or
 * sizing it) and lets it go back (HWND_NOTOPMOST). As with ShowWindow, no native entry here reaches Mono's X11 windows:
 * the call is accepted and answered non-zero (done), and the window stays where Windows Forms keeps it. */
int SetWindowPos(void *hWnd, void *hWndInsertAfter, int x, int y, int cx, int cy, unsigned int uFlags)
{
    (void)hWnd; (void)hWndInsertAfter; (void)x; (void)y; (void)cx; (void)cy; (void)uFlags;
    return 1;
}
