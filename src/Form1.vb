''' <summary>
''' Shows three labels whose back colours follow the Num Lock, Caps Lock and Scroll Lock states, and
''' keeps the window sized and pinned to a chosen edge or corner of the primary screen. On load it
''' fills the shared GlobalVars fields either from Settings.xml in the application-data folder or
''' from fixed defaults, then sizes and places the labels. After that, each UpdateTimer tick rereads
''' those shared fields, so any change made to them appears on the next tick. A tray icon menu shows
''' or hides the window, opens the options, debug and clock windows, and exits.
''' </summary>
Public Class Form1
    'Hide window
    Dim showing As Boolean
    Dim ClockShowing As Boolean
    ''' <summary>
    ''' Created on the first clock click, and created again once the previous window has been
    ''' disposed.
    ''' </summary>
    Dim ClockForm As clock
    'Timer, check lights and update
    Private Sub UpdateTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateTimer.Tick
        CheckLights()
        ' Sizing runs before placing because PlaceObjects reads the label widths and the form
        ' Height and Width that SizeObjects has just set.
        SizeObjects()
        PlaceObjects()
        ' Transp is used directly as Opacity, where 1 (the default) is fully opaque.
        Opacity = GlobalVars.Transp
    End Sub

    Private Sub SizeObjects()
        ' A new font is made only when the size has changed, not on every tick.
        If lblNum.Font.Size <> GlobalVars.FontSize Then
            Dim fnt As New Font("Sans Serif", GlobalVars.FontSize, FontStyle.Regular)
            lblNum.Font = fnt
            lblCaps.Font = fnt
            lblScroll.Font = fnt
        End If

        lblNum.Width = GlobalVars.ItemWidth
        lblNum.Height = GlobalVars.ItemHeight
        lblCaps.Width = GlobalVars.ItemWidth
        lblCaps.Height = GlobalVars.ItemHeight
        lblScroll.Width = GlobalVars.ItemWidth
        lblScroll.Height = GlobalVars.ItemHeight

        ' The form is exactly one item tall, so the labels fill it with no margin.
        Me.Height = GlobalVars.ItemHeight
        ' With the defaults this gives 40 * 3 + 5 * 2 = 130 px, the same span as the labels laid out
        ' as 40 + 5 + 40 + 5 + 40.
        Me.Width = (GlobalVars.ItemWidth * 3) + (GlobalVars.ItemGap * 2)
    End Sub
    Private Sub PlaceObjects()
        lblNum.Left = 0
        lblNum.Top = 0
        lblCaps.Left = lblNum.Width + GlobalVars.ItemGap
        lblCaps.Top = 0
        ' With the defaults this is 40 + 5 + 40 + 5 = 90, so the last label ends at 130 px, the
        ' form width.
        lblScroll.Left = lblNum.Width + GlobalVars.ItemGap + lblCaps.Width + GlobalVars.ItemGap
        lblScroll.Top = 0
        ' Position is matched by exact string; a value matching none of these cases leaves Top and
        ' Left where they were. WorkingArea leaves out the taskbar, so bottom positions sit just
        ' above it.
        If GlobalVars.Position = "Bottom Right" Then
            Me.Top = Screen.PrimaryScreen.WorkingArea.Height - Me.Height
            Me.Left = Screen.PrimaryScreen.WorkingArea.Width - Me.Width
        End If
        If GlobalVars.Position = "Top Right" Then
            Me.Top = 0
            Me.Left = Screen.PrimaryScreen.WorkingArea.Width - Me.Width
        End If
        If GlobalVars.Position = "Top Left" Then
            Me.Top = 0
            Me.Left = 0
        End If
        If GlobalVars.Position = "Bottom Left" Then
            Me.Top = Screen.PrimaryScreen.WorkingArea.Height - Me.Height
            Me.Left = 0
        End If
        If GlobalVars.Position = "Bottom Center" Then
            Me.Top = Screen.PrimaryScreen.WorkingArea.Height - Me.Height
            ' For a working area 1920 px wide and a 130 px form, this gives (1920 - 130) / 2 =
            ' 895.
            Me.Left = CInt((Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2)
        End If
        If GlobalVars.Position = "Top Center" Then
            Me.Top = 0
            Me.Left = CInt((Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2)
        End If

    End Sub
    Private Sub CheckLights()
        ' IsKeyLocked reports the toggle state of the lock, not whether the key is held down.
        If IsKeyLocked(Keys.NumLock) = True Then
            lblNum.BackColor = GlobalVars.OnColour
        Else
            lblNum.BackColor = GlobalVars.OffColour
        End If
        If IsKeyLocked(Keys.CapsLock) = True Then
            lblCaps.BackColor = GlobalVars.OnColour
        Else
            lblCaps.BackColor = GlobalVars.OffColour
        End If
        If IsKeyLocked(Keys.Scroll) = True Then
            lblScroll.BackColor = GlobalVars.OnColour
        Else
            lblScroll.BackColor = GlobalVars.OffColour
        End If
    End Sub
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Hides the tray icon so it is removed from the notification area when the form closes.
        TrayIcon.Visible = False
    End Sub
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadSettings()
        showing = True
        ClockShowing = False
        SizeObjects()
        PlaceObjects()
    End Sub
    Private Sub MenuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuExit.Click
        ' End stops the program without raising FormClosing, so the icon has to be hidden here as
        ' well.
        TrayIcon.Visible = False
        End
    End Sub
    Private Sub TrayShowHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrayShowHide.Click
        If showing = True Then
            Me.Visible = False
            showing = False
            TrayShowHide.Text = "Show"
        Else
            Me.Visible = True
            showing = True
            TrayShowHide.Text = "Hide"
        End If
    End Sub
    Private Sub TraySettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TraySettings.Click
        Dim opt As New Options
        opt.Show()
    End Sub
    Private Sub TrayDebug_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrayDebug.Click
        Dim debug As New DebugWindow
        debug.Show()
    End Sub
    Private Sub LoadSettings()
        ' Settings are read only when the file exists. No defaults are applied in that case, so an
        ' element missing from the file leaves its field at the type's default value.
        If IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Keyboard Lights\Settings.xml") Then
            IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Keyboard Lights")
            Using reader As System.Xml.XmlReader = New System.Xml.XmlTextReader(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Keyboard Lights\Settings.xml")
            While (reader.Read())
                Select Case reader.NodeType
                    Case Xml.XmlNodeType.Element
                        If reader.Name = "Height" Then
                            ' The inner text is converted implicitly to the field's type.
                            ' Non-numeric text raises an exception, which is not caught here.
                            GlobalVars.ItemHeight = reader.ReadInnerXml
                        End If
                        If reader.Name = "Width" Then
                            GlobalVars.ItemWidth = reader.ReadInnerXml
                        End If
                        If reader.Name = "TextSize" Then
                            GlobalVars.FontSize = reader.ReadInnerXml
                        End If
                        If reader.Name = "StartPosition" Then
                            GlobalVars.Position = reader.ReadInnerXml
                        End If
                        If reader.Name = "GapSize" Then
                            GlobalVars.ItemGap = reader.ReadInnerXml
                        End If
                        If reader.Name = "OnColour" Then
                            ' Colours are stored as one signed ARGB integer, the form that
                            ' Color.ToArgb produces.
                            GlobalVars.OnColour = Color.FromArgb(CInt(reader.ReadInnerXml))
                        End If
                        If reader.Name = "OffColour" Then
                            GlobalVars.OffColour = Color.FromArgb(CInt(reader.ReadInnerXml))
                        End If
                        ' The element is read only when its name is spelled exactly
                        ' "Transpanancy".
                        If reader.Name = "Transpanancy" Then
                            GlobalVars.Transp = reader.ReadInnerXml
                        End If
                End Select
            End While
            reader.Close()
            End Using
        Else
            ' These defaults match the default sizes that SizeObjects works from: 15 px high, 40
            ' px wide, with 5 px gaps.
            GlobalVars.FontSize = 8
            GlobalVars.ItemHeight = 15
            GlobalVars.ItemWidth = 40
            GlobalVars.ItemGap = 5
            GlobalVars.OnColour = Color.FromArgb(-11371265)
            GlobalVars.OffColour = Color.FromArgb(-12303292)
            GlobalVars.Position = "Bottom Right"
            GlobalVars.Transp = 1
        End If

    End Sub
    ''' <summary>
    ''' Performs the same toggle as the Show/Hide menu item, so both routes keep showing and the
    ''' menu text in step.
    ''' </summary>
    Private Sub TrayIcon_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrayIcon.MouseDoubleClick
        If showing = True Then
            Me.Visible = False
            showing = False
            TrayShowHide.Text = "Show"
        Else
            Me.Visible = True
            showing = True
            TrayShowHide.Text = "Hide"
        End If
    End Sub
    Private Sub TrayWebsite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrayWebsite.Click
        Process.Start("http://Gallavex.co.uk/")
    End Sub

    Private Sub traySettingsDir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles traySettingsDir.Click
        ' Opens the settings folder in Explorer, whether or not a settings file has been saved
        ' there.
        Process.Start("explorer.exe", Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Keyboard Lights\")
    End Sub

    Private Sub trayClock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trayClock.Click
        ' A clock closed by hand counts as not showing, so one click brings it back.
        If ClockShowing = False OrElse ClockForm.IsDisposed Then
            ' The existing window is reused after a Hide; a new one is made only when none exists
            ' yet or the old one was disposed.
            If ClockForm Is Nothing OrElse ClockForm.IsDisposed Then
                ClockForm = New clock
            End If
            ClockForm.Show()
            ClockShowing = True
            trayClock.Text = "Hide Clock"
        Else
            ' Guards the Hide call so a disposed or never-created window is skipped while the flag
            ' and text are still reset.
            If ClockForm IsNot Nothing AndAlso Not ClockForm.IsDisposed Then
                ClockForm.Hide()
            End If
            ClockShowing = False
            trayClock.Text = "Show Clock"
        End If
    End Sub
End Class

''' <summary>
''' Shared settings store: LoadSettings writes these fields, and Form1 reads them on every timer
''' tick, so no instance is ever needed.
''' </summary>
Public Class GlobalVars
    Public Shared OffColour As Color
    Public Shared OnColour As Color
    Public Shared ItemWidth As Integer
    Public Shared ItemHeight As Integer
    Public Shared ItemGap As Integer
    Public Shared FontSize As Integer
    ''' <summary>
    ''' Expected to hold one of the six position strings that PlaceObjects checks, such as "Bottom
    ''' Right".
    ''' </summary>
    Public Shared Position As String
    ''' <summary>
    ''' Used as the form's Opacity, which runs from 0 (invisible) to 1 (fully opaque).
    ''' </summary>
    Public Shared Transp As Double
End Class
