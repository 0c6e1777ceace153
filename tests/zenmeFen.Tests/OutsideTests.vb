Imports System.IO

''' <summary>Voice, global hotkeys, e-mail of an EQ preset, web EQ share.</summary>
Public Class OutsideTests
    Private Shared ReadOnly SpeechDir As String = Environment.GetEnvironmentVariable("ZENMEFEN_SPEECH_WAV_DIR")

    Private Shared Function Wavs() As String()
        Return Directory.GetFiles(SpeechDir).OrderBy(Function(f) f, StringComparer.Ordinal).ToArray()
    End Function

    ''' <summary>The texts spoken since the WAV list before, in order (a WAV's name is its time, a count and the text).</summary>
    Private Shared Function Spoken(before As String()) As String()
        Return Wavs().Except(before).Select(Function(f) Path.GetFileNameWithoutExtension(f).Split({" "c}, 2)(1)).ToArray()
    End Function

    Private Shared Function Sent(mark As Integer) As String()
        Return Rig.Sent(mark).Select(Function(l) l.Split(vbTab(0))(0)).ToArray()
    End Function

    ''' <summary>Sets the radio as on its front panel (a CAT set command, which has no reply).</summary>
    Private Shared Sub AtRadio(command As String)
        CType(Rig.Field(Rig.Form, "RS232"), IO.Ports.SerialPort).WriteLine(command)
    End Sub

    ''' <summary>The S unit of an S-meter reading 0-255: S 1 to S 9 up to 130, then 10 dB steps.</summary>
    Private Shared Function SUnit(v As Integer) As String
        Dim tops = {9, 21, 38, 53, 62, 81, 95, 112, 130, 153, 173, 188, 203, 226, 255}
        Dim i = Array.FindIndex(tops, Function(t) v <= t)
        Return If(i < 9, CStr(i + 1), "9+" & (i - 8) * 10)
    End Function

    <Test>
    Public Sub SayFrequencySpeaksVfoA()
        Rig.ShowTab(Rig.Form.UtilityTabPage)
        Dim before = Wavs()
        Rig.Form.SayFreqButton.PerformClick()
        Assert.That(Spoken(before), [Is].EqualTo({"Frequency, " & Rig.Radio("FA").Substring(0, 7)}))
        ' A radio switched off answers nothing, and nothing is spoken.
        before = Wavs()
        AtRadio("PS0")
        Try
            Rig.Form.SayFreqButton.PerformClick()
            Rig.Form.SaySignalButton.PerformClick()
            Rig.Form.SayModeButton.PerformClick()
        Finally
            AtRadio("PS1")
        End Try
        Assert.That(Spoken(before), [Is].Empty)
    End Sub

    <Test>
    Public Sub SpeechFollowsLanguageRateAndVoice()
        Dim f = Rig.Form
        Rig.ShowTab(f.UtilityTabPage)
        Dim before = Wavs()
        f.SayTestButton.PerformClick()
        Dim greeting = Spoken(before)
        Assert.That(greeting, Has.Length.EqualTo(3))
        Assert.That(greeting(0), [Is].EqualTo("Greetings " & Environment.UserName & " from, Q, R, Z, Master Commander"))
        f.LanguageButton.PerformClick()
        Assert.That(f.LanguageButton.Text, [Is].EqualTo("Italiano"))
        AtRadio("MD02")
        before = Wavs()
        Dim mark = Rig.Mark()
        f.SayModeButton.PerformClick()
        f.SaySignalButton.PerformClick()
        f.LanguageButton.PerformClick()
        Assert.That(Spoken(before), [Is].EqualTo({"Modo, U S B", "Segnale, S " & SUnit(f.SunitsProgressBar.Value)}))
        ' The bar shows the radio's S-meter reading (RM1nnn).
        Assert.That("RM1" & f.SunitsProgressBar.Value.ToString("000") & ";", [Is].EqualTo(Rig.Sent(mark).Last().Split(vbTab(0))(1)))
        ' The same text slower and faster, then in another voice.
        Dim rate = f.RateOfSpeechBar.Value, voice = f.VoxOptions.SelectedIndex
        Dim sizes As New List(Of Long)
        For Each r In {-10, 10}
            f.RateOfSpeechBar.Value = r
            before = Wavs()
            f.SayFreqButton.PerformClick()
            sizes.Add(New FileInfo(Wavs().Except(before).Single()).Length)
        Next
        f.VoxOptions.SelectedIndex = f.VoxOptions.Items.IndexOf(f.VoxOptions.Items.Cast(Of String)().First(Function(v) v.Contains("Italian")))
        before = Wavs()
        f.SayFreqButton.PerformClick()
        Dim italian = File.ReadAllBytes(Wavs().Except(before).Single())
        f.VoxOptions.SelectedIndex = voice
        f.RateOfSpeechBar.Value = rate
        Assert.That(sizes(1), [Is].LessThan(sizes(0) * 2 / 3))
        Assert.That(italian.Length, [Is].Not.EqualTo(sizes(1)))
    End Sub

    <Test>
    Public Sub VoiceKeyerPlaysRecordsAndRepeats()
        Dim f = Rig.Form
        Rig.ShowTab(f.TxTabPage)
        Dim mark = Rig.Mark()
        f.DvMem3Button.PerformClick()
        f.LMButton2.PerformClick()
        ' In CW (set at the radio) the keys send nothing.
        AtRadio("MD03")
        f.DvMem1Button.PerformClick()
        f.LMButton1.PerformClick()
        AtRadio("MD02")
        Assert.That(Sent(mark).Where(Function(c) c.StartsWith("PB") Or c.StartsWith("LM")), [Is].EqualTo({"PB03;", "LM02;"}))
        ' The repeat delay stays as it starts.
        Dim selected = f.VoiceSelector.Value
        f.VoiceSelector.Value = 2
        mark = Rig.Mark()
        f.RepeatVoiceKeyerButton.PerformClick()
        Assert.That(f.DvMem1Button.Enabled Or f.VoiceSelector.Enabled, [Is].False)
        ' The stand-in plays a message for 3 s; a second after its end the keyer plays it again.
        Dim till = Date.Now.AddSeconds(10)
        Do While Sent(mark).Count(Function(c) c = "PB02;") < 2 And Date.Now < till
            Rig.Pump(100)
        Loop
        f.AbortRepeatButton.PerformClick()
        Rig.Pump(200)
        f.VoiceSelector.Value = selected
        Dim plays = Sent(mark).Where(Function(c) c <> "PB0;" And c.StartsWith("PB")).ToArray()
        Assert.That(plays, [Is].EqualTo({"PB02;", "PB02;", "PB02;"}))
        Assert.That(f.DvMem1Button.Enabled And f.VoiceSelector.Enabled And Not f.RepeatVoiceKeyerButton.Checked)
    End Sub

    Private Declare Function XOpenDisplay Lib "libX11.so.6" (name As IntPtr) As IntPtr
    Private Declare Function XKeysymToKeycode Lib "libX11.so.6" (display As IntPtr, keysym As ULong) As Byte
    Private Declare Function XFlush Lib "libX11.so.6" (display As IntPtr) As Integer
    Private Declare Function XCloseDisplay Lib "libX11.so.6" (display As IntPtr) As Integer
    Private Declare Function XTestFakeKeyEvent Lib "libXtst.so.6" (display As IntPtr, keycode As UInteger, isPress As Boolean, delay As ULong) As Integer

    ''' <summary>Presses and releases the key (an X keysym) with the modifier keys held, on the test's own X connection.</summary>
    Private Shared Sub Press(ParamArray keysyms() As ULong)
        Dim d = XOpenDisplay(IntPtr.Zero)
        For Each k In keysyms
            XTestFakeKeyEvent(d, XKeysymToKeycode(d, k), True, 0)
        Next
        For Each k In keysyms.Reverse()
            XTestFakeKeyEvent(d, XKeysymToKeycode(d, k), False, 0)
        Next
        XFlush(d)
        XCloseDisplay(d)
        Rig.Pump(300)
    End Sub

    <Test>
    Public Sub RegisteredHotkeysRunTheirActions()
        Const Ctrl As ULong = &HFFE3, Alt As ULong = &HFFE9
        Dim f = Rig.Form
        Rig.ShowTab(f.HotKeysTabPage)
        Dim enabled = f.EnableHotKeyAssign.Checked
        f.EnableHotKeyAssign.Checked = True
        f.VK20.SelectedIndex = 13 ' M: MOX on/off
        f.M20C.Checked = True
        f.VK12.SelectedIndex = 12 ' L: LSB
        f.M12A.Checked = True
        f.SysHotKeysReg.PerformClick()
        Try
            Press(Ctrl, AscW("M"))
            Assert.That(f.MoxRadioButton.Checked And Rig.Radio("TX") = "1")
            Press(Alt, AscW("L"))
            Assert.That(Rig.Radio("MD0"), [Is].EqualTo("1"))
            ' An exit the user answers No to keeps the keys.
            Dim confirm = f.ConfirmExit.Checked
            f.ConfirmExit.Checked = True
            Rig.Answer(DialogResult.No)
            f.Close()
            f.ConfirmExit.Checked = confirm
            Press(Ctrl, AscW("M"))
            Assert.That(f.MoxRadioButton.Checked Or Rig.Radio("TX") <> "0", [Is].False)
        Finally
            f.VK20.SelectedIndex = 0 : f.M20C.Checked = False
            f.VK12.SelectedIndex = 0 : f.M12A.Checked = False
            f.SysHotKeysReg.PerformClick()
            f.EnableHotKeyAssign.Checked = enabled
            zenmeFen.MainForm.UnregisterHotKey(f.Handle, 20)
            zenmeFen.MainForm.UnregisterHotKey(f.Handle, 12)
            AtRadio("MD02")
        End Try
        ' Released keys do nothing.
        Press(Ctrl, AscW("M"))
        Assert.That(f.MoxRadioButton.Checked, [Is].False)
    End Sub

    <Test>
    Public Sub SavedHotkeysAreRegisteredAtLoad()
        Dim keys = zenmeFen.My.MySettings.Default.VirtualKeysSet
        ' Slot 20 (MOX) on M, as the hotkey page saved it; the modifiers are not saved, so M alone.
        zenmeFen.My.MySettings.Default.VirtualKeysSet = "MC" & String.Concat(Enumerable.Repeat(",0", 19)) & ",13"
        Try
            MenuListTests.WithRadio("FT 2000", Sub(f)
                                                   Try
                                                       Press(AscW("M"))
                                                       Assert.That(f.MoxRadioButton.Checked)
                                                       Press(AscW("M"))
                                                       Assert.That(f.MoxRadioButton.Checked, [Is].False)
                                                   Finally
                                                       zenmeFen.MainForm.UnregisterHotKey(f.Handle, 20)
                                                   End Try
                                               End Sub)
        Finally
            zenmeFen.My.MySettings.Default.VirtualKeysSet = keys
        End Try
    End Sub

    <Test>
    Public Sub EmailedPresetsGoToTheOutboxAsAnAttachment()
        Dim outbox = Environment.GetEnvironmentVariable("ZENMEFEN_OUTBOX")
        Dim before = If(Directory.Exists(outbox), Directory.GetFiles(outbox), {})
        Dim name = "ZenmeFen FT 2000 EQ from " & Environment.GetEnvironmentVariable("USERNAME") & ".txt"
        Rig.ShowTab(Rig.Form.UtilityTabPage)
        Rig.Form.EmailButton.PerformClick()
        Dim till = Date.Now.AddSeconds(10)
        Do Until (Directory.Exists(outbox) AndAlso Directory.GetFiles(outbox).Length > before.Length) Or Date.Now > till
            Rig.Pump(100)
        Loop
        Rig.Pump(200)
        Dim mail = File.ReadAllText(Directory.GetFiles(outbox).Except(before).Single())
        Assert.That(mail, Does.Contain("Subject: ZenmeFen equalizer preset").And.Contain("The file is named " & name))
        Dim part = Text.RegularExpressions.Regex.Match(mail, "filename=""([^""]*)""\r\nContent-Transfer-Encoding: base64\r\n\r\n([^-]*)")
        Assert.That(part.Groups(1).Value, [Is].EqualTo(name))
        ' The 40 presets as the EQ export writes them: a header and one row of 22 numbers and a name each.
        Dim rows = Text.Encoding.UTF8.GetString(Convert.FromBase64String(part.Groups(2).Value)).Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
        Assert.That(rows(0), Does.StartWith("#ZenmeFen 40,FreqL,FreqM,FreqH,GainL"))
        Assert.That(rows.Skip(1).Select(Function(r) r.Split(","c).Length), [Is].EqualTo(Enumerable.Repeat(23, 40)))
        ' The attachment is not left in the log folder.
        Assert.That(File.Exists(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "Station_Operator", "ZenmeFen_Log", name)), [Is].False)
    End Sub

    <Test>
    Public Sub UploadedProfileIsListedAndApplies()
        Dim f = Rig.Form, name = "T5 +" & Date.Now.Ticks, gain = Rig.Radio("MG")
        Rig.ShowTab(f.FT2KcomTabPage)
        Rig.Answer(DialogResult.Yes)
        f.InternetAccess.PerformClick()
        Assert.That(f.CheckInternetLabel.Text, [Is].EqualTo("Server pinged successfully."), String.Join(vbLf, Rig.Said))
        Assert.That(f.MicToFt2kGroup.Enabled And f.WebMicListGroup.Enabled)
        Assert.That(Rig.Opened(Sub() f.OpenFT2Kweb.PerformClick()), [Is].EqualTo("http://www.radio-users.example"))
        Assert.That(f.Visible)
        Try
            ' Upload the radio's own setting under a new name; its plus sign is sent as a plus.
            f.RtxMemCheck.Checked = True
            f.FormCallsign.Text = "XX0XX"
            f.FormSettingName.Text = name
            Dim percent = Int(f.MicGainCursor.Value / f.MicGainCursor.Maximum * 100)
            Rig.Said.Clear()
            f.WebExportButton.PerformClick()
            Assert.That(Rig.Said, Has.Some.StartsWith("You have exported your Microphone EQ settings succesfully"))
            ' Another user's profile with its first EQ gain at -3 dB.
            Using web As New Net.WebClient()
                web.UploadValues("http://www.micshare.example/insertmic.php", New Specialized.NameValueCollection From {{"Setting_Name", name & "-3"}, {"Menu_126_EQ1LV", "-3"}})
            End Using
            Dim download = CType(Rig.Field(f.WebDownList, "Face"), Button)
            download.PerformClick()
            Dim row = f.WebMicSettingGrid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells(2).Value) = name)
            Assert.That({row.Cells(1).Value, row.Cells(27).Value}, [Is].EqualTo({"XX0XX", CStr(percent)}))
            Assert.That(f.WebMicSettingGrid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells(2).Value) = name & "-3").Cells(9).Value, [Is].EqualTo("-3"))
            ' With the site down the error is shown, and the list comes back to be downloaded again.
            Dim site = Process.GetProcessById(CInt(File.ReadAllText(Path.Combine(Environment.GetEnvironmentVariable("ZENMEFEN_WEB_DATA"), "server.pid"))))
            site.Kill()
            site.WaitForExit()
            Rig.Said.Clear()
            Try
                download.PerformClick()
            Finally
                Process.Start("sh", "stubs/web/web.sh start").WaitForExit()
            End Try
            Assert.That(Rig.Said, Has.Some.StartsWith("Error reading the mic list"))
            Assert.That(f.WebMicSettingGrid.Enabled And f.LoadWebSettingConfirm.Visible And f.WebMicListGroup.ValuesPrimary.Description = "")
            ' Apply it after the radio's mic gain was turned: the shared percentage comes back.
            AtRadio("MG200")
            f.WebMicSettingGrid.CurrentCell = row.Cells(0)
            Rig.Answer(DialogResult.Yes)
            GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f.WebMicSettingGrid, {New DataGridViewCellEventArgs(0, row.Index)})
            Assert.That(Rig.Radio("MG"), [Is].EqualTo(Int(percent * 2.55).ToString("000")))
            Assert.That(f.A_TabControl.SelectedTab, [Is].SameAs(f.TxTabPage))
        Finally
            AtRadio("MG" & gain)
            Rig.ShowTab(f.FT2KcomTabPage)
            Rig.Answer(DialogResult.Yes)
            f.InternetAccess.PerformClick()
        End Try
        Assert.That(f.MicToFt2kGroup.Enabled Or f.WebMicListGroup.Enabled, [Is].False)
    End Sub
End Class
