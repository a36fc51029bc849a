/* Stand-in for the Windows library user32.dll, which can't be had here. The borderless main menus
 * (FrmMain, FrmMainISO) call ReleaseCapture and SendMessageA (WM_NCLBUTTONDOWN, HTCAPTION) on a
 * press on their background, so that Windows drags the window. Moving a window is the window
 * manager's work and isn't done here: both calls return at once, and the program's code runs on.
 * Built with gcc into libUser32.so and libuser32.so, the names Mono looks for beside the program
 * for Lib "User32" and Lib "user32". */

/* Gives the mouse capture back; nonzero: done. */
int ReleaseCapture(void)
{
    return 1;
}

/* Sends message msg to window hwnd; nothing here handles a message, so the result is 0. */
int SendMessageA(int hwnd, int msg, int wparam, int lparam)
{
    (void)hwnd; (void)msg; (void)wparam; (void)lparam;
    return 0;
}
