/* Stand-in for Windows' user32.dll: only AnimateWindow, which 001 and 002 call from
   Form1_Closing. It animates nothing and answers success, so the window closes as usual.
   user32.targets builds it into libuser32.so beside the program, where Mono finds Lib "user32". */
int AnimateWindow(int hwnd, int dwTime, int dwFlags)
{
    return 1;
}
