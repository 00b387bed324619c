''' <summary>
''' What every test shares: its own settings folder, the program's start, timer ticks, clicks and
''' closing every window it opened.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected ReadOnly ConfigHome As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    Protected ReadOnly SettingsFile As String = IO.Path.Combine(ConfigHome, "Keyboard Lights", "Settings.xml")
    Protected Lights As Form1

    Protected Sub New()
        ' Mono reads HOME once a run; the settings folder follows XDG_CONFIG_HOME on every call.
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", ConfigHome)
    End Sub

    ' Starts as the program does: the main form is the default Form1 instance, which Options uses.
    Protected Function StartLights() As Form1
        Dim app As New My.MyApplication
        app.GetType().GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Lights = app.GetType().GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app)
        Assert.Same(My.Forms.Form1, Lights)
        Lights.Show()
        Wait()
        Return Lights
    End Function

    ' Lets the windows' timers tick.
    Protected Shared Sub Wait(Optional ByVal milliseconds As Integer = 300)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ' Raises the Click event of a control, menu item or picture box, as a user's click does.
    Protected Shared Sub Click(ByVal target As Object)
        target.GetType().GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
    End Sub

    ' Presses Apply and closes the message box that it ends in.
    Protected Shared Sub Apply(ByVal opt As Options)
        Dim closedBoxes As Integer = 0
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                        box.Close()
                                        closedBoxes += 1
                                    Next
                                End Sub
        closer.Start()
        opt.Button2.PerformClick()
        closer.Dispose()
        Assert.Equal(1, closedBoxes)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
        If Lights IsNot Nothing Then Lights.Close()
        Wait(50)
        If IO.Directory.Exists(ConfigHome) Then IO.Directory.Delete(ConfigHome, True)
    End Sub
End Class
