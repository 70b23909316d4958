''' <summary>
''' The user32 functions of the global keyboard hook.
''' </summary>
Friend Module NativeMethods
    <DllImport("user32.dll", SetLastError:=True)>
    Friend Function SetWindowsHookEx(idHook As Integer, lpfn As KeyboardHook.LowLevelKeyboardProc, hMod As IntPtr, dwThreadId As UInteger) As IntPtr
    End Function

    <DllImport("user32.dll")>
    Friend Function CallNextHookEx(hhk As IntPtr, nCode As Integer, wParam As IntPtr, lParam As IntPtr) As IntPtr
    End Function
End Module
