''' <summary>
''' Drives the Options window next to the started lights: a position picture moves the form, Apply
''' saves a file that the next start reads, Default restores the built-in values, and the
''' run-with-Windows box creates and removes the startup shortcut.
''' </summary>
Public Class OptionsTests
    Inherits FormTest

    ''' <summary>
    ''' On non-Windows builds WScriptShortcut writes this shortcut as plain text, which is why it
    ''' can be read back with ReadAllText.
    ''' </summary>
    Private ReadOnly Shortcut As String = Environment.GetFolderPath(Environment.SpecialFolder.Startup) & "\Keyboard Lights.lnk"

    Private Function OpenOptions() As Options
        Dim opt As New Options
        opt.Show()
        Return opt
    End Function

    <Fact>
    Public Sub PositionMovesTheLightsApplySavesWhatTheNextStartReadsAndDefaultPutsTheDefaultsBack()
        Dim f As Form1 = StartLights()
        Dim opt As Options = OpenOptions()
        Click(opt.PictureBox4)
        Wait()
        Assert.Equal(New Point(0, 0), f.Location)

        opt.barHeight.Value = 20
        opt.barWidth.Value = 50
        opt.barFont.Value = 10
        opt.barTran.Value = 50
        Apply(opt)
        Assert.True(IO.File.Exists(SettingsFile))
        opt.Close()
        f.Close()
        ' Position is cleared so the next start cannot reuse the value left in memory.
        GlobalVars.Position = Nothing

        f = StartLights()
        ' Three 50-wide labels with the unchanged gap of 5 make 160, kept at the top-left corner
        ' the picture box chose.
        Assert.Equal(New Rectangle(0, 0, 160, 20), f.Bounds)
        Assert.Equal(10, GlobalVars.FontSize)
        Assert.Equal(0.5, GlobalVars.Transp)

        opt = OpenOptions()
        Click(opt.Button1)
        Assert.Equal({8, 15, 40, 5}, {GlobalVars.FontSize, GlobalVars.ItemHeight, GlobalVars.ItemWidth, GlobalVars.ItemGap})
        Assert.Equal("Bottom Right", GlobalVars.Position)
        Assert.Equal(15, opt.barHeight.Value)
    End Sub

    <Fact>
    Public Sub RunWithWindowsMakesTheStartupShortcutAndUntickingRemovesIt()
        StartLights()
        Dim opt As Options = OpenOptions()
        opt.CheckBox1.Checked = True
        Apply(opt)
        Assert.Contains(Application.ExecutablePath, IO.File.ReadAllText(Shortcut))
        opt.Close()

        opt = OpenOptions()
        Assert.True(opt.CheckBox1.Checked)
        opt.CheckBox1.Checked = False
        Apply(opt)
        Assert.False(IO.File.Exists(Shortcut))
        Apply(opt)
        Assert.False(IO.File.Exists(Shortcut))
    End Sub
End Class
