' Stand-in for the Windows API function LockWindowUpdate (user32.dll), which Mono lacks. On
' Windows it stops a window from repainting until it is called again with IntPtr.Zero; here it
' does nothing, so the editor simply repaints as it goes.
Module User32

    Public Function LockWindowUpdate(ByVal hWnd As IntPtr) As Boolean
        Return True
    End Function

End Module
