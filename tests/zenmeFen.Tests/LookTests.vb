Imports System.IO

''' <summary>Look: skins, VFO font and colour, dragging panels, About box, help texts, release notes, reset program.</summary>
Public Class LookTests
    Private Declare Function XOpenDisplay Lib "libX11.so.6" (name As IntPtr) As IntPtr
    Private Declare Function XCloseDisplay Lib "libX11.so.6" (display As IntPtr) As Integer
    Private Declare Function XFlush Lib "libX11.so.6" (display As IntPtr) As Integer
    ''' <summary>
    ''' XTest injects pointer events through the X server, so the form receives them as real mouse
    ''' input.
    ''' </summary>
    Private Declare Function XTestFakeMotionEvent Lib "libXtst.so.6" (display As IntPtr, screen As Integer, x As Integer, y As Integer, delay As ULong) As Integer
    Private Declare Function XTestFakeButtonEvent Lib "libXtst.so.6" (display As IntPtr, button As UInteger, isPress As Boolean, delay As ULong) As Integer

    ''' <summary>Presses the left mouse button at the screen point a and releases it at b, moving there in
    ''' steps, from another thread while the form runs.</summary>
    Private Shared Sub Drag(a As Point, b As Point)
        ' The pointer moves on another thread because the form's thread must keep pumping messages
        ' to see each motion as it happens.
        Dim hand As New Threading.Thread(Sub()
                                             ' Passing a null name opens the display named by the
                                             ' DISPLAY environment variable.
                                             Dim d = XOpenDisplay(IntPtr.Zero)
                                             XTestFakeMotionEvent(d, -1, a.X, a.Y, 0)
                                             XTestFakeButtonEvent(d, 1, True, 0)
                                             For i = 1 To 4
                                                 ' XFlush sends the queued events at once, and the
                                                 ' sleep gives the form 150 ms to handle each one.
                                                 XFlush(d) : Threading.Thread.Sleep(150)
                                                 ' Four equal steps. For a = (100,100) and b =
                                                 ' (160,140) the pointer passes (115,110), (130,120),
                                                 ' (145,130) and (160,140).
                                                 XTestFakeMotionEvent(d, -1, a.X + (b.X - a.X) * i \ 4, a.Y + (b.Y - a.Y) * i \ 4, 0)
                                             Next
                                             XFlush(d) : Threading.Thread.Sleep(150)
                                             XTestFakeButtonEvent(d, 1, False, 0)
                                             XCloseDisplay(d)
                                         End Sub)
        hand.Start()
        Do While hand.IsAlive
            Rig.Pump(50)
        Loop
        ' Extra time for the form to handle the button release after the thread ends.
        Rig.Pump(300)
    End Sub

    ''' <summary>The centre of a control on the screen.</summary>
    Private Shared Function Centre(c As Control) As Point
        Return c.PointToScreen(New Point(c.Width \ 2, c.Height \ 2))
    End Function

    <Test>
    Public Sub SkinAndVfoFontAndColourChangeTheLook()
        ' Theme, palette mode, font and colour are kept so the test can put them back afterwards.
        Dim f = Rig.Form, theme = zenmeFen.My.MySettings.Default.Theme, mode = f.KryptonManager1.GlobalPaletteMode
        Dim font = f.MainVfoDisplay.Font.Name, colour = f.SampleFontLabel.ForeColor
        Rig.ShowTab(f.UtilityTabPage)
        f.Skin1.PerformClick()
        Assert.That(f.BackColor.ToArgb(), [Is].EqualTo(&HFF535353))
        f.Skin5.PerformClick()
        Assert.That(f.BackColor.ToArgb(), [Is].EqualTo(&HFFF0F0F0))
        Assert.That(zenmeFen.My.MySettings.Default.Theme, [Is].EqualTo(5))
        f.KryptonManager1.GlobalPaletteMode = mode
        ' Puts back the palette mode and the saved theme that Skin5 changed.
        zenmeFen.My.MySettings.Default.Theme = theme
        ' A font from the list and a colour from the colour dialog (its OK button), then Apply.
        Dim other = f.FontListBox.Items.Cast(Of String)().First(Function(n) n <> font)
        Try
            f.FontListBox.SelectedItem = other
            f.ColorDialog1.Color = Color.Orange
            ' The colour dialog is modal, so the click below returns only when the dialog closes.
            ' This timer runs on the same thread inside the dialog's loop and presses its OK
            ' button.
            Dim ok As New Timer With {.Interval = 200, .Enabled = True}
            AddHandler ok.Tick, Sub()
                                    For Each d As Form In Application.OpenForms
                                        ' The dialog form is found by its type name. Its OK button
                                        ' is read through Rig.Field from the form's owner, and
                                        ' Return stops after one press.
                                        If d.GetType().Name = "DialogForm" AndAlso d.Visible Then CType(Rig.Field(Rig.Field(d, "owner"), "okButton"), Button).PerformClick() : Return
                                    Next
                                End Sub
            f.VfoColorButton.PerformClick()
            ' Disposing the timer stops it.
            ok.Dispose()
            f.ApplyFontButton.PerformClick()
            Assert.That({f.MainVfoDisplay.Font.Name, f.SubVfoDisplay.Font.Name, f.MainVfoDisplay.Font.Size, f.SubVfoDisplay.Font.Size}, [Is].EqualTo({other, other, 34, 30}))
            Assert.That({f.MainVfoDisplay.ForeColor, f.MainVfoDisplay4.ForeColor}, [Is].EqualTo({Color.Orange, Color.Orange}))
            Assert.That(zenmeFen.My.MySettings.Default.VfoFontPreset, [Is].EqualTo(other))
        Finally
            ' Runs even when an assertion fails, so the shared form gets its font and colour back;
            ' Apply puts them on the displays.
            f.FontListBox.SelectedItem = font
            f.SampleFontLabel.ForeColor = colour
            f.ApplyFontButton.PerformClick()
        End Try
    End Sub

    <Test>
    Public Sub PanelsDragAndAboutHelpAndReleaseNotesShow()
        Dim f = Rig.Form
        Rig.ShowTab(f.UtilityTabPage)
        ' A panel pressed on its heading follows the mouse.
        Dim was = f.SkinGroup.Location, grip = f.SkinGroup.PointToScreen(New Point(30, 8))
        Drag(grip, grip + New Size(60, 40))
        Dim moved = f.SkinGroup.Location
        ' The panel goes back before the assertion, so a failure still leaves the layout as it
        ' was.
        f.SkinGroup.Location = was
        Assert.That(moved, [Is].EqualTo(was + New Size(60, 40)))
        f.AboutButton2.PerformClick()
        Rig.Pump(200)
        Dim about = zenmeFen.My.MyProject.Forms.AboutBox1
        ' Visibility and texts are read before Close.
        Dim shown = about.Visible, texts = about.Controls.Cast(Of Control)().Select(Function(c) c.Text).ToArray()
        about.Close()
        Assert.That(shown)
        Assert.That(texts, Has.Member("Version " & GetType(zenmeFen.MainForm).Assembly.GetName().Version.ToString()))
        Rig.Said.Clear()
        f.HelpRtxBackup.PerformClick()
        Rig.ShowTab(f.TxTabPage)
        ' Reads the Face button of f.Help through Rig.Field and clicks it.
        CType(Rig.Field(f.Help, "Face"), Button).PerformClick()
        Assert.That(Rig.Said.Count, [Is].EqualTo(2))
        Assert.That(Rig.Said(1), Does.StartWith("On Screen Equalizer Editing"))
        ' The release notes shipped with the program open from its folder, where tests/run.sh installs them.
        Rig.ShowTab(f.UtilityTabPage)
        Dim notes = Rig.Opened(Sub() f.ReleaseNotesButton.PerformClick())
        Assert.That(File.ReadAllText(notes), [Is].EqualTo(File.ReadAllText("zenmeFen/src/Release notes.txt")))
        ' The manual is a web page, handed to the default browser.
        Assert.That(Rig.Opened(Sub() f.PdfButton.PerformClick()), [Is].EqualTo("http://radio-station.example/master-commander/"))
        ' Opening the manual leaves the program's window showing.
        Assert.That(f.Visible)
    End Sub

    <Test>
    Public Sub ResetProgramRestartsWithDefaultSettings()
        ' The program runs in a child process (it closes itself), with its own settings folder (HOME) and its own
        ' radio; it is driven with the mouse at the places its controls have in the shared window, which sits
        ' where the child will and is moved aside meanwhile.
        Dim f = Rig.Form, origin = f.Location
        ' A new, randomly named temporary folder serves as the child's HOME and XDG folders.
        Dim home = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        ' The GUID makes the name=value mark unique to this run, so Marked finds only the programs
        ' started here.
        Dim radio = Path.Combine(home, "radio"), mark = "ZENMEFEN_CHILD=" & Guid.NewGuid().ToString("N")
        ' The radio script's output contains "RADIO_PORT=<port>", and the regex takes the text up
        ' to the next white space.
        Dim port = Text.RegularExpressions.Regex.Match(MenuListTests.RadioSh(radio, "start"), "RADIO_PORT=(\S+)").Groups(1).Value
        ' The screen point of row i, 20 pixels in: with ItemHeight 16, row 2 is at y = 16 * 2 + 8
        ' = 40.
        Dim item = Function(l As ListBox, i As Integer) l.PointToScreen(New Point(20, l.ItemHeight * i + l.ItemHeight \ 2))
        Rig.ShowTab(f.UtilityTabPage)
        ' The port's row is taken as its index in SerialPort.GetPortNames().
        Dim portItem = item(f.ComPortListBox, Array.IndexOf(IO.Ports.SerialPort.GetPortNames(), port))
        Dim ft2000d = item(f.RtxList, 2), connect = Centre(f.A_Connect), reset = Centre(f.ResetMCbutton)
        Dim utility = f.A_TabControl.GetTabRect(f.A_TabControl.TabPages.IndexOf(f.UtilityTabPage))
        Dim utilityTab = f.A_TabControl.PointToScreen(utility.Location + New Size(utility.Width \ 2, utility.Height \ 2))
        ' UseShellExecute must be False for the EnvironmentVariables set below to take effect.
        Dim start As New ProcessStartInfo("mono", """" & Path.GetFullPath("zenmeFen/src/bin/Release/net48/zenmeFen.exe") & """") With {.UseShellExecute = False}
        For Each v In {"HOME", "XDG_DATA_HOME", "XDG_CONFIG_HOME"}
            start.EnvironmentVariables(v) = home
        Next
        start.EnvironmentVariables(mark.Split("="c)(0)) = mark.Split("="c)(1)
        ' The shared window moves off screen to the left, more than its own width, so the clicks
        ' reach the child in the same places.
        f.Location = New Point(-f.Width - 100, 0)
        Dim child = Process.Start(start)
        Try
            Dim log = Path.Combine(radio, "radio.log")
            Dim till = Date.Now.AddSeconds(60)
            Do Until File.ReadAllText(log).Contains("ID;") Or Date.Now > till
                ' Port, model and Connect are clicked again every 1.5 s until the radio's log
                ' shows an ID query, or 60 s pass.
                Click(portItem, ft2000d, connect)
                Rig.Pump(1500)
            Loop
            ' Connecting saves the settings, the rig picked on the start screen with them.
            Dim saved = Function() String.Join("", Directory.GetFiles(home, "user.config", SearchOption.AllDirectories).Select(AddressOf File.ReadAllText))
            ' The value must be followed directly by </value>, so "FT 2000" does not match a saved
            ' "FT 2000D".
            Dim preset = Function(name As String) New Text.RegularExpressions.Regex("name=""Rtx_preset""[^<]*>\s*<value>" & name & "</value>").IsMatch(saved())
            Do Until preset("FT 2000D") Or Date.Now > till
                Rig.Pump(200)
            Loop
            Assert.That(preset("FT 2000D"), "the child did not connect as an FT 2000D")
            till = Date.Now.AddSeconds(60)
            Do Until child.HasExited Or Date.Now > till
                ' Clicks the Utility tab and reset every 1.5 s until the child exits or 60 s pass.
                Click(utilityTab, reset)
                Rig.Pump(1500)
            Loop
            Assert.That(child.HasExited, "the program did not close")
            till = Date.Now.AddSeconds(30)
            ' The program started by the reset inherits the mark from the child, so it shows up
            ' here.
            Do Until Marked(mark).Length > 0 Or Date.Now > till
                Rig.Pump(200)
            Loop
            Assert.That(Marked(mark), Has.Length.EqualTo(1), "no new program started")
            Assert.That(preset("FT 2000"), "the settings were not reset")
        Finally
            ' Cleanup puts back the window, kills every marked process, stops the radio and
            ' removes the temporary HOME.
            f.Location = origin
            If Not child.HasExited Then child.Kill()
            For Each pid In Marked(mark)
                Process.GetProcessById(pid).Kill()
            Next
            MenuListTests.RadioSh(radio, "stop")
            Directory.Delete(home, True)
        End Try
    End Sub

    Private Shared Sub Click(ParamArray points() As Point)
        Dim d = XOpenDisplay(IntPtr.Zero)
        For Each p In points
            XTestFakeMotionEvent(d, -1, p.X, p.Y, 0)
            ' Each press is held 100 ms and released 50 ms later; a single XFlush at the end sends
            ' all the clicks.
            XTestFakeButtonEvent(d, 1, True, 100)
            XTestFakeButtonEvent(d, 1, False, 50)
        Next
        XFlush(d)
        XCloseDisplay(d)
    End Sub

    ''' <summary>The programs (process ids) whose environment holds the mark: the child and the one it started.</summary>
    Private Shared Function Marked(mark As String) As Integer()
        Dim ids As New List(Of Integer)
        For Each d In Directory.GetDirectories("/proc")
            Dim id As Integer
            Try
                ' AndAlso skips the file reads for non-numeric /proc entries. The environment must
                ' hold the mark, and the command line must name the program.
                If Integer.TryParse(Path.GetFileName(d), id) AndAlso File.ReadAllText(d & "/environ").Contains(mark) AndAlso
                    File.ReadAllText(d & "/cmdline").Contains("zenmeFen.exe") Then ids.Add(id)
            Catch ex As IOException
            Catch ex As UnauthorizedAccessException
            End Try
        Next
        Return ids.ToArray()
    End Function
End Class
