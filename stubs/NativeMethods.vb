''' <summary>
''' Stand-in for user32's low-level keyboard hook, which Mono lacks; compiled in place of
''' src/NativeMethods.vb when the build is not on Windows. SetWindowsHookEx adds an Application
''' message filter that hands each WM_KEYUP / WM_SYSKEYUP of this program's windows to the hook
''' procedure as a KBDLLHOOKSTRUCT, so keys reach the hook only while one of its windows has the
''' focus, and only inside Application.Run's message loop.
''' </summary>
Friend Module NativeMethods
    Friend Function SetWindowsHookEx(idHook As Integer, lpfn As KeyboardHook.LowLevelKeyboardProc, hMod As IntPtr, dwThreadId As UInteger) As IntPtr
        Dim filter As New KeyUpFilter With {.HookProc = lpfn}
        Application.AddMessageFilter(filter)
        ' Any non-zero handle tells that the hook is in place.
        Return New IntPtr(1)
    End Function

    Friend Function CallNextHookEx(hhk As IntPtr, nCode As Integer, wParam As IntPtr, lParam As IntPtr) As IntPtr
        Return IntPtr.Zero
    End Function

    Private Class KeyUpFilter
        Implements IMessageFilter
        Public HookProc As KeyboardHook.LowLevelKeyboardProc

        Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
            If m.Msg = KeyboardHook.WM_KEYUP OrElse m.Msg = KeyboardHook.WM_SYSKEYUP Then
                Dim data As New KeyboardHook.KBDLLHOOKSTRUCT With {.vkCode = m.WParam.ToInt32()}
                Dim pointer As IntPtr = Marshal.AllocHGlobal(Marshal.SizeOf(data))
                Try
                    Marshal.StructureToPtr(data, pointer, False)
                    HookProc(0, New IntPtr(m.Msg), pointer)
                Finally
                    Marshal.FreeHGlobal(pointer)
                End Try
            End If
            ' The message goes on to the window, as it does past a real hook.
            Return False
        End Function
    End Class
End Module
