''' <summary>
''' Global low-level keyboard hook (WH_KEYBOARD_LL). It is installed when created, on the thread
''' that creates it, and raises KeyUp for every key released, whichever window has the focus.
''' </summary>
Public Class KeyboardHook
    Public Event KeyUp(Key As Keys)

    Friend Const WH_KEYBOARD_LL As Integer = 13
    Friend Const WM_KEYUP As Integer = &H101
    Friend Const WM_SYSKEYUP As Integer = &H105

    <StructLayout(LayoutKind.Sequential)>
    Friend Structure KBDLLHOOKSTRUCT
        Public vkCode As Integer
        Public scanCode As Integer
        Public flags As Integer
        Public time As Integer
        Public dwExtraInfo As IntPtr
    End Structure

    Friend Delegate Function LowLevelKeyboardProc(nCode As Integer, wParam As IntPtr, lParam As IntPtr) As IntPtr

    ' Kept in a field so that the delegate user32 calls is not collected while the hook is in place.
    Private ReadOnly hookProc As LowLevelKeyboardProc = AddressOf HookCallback
    Private ReadOnly hookHandle As IntPtr

    Public Sub New()
        hookHandle = NativeMethods.SetWindowsHookEx(WH_KEYBOARD_LL, hookProc, Marshal.GetHINSTANCE(GetType(KeyboardHook).Module), 0)
    End Sub

    Private Function HookCallback(nCode As Integer, wParam As IntPtr, lParam As IntPtr) As IntPtr
        If nCode >= 0 AndAlso (wParam.ToInt32() = WM_KEYUP OrElse wParam.ToInt32() = WM_SYSKEYUP) Then
            Dim data = CType(Marshal.PtrToStructure(lParam, GetType(KBDLLHOOKSTRUCT)), KBDLLHOOKSTRUCT)
            RaiseEvent KeyUp(CType(data.vkCode, Keys))
        End If
        Return NativeMethods.CallNextHookEx(hookHandle, nCode, wParam, lParam)
    End Function
End Class
