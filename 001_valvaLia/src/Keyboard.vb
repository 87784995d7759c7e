' While the screen saver shows, a low-level keyboard hook swallows the task-switch keys, so the
' running backup isn't left behind another window. Other keys still reach the form.
Module Keyboard

    Private Const WH_KEYBOARD_LL As Integer = 13
    Private Const LLKHF_ALTDOWN As Integer = &H20
    Private Const VK_TAB As Integer = &H9
    Private Const VK_ESCAPE As Integer = &H1B
    Private Const VK_CONTROL As Integer = &H11
    Private Const VK_LWIN As Integer = &H5B
    Private Const VK_RWIN As Integer = &H5C

    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential)> _
    Public Structure KBDLLHOOKSTRUCT
        Public vkCode As Integer
        Public scanCode As Integer
        Public flags As Integer
        Public time As Integer
        Public dwExtraInfo As IntPtr
    End Structure

    Public Delegate Function KeyboardHookDelegate(ByVal nCode As Integer, ByVal wParam As IntPtr, ByRef lParam As KBDLLHOOKSTRUCT) As IntPtr

    Private Declare Function SetWindowsHookEx Lib "user32" Alias "SetWindowsHookExW" (ByVal idHook As Integer, ByVal lpfn As KeyboardHookDelegate, ByVal hMod As IntPtr, ByVal dwThreadId As Integer) As IntPtr
    Private Declare Function UnhookWindowsHookEx Lib "user32" (ByVal hHook As IntPtr) As Boolean
    Private Declare Function CallNextHookEx Lib "user32" (ByVal hHook As IntPtr, ByVal nCode As Integer, ByVal wParam As IntPtr, ByRef lParam As KBDLLHOOKSTRUCT) As IntPtr
    Private Declare Function GetAsyncKeyState Lib "user32" (ByVal vKey As Integer) As Short

    ' Kept here so the delegate isn't collected while Windows holds it.
    Private hookCallback As KeyboardHookDelegate
    Private hookHandle As IntPtr = IntPtr.Zero

    Public Sub HookKeyboard()
        hookCallback = New KeyboardHookDelegate(AddressOf keyboardProc)
        Try
            hookHandle = SetWindowsHookEx(WH_KEYBOARD_LL, hookCallback, Runtime.InteropServices.Marshal.GetHINSTANCE(GetType(Keyboard).Module), 0)
        Catch ex As Exception
            ' user32 is Windows': elsewhere no hook is set and the screen saver runs on.
            hookHandle = IntPtr.Zero
        End Try
    End Sub

    Public Sub UnhookKeyboard()
        If hookHandle = IntPtr.Zero Then Exit Sub
        UnhookWindowsHookEx(hookHandle)
        hookHandle = IntPtr.Zero
    End Sub

    Private Function keyboardProc(ByVal nCode As Integer, ByVal wParam As IntPtr, ByRef lParam As KBDLLHOOKSTRUCT) As IntPtr
        If nCode >= 0 AndAlso isTaskSwitch(lParam.vkCode, (lParam.flags And LLKHF_ALTDOWN) <> 0) Then Return New IntPtr(1)
        Return CallNextHookEx(hookHandle, nCode, wParam, lParam)
    End Function

    ' Alt+Tab, Alt+Esc, Ctrl+Esc and the Windows keys.
    Private Function isTaskSwitch(ByVal vkCode As Integer, ByVal altDown As Boolean) As Boolean
        Select Case vkCode
            Case VK_TAB
                Return altDown
            Case VK_ESCAPE
                Return altDown OrElse (GetAsyncKeyState(VK_CONTROL) And &H8000) <> 0
            Case VK_LWIN, VK_RWIN
                Return True
        End Select
        Return False
    End Function

End Module
