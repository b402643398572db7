/* Stand-in for Windows' user32.dll, which Mono has no copy of: it holds the one member that
   FrmMain declares from it, ShowCursor. Built as libuser32.so beside Pray_For_America.exe. */

/* Like Windows, this keeps a display counter: one up for a true argument, one down for a false
   one, and returns the new count. FrmMain declares the argument and result as Integer (32 bits). */
static int display_count = 0;

int ShowCursor(int bShow)
{
    display_count += bShow ? 1 : -1;
    return display_count;
}
