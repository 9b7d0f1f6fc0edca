/* Stand-in for the Windows DLLs that Form2 calls (user32, User32.dll, kernel32.dll).
 * Windows is not on these machines; these functions only let Form2's own code run.
 * The keyboard hook is accepted and handed a handle, but no key is ever blocked. */

static int hook;

void *SetWindowsHookEx(int idHook, void *lpfn, void *hMod, unsigned int dwThreadId)
{
    return &hook;
}

void *UnhookWindowsHookEx(void *hhk)
{
    return (void *)1;
}

void *CallNextHookEx(void *hhk, int nCode, void *wParam, void *lParam)
{
    return 0;
}

void keybd_event(unsigned char bVk, unsigned char bScan, unsigned int dwFlags, void *dwExtraInfo)
{
}

void *GetModuleHandle(const char *lpModuleName)
{
    return &hook;
}

int SetForegroundWindow(void *handle)
{
    return 0;
}

int ShowWindow(void *handle, int nCmdShow)
{
    return 0;
}

int IsIconic(void *handle)
{
    return 0;
}
