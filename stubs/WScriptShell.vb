' Stand-in for the WScript.Shell COM object, which Mono lacks: CreateObject("WScript.Shell") finds this
' class by its ProgId. Its shortcut is a plain text file holding the target, working directory and
' window style. Built only when the build is not on Windows, where the real object is there.
<System.Runtime.InteropServices.ProgId("WScript.Shell")>
Public Class WScriptShell
    Public Function CreateShortcut(ByVal path As String) As WScriptShortcut
        Return New WScriptShortcut(path)
    End Function
End Class

Public Class WScriptShortcut
    Private ReadOnly FullName As String
    Public TargetPath As String
    Public WorkingDirectory As String
    Public WindowStyle As Integer

    Public Sub New(ByVal path As String)
        FullName = path
    End Sub

    Public Sub Save()
        IO.File.WriteAllLines(FullName, {"TargetPath=" & TargetPath, "WorkingDirectory=" & WorkingDirectory, "WindowStyle=" & WindowStyle})
    End Sub
End Class
