''' <summary>
''' Lets the user choose where the Form1 indicator sits on the primary screen, its item size, text
''' size, on/off colours and transparency, and whether a shortcut to the program exists in the
''' Startup folder. Options_Load copies the current GlobalVars values into the controls and into the
''' two pending colour fields. The six picture-box handlers write GlobalVars.Position at once. The
''' colour boxes only change the pending fields. Button2 commits the bars and pending colours to
''' GlobalVars, resizes Form1, repositions it through PlaceObjects and writes Settings.xml. Button1
''' resets GlobalVars and the controls to defaults but changes Form1 only when Button2 is pressed.
''' </summary>
Public Class Options

    ''' <summary>
    ''' PictureBox2 stands for bottom right. The position string takes effect in GlobalVars
    ''' immediately rather than waiting for Button2, and it must match exactly the strings that
    ''' Options_Load and PlaceObjects compare against. The chosen box turns AliceBlue and the other
    ''' five turn LightSlateGray, so only one box looks selected.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click


    GlobalVars.Position = "Bottom Right"
    PictureBox2.BackColor = Color.AliceBlue
    PictureBox3.BackColor = Color.LightSlateGray
    PictureBox4.BackColor = Color.LightSlateGray
    PictureBox5.BackColor = Color.LightSlateGray
    PictureBox6.BackColor = Color.LightSlateGray
    PictureBox7.BackColor = Color.LightSlateGray


    End Sub
    ''' <summary>
    ''' Same pattern as PictureBox2_Click, for bottom left.
    ''' </summary>
    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click

        GlobalVars.Position = "Bottom Left"
        PictureBox2.BackColor = Color.LightSlateGray
        PictureBox3.BackColor = Color.LightSlateGray
        PictureBox4.BackColor = Color.LightSlateGray
        PictureBox5.BackColor = Color.AliceBlue
        PictureBox6.BackColor = Color.LightSlateGray
        PictureBox7.BackColor = Color.LightSlateGray


    End Sub
    ''' <summary>
    ''' Same pattern, for top left.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click

        GlobalVars.Position = "Top Left"
        PictureBox2.BackColor = Color.LightSlateGray
        PictureBox3.BackColor = Color.LightSlateGray
        PictureBox4.BackColor = Color.AliceBlue
        PictureBox5.BackColor = Color.LightSlateGray
        PictureBox6.BackColor = Color.LightSlateGray
        PictureBox7.BackColor = Color.LightSlateGray


    End Sub
    ''' <summary>
    ''' Same pattern, for top right.
    ''' </summary>
    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click

        GlobalVars.Position = "Top Right"
        PictureBox2.BackColor = Color.LightSlateGray
        PictureBox3.BackColor = Color.AliceBlue
        PictureBox4.BackColor = Color.LightSlateGray
        PictureBox5.BackColor = Color.LightSlateGray
        PictureBox6.BackColor = Color.LightSlateGray
        PictureBox7.BackColor = Color.LightSlateGray
    End Sub
    ''' <summary>
    ''' Same pattern, for bottom center.
    ''' </summary>
    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click

        GlobalVars.Position = "Bottom Center"
        PictureBox2.BackColor = Color.LightSlateGray
        PictureBox3.BackColor = Color.LightSlateGray
        PictureBox4.BackColor = Color.LightSlateGray
        PictureBox5.BackColor = Color.LightSlateGray
        PictureBox6.BackColor = Color.AliceBlue
        PictureBox7.BackColor = Color.LightSlateGray

    End Sub
    ''' <summary>
    ''' Same pattern, for top center.
    ''' </summary>
    Private Sub PictureBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.Click

        GlobalVars.Position = "Top Center"
        PictureBox2.BackColor = Color.LightSlateGray
        PictureBox3.BackColor = Color.LightSlateGray
        PictureBox4.BackColor = Color.LightSlateGray
        PictureBox5.BackColor = Color.LightSlateGray
        PictureBox6.BackColor = Color.LightSlateGray
        PictureBox7.BackColor = Color.AliceBlue

    End Sub

    Private Sub Options_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' The checkbox reflects whether the shortcut file is present, not a stored setting. If the
        ' file is absent, the checkbox keeps its designer state.
        If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.Startup) & "\Keyboard Lights.lnk") Then
            CheckBox1.CheckState = CheckState.Checked

        End If


        ' Only the primary screen is listed, and PlaceObjects always uses Screen.PrimaryScreen
        ' whatever ComboBox1 shows.
        ComboBox1.Items.Add(Screen.PrimaryScreen.DeviceName)
        ComboBox1.Text = Screen.PrimaryScreen.DeviceName


        dispOnColour.BackColor = GlobalVars.OnColour
        dispOffColour.BackColor = GlobalVars.OffColour

        ' Seeding the pending colours here means pressing Button2 without opening a colour dialog
        ' keeps the current colours instead of committing an empty Color.
        TempColourOn = GlobalVars.OnColour
        TempColourOff = GlobalVars.OffColour

        ' The highlight is rebuilt from the stored string. A Position matching none of the six
        ' strings leaves every box grey.
        PictureBox2.BackColor = If(GlobalVars.Position = "Bottom Right", Color.AliceBlue, Color.LightSlateGray)
        PictureBox3.BackColor = If(GlobalVars.Position = "Top Right", Color.AliceBlue, Color.LightSlateGray)
        PictureBox4.BackColor = If(GlobalVars.Position = "Top Left", Color.AliceBlue, Color.LightSlateGray)
        PictureBox5.BackColor = If(GlobalVars.Position = "Bottom Left", Color.AliceBlue, Color.LightSlateGray)
        PictureBox6.BackColor = If(GlobalVars.Position = "Bottom Center", Color.AliceBlue, Color.LightSlateGray)
        PictureBox7.BackColor = If(GlobalVars.Position = "Top Center", Color.AliceBlue, Color.LightSlateGray)

        ' A TrackBar throws ArgumentOutOfRangeException when given a value outside its Minimum to
        ' Maximum range, so stored values must fit the designer ranges of these bars.
        barFont.Value = GlobalVars.FontSize
        barHeight.Value = GlobalVars.ItemHeight
        barWidth.Value = GlobalVars.ItemWidth

        ' Transp is held as a fraction and the bar as a percentage, so 0.85 becomes 85. Button2
        ' divides by 100 to reverse this.
        barTran.Value = CInt(GlobalVars.Transp * 100)
    End Sub
    ''' <summary>
    ''' Lays the three labels out in one row and moves Form1 to the chosen corner or edge of the
    ''' primary screen's working area. Form1's Width and Height must already be set. If Position
    ''' matches no case, Form1 is not moved.
    ''' </summary>
    Private Sub PlaceObjects()
        Form1.lblNum.Left = 0
        Form1.lblNum.Top = 0
        Form1.lblCaps.Left = GlobalVars.ItemWidth + GlobalVars.ItemGap
        Form1.lblCaps.Top = 0

        ' Each label starts one item width plus the gap after the previous one, so a width of 40
        ' and a gap of 5 put Caps at 45 and Scroll at 90.
        Form1.lblScroll.Left = GlobalVars.ItemWidth + GlobalVars.ItemGap + GlobalVars.ItemWidth + GlobalVars.ItemGap
        Form1.lblScroll.Top = 0


        ' With a working area of 1920 by 1040 and a 130 by 15 form, Top is 1040-15 = 1025 and Left
        ' is 1920-130 = 1790.
        If GlobalVars.Position = "Bottom Right" Then
            Form1.Top = Screen.PrimaryScreen.WorkingArea.Height - Form1.Height
            Form1.Left = Screen.PrimaryScreen.WorkingArea.Width - Form1.Width
        End If
        If GlobalVars.Position = "Top Right" Then
            Form1.Top = 0
            Form1.Left = Screen.PrimaryScreen.WorkingArea.Width - Form1.Width
        End If
        If GlobalVars.Position = "Top Left" Then
            Form1.Top = 0
            Form1.Left = 0
        End If
        If GlobalVars.Position = "Bottom Left" Then
            Form1.Top = Screen.PrimaryScreen.WorkingArea.Height - Form1.Height
            Form1.Left = 0
        End If
        If GlobalVars.Position = "Bottom Center" Then
            Form1.Top = Screen.PrimaryScreen.WorkingArea.Height - Form1.Height
            ' The division yields a Double and CInt rounds half to even. A width of (1921-130)/2 =
            ' 895.5 gives 896, and (1920-130)/2 gives 895.
            Form1.Left = CInt((Screen.PrimaryScreen.WorkingArea.Width - Form1.Width) / 2)
        End If
        If GlobalVars.Position = "Top Center" Then
            Form1.Top = 0
            Form1.Left = CInt((Screen.PrimaryScreen.WorkingArea.Width - Form1.Width) / 2)
        End If


    End Sub


    ''' <summary>
    ''' Resets GlobalVars and the controls only. Form1 keeps its size, colours and place, and
    ''' nothing is saved until Button2 runs.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        'Load Default Settings
        GlobalVars.FontSize = 8
        GlobalVars.ItemHeight = 15
        GlobalVars.ItemWidth = 40
        GlobalVars.ItemGap = 5
        ' Colours are packed ARGB integers, the same form that WriteXMLSettings stores through
        ' ToArgb.
        GlobalVars.OnColour = Color.FromArgb(-11371265)
        GlobalVars.OffColour = Color.FromArgb(-12303292)
        GlobalVars.Position = "Bottom Right"

        barFont.Value = GlobalVars.FontSize
        barHeight.Value = GlobalVars.ItemHeight
        barWidth.Value = GlobalVars.ItemWidth

        TempColourOn = GlobalVars.OnColour
        TempColourOff = GlobalVars.OffColour
        dispOnColour.BackColor = TempColourOn
        dispOffColour.BackColor = TempColourOff
        ' Reuses the bottom-right handler so the highlight matches the default Position it has
        ' just set.
        PictureBox2_Click(sender, e)

    End Sub
    ''' <summary>
    ''' Colours picked in the dialogs wait here. Only Button2 copies them into GlobalVars, so any
    ''' other exit leaves the committed colours unchanged.
    ''' </summary>
    Dim TempColourOn As Color
    Dim TempColourOff As Color
    Private Sub dispOnColour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dispOnColour.Click
        Dim d As New ColorDialog
        ' The dialog opens on the committed colour, not the pending one. Cancelling leaves the
        ' pending colour and its preview untouched.
        d.Color = GlobalVars.OnColour
        If d.ShowDialog = Windows.Forms.DialogResult.OK Then
            TempColourOn = d.Color
            dispOnColour.BackColor = d.Color
        End If

    End Sub
    Private Sub dispOffColour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dispOffColour.Click

        Dim d As New ColorDialog
        d.Color = GlobalVars.OffColour
        If d.ShowDialog = Windows.Forms.DialogResult.OK Then
            TempColourOff = d.Color
            dispOffColour.BackColor = d.Color
        End If
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Form1.TrayIcon.Visible = False

        ' Checked creates or rewrites the shortcut on every apply. It goes through a late-bound
        ' WScript.Shell COM object, so the member calls are resolved at run time.
        If CheckBox1.CheckState = CheckState.Checked Then


            Dim MyShell As Object
            Dim MyShortcut As Object
            Dim StartupPath As Object

            MyShell = CreateObject("WScript.Shell")
            StartupPath = Environment.GetFolderPath(Environment.SpecialFolder.Startup)


            MyShortcut = MyShell.CreateShortcut(StartupPath & "\Keyboard Lights.lnk")
            MyShortcut.TargetPath = Application.ExecutablePath
            MyShortcut.WorkingDirectory = Application.StartupPath

            MyShortcut.WindowStyle = 4
            MyShortcut.Save()

        Else
            ' When unchecked, the shortcut is deleted only if it exists, so an absent file is not
            ' an error.
            If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.Startup) & "\Keyboard Lights.lnk") Then
                System.IO.File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.Startup) & "\Keyboard Lights.lnk")
            End If
        End If
        'These objects are resized
        GlobalVars.FontSize = barFont.Value
        ' The font is built before the resize but applied to the labels only after PlaceObjects
        ' has positioned them.
        Dim xFont As New Font("Sans Serif", GlobalVars.FontSize, FontStyle.Regular)
        GlobalVars.ItemHeight = barHeight.Value
        GlobalVars.ItemWidth = barWidth.Value

        ' Form1 is resized before PlaceObjects runs, because the corner positions are computed
        ' from Form1.Width and Form1.Height. With an item width of 40 and a gap of 5 the form is
        ' 40*3+5*2 = 130 wide.
        Form1.Height = GlobalVars.ItemHeight
        Form1.Width = (GlobalVars.ItemWidth * 3) + (GlobalVars.ItemGap * 2)



        GlobalVars.OnColour = TempColourOn
        GlobalVars.OffColour = TempColourOff
        ' Reverses the percentage conversion in Options_Load, so a bar value of 85 becomes 0.85.
        GlobalVars.Transp = barTran.Value / 100

        PlaceObjects()
        Form1.lblNum.Font = xFont
        Form1.lblCaps.Font = xFont
        Form1.lblScroll.Font = xFont

        ' Saving comes last, so the file holds the values just committed, including any Position
        ' picked earlier by a picture box.
        WriteXMLSettings()
    End Sub

    ''' <summary>
    ''' Replaces Settings.xml under the application data folder with the current GlobalVars. The
    ''' element names, spelling included, are the file format, so whatever reads the file must use
    ''' the same names.
    ''' </summary>
    Private Sub WriteXMLSettings()
        Dim XMLwrite As Xml.XmlWriter

        If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Keyboard Lights\Settings.xml") Then
            System.IO.File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Keyboard Lights\Settings.xml")
        End If

        ' After the delete above the file is absent, so this branch runs. CreateDirectory does
        ' nothing when the folder already exists.
        If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Keyboard Lights\Settings.xml") = False Then

            Dim xMLsettings As New Xml.XmlWriterSettings
            xMLsettings.Indent = True

            System.IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Keyboard Lights\")
            XMLwrite = Xml.XmlWriter.Create(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Keyboard Lights\Settings.xml", xMLsettings)
        End If

        With XMLwrite
            ' Begin the document
            .WriteStartDocument()
            ' Write a comment.
            .WriteComment("XML Database.")
            ' Write the root element.
            .WriteStartElement("Data")
            ' Write the first level child element.
            .WriteStartElement("Dimentions")
            ' Write the first child text.

            .WriteStartElement("Height")
            ' Numbers reach WriteString through implicit conversion to String, which uses the
            ' current culture. Transp is therefore written with the local decimal separator.
            .WriteString(GlobalVars.ItemHeight)
            .WriteEndElement()
            .WriteStartElement("Width")
            .WriteString(GlobalVars.ItemWidth)
            .WriteEndElement()

            .WriteStartElement("TextSize")
            .WriteString(GlobalVars.FontSize)
            .WriteEndElement()

            .WriteStartElement("StartPosition")
            .WriteString(GlobalVars.Position)
            .WriteEndElement()

            .WriteStartElement("GapSize")
            .WriteString(GlobalVars.ItemGap)
            .WriteEndElement()

            .WriteStartElement("OnColour")
            .WriteString(GlobalVars.OnColour.ToArgb)
            .WriteEndElement()
            .WriteStartElement("OffColour")
            .WriteString(GlobalVars.OffColour.ToArgb)
            .WriteEndElement()
            .WriteStartElement("Transpanancy")
            .WriteString(GlobalVars.Transp)
            .WriteEndElement()
            ' This closes Dimentions. WriteEndDocument then closes the still-open Data element.
            .WriteEndElement()
            ' End the document.
            .WriteEndDocument()
            ' Close the writer.
            .Close()
        End With
        MsgBox("Setteings Saved.")
    End Sub
    ''' <summary>
    ''' Refreshes the captions from the raw bar values on each tick, so they follow the sliders
    ''' while they are dragged without handlers on the bars.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Label1.Text = "Height -  " & barHeight.Value & "px"
        Label2.Text = "Width - " & barWidth.Value & "px"
        Label3.Text = "Text size - " & barFont.Value & "px"
        Label8.Text = "Transparancy - " & barTran.Value & "%"
    End Sub

End Class
