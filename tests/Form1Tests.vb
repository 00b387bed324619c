''' <summary>
''' Checks the main form through FormTest's helpers, and each test starts the lights with an empty
''' settings folder of its own. Tray actions are raised by calling protected event methods through
''' reflection, and the lock-key test presses real keys on the X server with xdotool.
''' </summary>
Public Class Form1Tests
    Inherits FormTest

    <Fact>
    Public Sub StartsWithTheDefaultsWhenThereIsNoSettingsFile()
        Dim f As Form1 = StartLights()
        Dim area As Rectangle = Screen.PrimaryScreen.WorkingArea
        Assert.Equal(New Size(40, 15), f.lblNum.Size)
        Assert.Equal(90, f.lblScroll.Left)
        ' Three 40-wide labels with the default gap of 5 give 40+5+40+5+40 = 130 wide and 15 high,
        ' placed against the bottom-right corner of the working area.
        Assert.Equal(New Rectangle(area.Width - 130, area.Height - 15, 130, 15), f.Bounds)
        Assert.Equal(1.0, f.Opacity)
    End Sub

    <Fact>
    Public Sub StartAppliesTheSettingsFileItFinds()
        ' ConfigHome is a new random temp path, so its settings folder has to be made before the
        ' file is written.
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(SettingsFile))
        IO.File.WriteAllText(SettingsFile, "<Data>" & vbLf & "<Dimentions>" & vbLf & "<Height>20</Height>" & vbLf & "<Width>50</Width>" & vbLf &
            "<TextSize>10</TextSize>" & vbLf & "<StartPosition>Top Center</StartPosition>" & vbLf & "<GapSize>10</GapSize>" & vbLf &
            "<OnColour>-65536</OnColour>" & vbLf & "<OffColour>-16776961</OffColour>" & vbLf & "<Transpanancy>0.5</Transpanancy>" & vbLf &
            "</Dimentions>" & vbLf & "</Data>")
        Dim f As Form1 = StartLights()
        ' Width is 3×50 + 2×10 = 170 and height is 20; "Top Center" puts the top at 0 and the left
        ' at half the spare width, rounded by CInt.
        Assert.Equal(New Rectangle(CInt((Screen.PrimaryScreen.WorkingArea.Width - 170) / 2), 0, 170, 20), f.Bounds)
        Assert.Equal(New Rectangle(120, 0, 50, 20), f.lblScroll.Bounds)
        Assert.Equal(10, f.lblCaps.Font.Size)
        Assert.Equal(Color.Blue.ToArgb, f.lblScroll.BackColor.ToArgb)
        Assert.Equal(-65536, GlobalVars.OnColour.ToArgb)
        Assert.Equal(0.5, f.Opacity)
    End Sub

    <Fact>
    Public Sub HideAndShowFromTheMenuOrTheIconFlipVisibilityAndMenuTextTogether()
        Dim f As Form1 = StartLights()
        ' NotifyIcon has no public way to raise a double-click, so its non-public
        ' OnMouseDoubleClick is called with a two-click left-button event.
        Dim doubleClick As MethodInfo = GetType(NotifyIcon).GetMethod("OnMouseDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        Click(f.TrayShowHide)
        Assert.False(f.Visible)
        Assert.Equal("Show", f.TrayShowHide.Text)
        doubleClick.Invoke(f.TrayIcon, {New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)})
        Assert.True(f.Visible)
        Assert.Equal("Hide", f.TrayShowHide.Text)
        doubleClick.Invoke(f.TrayIcon, {New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)})
        Assert.False(f.Visible)
        Click(f.TrayShowHide)
        Assert.True(f.Visible)
        Assert.Equal("Hide", f.TrayShowHide.Text)
    End Sub

    <Fact>
    Public Sub ClockShowsTheTimeHidesAndComesBackAfterItWasClosedByHand()
        Dim f As Form1 = StartLights()
        Click(f.trayClock)
        Dim shown As clock = Application.OpenForms.OfType(Of clock)().Single()
        Assert.True(shown.Visible)
        Assert.Equal("Hide Clock", f.trayClock.Text)
        Dim firstTime As String = shown.lblTime.Text
        Assert.Equal(Now.ToLongTimeString.Length, firstTime.Length)
        ' After more than a second the long time string has moved on, so a tick of the clock's
        ' timer must have rewritten the label.
        Wait(1100)
        Assert.NotEqual(firstTime, shown.lblTime.Text)
        Click(f.trayClock)
        Assert.False(shown.Visible)
        Assert.Equal("Show Clock", f.trayClock.Text)
        Click(f.trayClock)
        Assert.True(shown.Visible)
        ' Closing the clock by hand disposes it, so the next click has to open a new instance, as
        ' NotSame checks below.
        shown.Close()
        Click(f.trayClock)
        Dim remade As clock = Application.OpenForms.OfType(Of clock)().Single()
        Assert.NotSame(shown, remade)
        Assert.True(remade.Visible)
        Assert.Equal("Hide Clock", f.trayClock.Text)
    End Sub

    <Fact>
    Public Sub DebugListsTheSettingsValues()
        Dim f As Form1 = StartLights()
        ' The designer keeps the item hidden and disabled; a disabled item raises no Click.
        f.TrayDebug.Enabled = True
        Click(f.TrayDebug)
        Dim debug As DebugWindow = Application.OpenForms.OfType(Of DebugWindow)().Single()
        ' With no settings file the list shows the defaults, which match the layout test's width
        ' of 40.
        Assert.Contains("ItemWidth = 40", debug.lstVars.Items.Cast(Of String)())
        Assert.Contains("Position = Bottom Right", debug.lstVars.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub LightsFollowTheLockKeysInTheXServer()
        Dim f As Form1 = StartLights()
        For Each lock As KeyValuePair(Of String, Label) In {New KeyValuePair(Of String, Label)("Caps_Lock", f.lblCaps), New KeyValuePair(Of String, Label)("Num_Lock", f.lblNum)}
            Dim wasOn As Boolean = lock.Value.BackColor = GlobalVars.OnColour
            ' Each lock key is toggled to the opposite state and then back, so the keyboard ends
            ' as it started.
            For Each nowOn As Boolean In {Not wasOn, wasOn}
                Process.Start("xdotool", "key " & lock.Key).WaitForExit()
                Wait()
                Assert.Equal(If(nowOn, GlobalVars.OnColour, GlobalVars.OffColour), lock.Value.BackColor)
            Next
        Next
    End Sub
End Class
