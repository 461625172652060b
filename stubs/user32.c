/* Stand-in for Windows' user32 where there is none (Linux, Mono): it holds only HideCaret, which
   calculator's TextBox GotFocus handlers call through DllImport("user32"). Built into libuser32.so
   beside App.exe. There is no Win32 caret here to hide, so it answers as a success does. */
int HideCaret(void *hWnd)
{
    (void)hWnd;
    return 1;
}
