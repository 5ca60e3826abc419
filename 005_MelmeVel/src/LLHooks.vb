Friend Module LLHooks

    Private Const HC_ACTION As Integer = 0

    Private Const LLKHF_EXTENDED As Integer = &H1
    Private Const LLKHF_INJECTED As Integer = &H10
    Private Const LLKHF_ALTDOWN As Integer = &H20
    Private Const LLKHF_UP As Integer = &H80

    Public Const VK_SCROLL As Integer = &H91
    Public Const VK_PAUSE As Integer = &H13
    Public Const VK_PRINT As Integer = &H2A
    Public Const VK_F12 As Integer = &H7B

    Private Const WH_KEYBOARD_LL As Integer = 13
    Public KeyboardHandle As Integer

    Private Declare Function GetAsyncKeyState Lib "user32" (ByVal vKey As Integer) As Integer

    Private Declare Function CallNextHookEx Lib "user32" (ByVal hHook As Integer, ByVal nCode As Integer, _
                                                          ByVal wParam As Integer, ByRef lParam As KBDLLHOOKSTRUCT) As Integer

    Public Declare Function UnhookWindowsHookEx Lib "user32" (ByVal hHook As Integer) As Integer

    Public Declare Function SetWindowsHookEx Lib "user32" Alias "SetWindowsHookExA" (ByVal idHook As Integer, _
                                   ByVal lpfn As KeyboardHookDelegate, ByVal hmod As Integer, ByVal dwThreadId As Integer) As Integer

    ''' <summary>
    ''' Kept in a module field so the delegate is not garbage-collected while the native hook still
    ''' calls it.
    ''' </summary>
    <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.FunctionPtr)> Private callback As KeyboardHookDelegate

    Public Function IsHooked(ByRef Hookstruct As KBDLLHOOKSTRUCT) As Boolean

        ' The hook only sets WatchType and arms tmrUpload. The upload itself runs on the timer
        ' tick.
        If Hookstruct.vkCode = VK_SCROLL Then
            If Not bUploadingFlag Then
                frmTray.WatchType = "ActiWatch"
                frmTray.tmrUpload.Interval = 50
                frmTray.tmrUpload.Enabled = True
            End If
            ' True is returned even during an upload, so these keys are swallowed while hooked.
            ' Key-down and key-up are both handled.
            Return True
        ElseIf Hookstruct.vkCode = VK_PRINT Then
            If Not bUploadingFlag Then
                frmTray.WatchType = "MotionLogger"
                frmTray.tmrUpload.Interval = 50
                frmTray.tmrUpload.Enabled = True
            End If
            Return True
        ElseIf Hookstruct.vkCode = VK_F12 Then
            If Not bUploadingFlag Then
                frmTray.WatchType = "AX3"
                frmTray.tmrUpload.Interval = 50
                frmTray.tmrUpload.Enabled = True
            End If
            Return True
        ElseIf Hookstruct.vkCode = VK_PAUSE Then
            If Not bUploadingFlag Then
                frmTray.WatchType = "Spectrum"
                frmTray.tmrUpload.Interval = 50
                frmTray.tmrUpload.Enabled = True
            End If
            Return True
        End If

        Return False
    End Function
    ''' <summary>
    ''' Field order and sizes follow the native KBDLLHOOKSTRUCT as laid out in a 32-bit process.
    ''' </summary>
    Public Structure KBDLLHOOKSTRUCT
        Dim vkCode As Integer
        Dim scanCode As Integer
        Dim flags As Integer
        Dim time As Integer
        Dim dwExtraInfo As Integer
    End Structure
    Public Delegate Function KeyboardHookDelegate(ByVal Code As Integer, ByVal wParam As Integer, ByRef lParam As KBDLLHOOKSTRUCT) As Integer

    Public Function KeyboardCallback(ByVal Code As Integer, ByVal wParam As Integer, ByRef lParam As KBDLLHOOKSTRUCT) As Integer
        ' Only HC_ACTION calls are handled. Returning 1 stops the key from reaching later hooks
        ' and the focused window.
        If (Code = HC_ACTION) AndAlso IsHooked(lParam) Then Return 1
        Return CallNextHookEx(KeyboardHandle, Code, wParam, lParam)
    End Function

    Public Sub HookKeyboard()
        ' Does nothing while a hook is installed, so repeated enables leave a single hook.
        If KeyboardHandle <> 0 Then Exit Sub
        callback = New KeyboardHookDelegate(AddressOf KeyboardCallback)
        ' Thread id 0 makes the hook global. The callback runs on this thread, so its message loop
        ' must keep running.
        KeyboardHandle = SetWindowsHookEx(WH_KEYBOARD_LL, callback, Runtime.InteropServices.Marshal.GetHINSTANCE( _
                                   System.Reflection.Assembly.GetExecutingAssembly.GetModules()(0)).ToInt32, 0)

    End Sub
    Public Sub UnhookKeyboard()
        If (KeyboardHandle <> 0) Then UnhookWindowsHookEx(KeyboardHandle)
        ' Cleared even if unhooking fails, so HookKeyboard can install a hook again.
        KeyboardHandle = 0
    End Sub


End Module
