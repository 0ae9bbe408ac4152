/* Stand-in for Windows' desktop window manager (dwmapi.dll), which this machine lacks: there is
   no compositor, so composition is reported off, and extending the frame succeeds doing nothing. */
int DwmIsCompositionEnabled(int *enabled)
{
    *enabled = 0;
    return 0;
}

int DwmExtendFrameIntoClientArea(void *window, const void *margins)
{
    (void)window;
    (void)margins;
    return 0;
}
