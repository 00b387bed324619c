' Stand-in for Control.IsKeyLocked, which Mono always answers False under X11: it reads the lock-key
' lights from the X server through libX11 (XkbGetIndicatorState), so Form1.CheckLights runs unchanged.
' Built only when the build is not on Windows, where the real member works.
Partial Class Form1
    Private Declare Function XOpenDisplay Lib "libX11.so.6" (ByVal displayName As IntPtr) As IntPtr
    Private Declare Function XkbGetIndicatorState Lib "libX11.so.6" (ByVal display As IntPtr, ByVal deviceSpec As UInteger, ByRef state As UInteger) As Integer

    'One connection for the whole run; &H100 is the core keyboard
    Private Shared ReadOnly XDisplay As IntPtr = XOpenDisplay(IntPtr.Zero)

    Private Shared Shadows Function IsKeyLocked(ByVal keyVal As Keys) As Boolean
        Dim state As UInteger
        XkbGetIndicatorState(XDisplay, &H100, state)
        Select Case keyVal
            Case Keys.CapsLock
                Return (state And 1) <> 0
            Case Keys.NumLock
                Return (state And 2) <> 0
            Case Keys.Scroll
                Return (state And 4) <> 0
        End Select
        Return False
    End Function
End Class
