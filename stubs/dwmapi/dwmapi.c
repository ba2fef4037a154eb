/* STAND-IN for Windows' dwmapi.dll (Desktop Window Manager), which Linux doesn't have.
 * Form1, Form7, Form11, yourapp and frmDLMain call DwmExtendFrameIntoClientArea whenever
 * My.Settings.aero is False. Mono looks for "dwmapi.dll" as libdwmapi.so next to the program.
 * There is no glass frame here: the call does nothing and returns S_OK (0). */

int DwmExtendFrameIntoClientArea(void *hWnd, const void *pMarInset)
{
    (void)hWnd;
    (void)pMarInset;
    return 0;
}
