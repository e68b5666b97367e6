/* Stand-in for the Windows user32.dll calls that DordaRen makes (there is no user32 here).
   LockWindowUpdate only pauses a window's redrawing on Windows; here it does nothing and
   reports success. Mono loads this as libuser32.so. */
int LockWindowUpdate(int hWnd)
{
    (void)hWnd;
    return 1;
}
