Imports System.IO
Imports System.IO.Ports

''' <summary>Power on, exit and power down, rig model, serial options, connection log, each on a second
''' program window (as a user starting the program again); the shared form lets the radio's port go meanwhile.</summary>
Public Class ConnectionTests
    <Test>
    Public Sub PowerButtonSwitchesTheRadioOn()
        Dim mark = Rig.Mark()
        OnSecondForm(False, Nothing, Sub(f) f.PowerButton.PerformClick(), "PS0")
        Assert.That(Rig.Sent(mark), [Is].EqualTo({"PS0;" & vbTab, "AI0;" & vbTab, "PS1;" & vbTab, "PS;" & vbTab & "PS1;"}))
    End Sub

    ''' <summary>The window's close box; OffButton and ExitButton2 run the same steps but end with End.</summary>
    <Test>
    Public Sub ExitAsksThenReloadsTheMenusAndPowersDown()
        Dim said = Rig.Said.Count
        OnSecondForm(True,
            Sub(f)
                f.SafeSettingCheckBox.Checked = True
                f.PowerDownCheckBox.Checked = True
            End Sub,
            Sub(f)
                f.ConfirmExit.Checked = True
                Port(f).WriteLine("EX0052500")
                Rig.Answer(DialogResult.No)
                f.Close()
                Rig.Pump(200)
                Assert.That(f.Visible And Rig.Radio("EX005") = "2500")
                Rig.Answer(DialogResult.Yes, DialogResult.Yes)
                f.Close()
                Assert.That(f.IsDisposed)
            End Sub)
        Assert.That(Rig.Said.Skip(said), Has.Some.EqualTo("Are you sure ?") And Has.Some.StartsWith("Warning : Safe Setting stored"))
        Assert.That(Rig.Radio("EX005") & Rig.Radio("PS"), [Is].EqualTo("2000" & "0"))
        Send("PS1")
    End Sub

    ''' <summary>The list keeps the choice in memory; Next model saves it (from FT 950 on to FT 2000, so that no
    ''' other program start on this machine reads another model meanwhile).</summary>
    <Test>
    Public Sub RigModelSetsItsCatMenusAndScreen()
        Using f As New zenmeFen.MainForm()
            f.Show()
            Rig.Pump(200)
            f.RtxList.SelectedIndex = 5
            Assert.That(f.MicEqTitleLabel.Text, [Is].EqualTo("Master Commander for FT 9000"))
            Assert.That(f.FT9000Picture.Visible And Not f.FT2000Picture.Visible And f.AntButton4.Enabled)
            Assert.That(Rig.Field(f, "CatCwMem1Type"), [Is].EqualTo("EX026"))
            f.RtxList.SelectedIndex = 4
            Assert.That(f.PepLabel.Visible And f.FT2000DPicture.Visible And f.HandshakeOnRadioButton.Text.Contains("menu 30"))
            Assert.That(Rig.Field(f, "CatCwMem1Type"), [Is].EqualTo("EX021"))
            f.RtxList.SelectedIndex = 0
            Assert.That(f.B_0003000.Enabled Or f.AntButton4.Enabled Or f.PepLabel.Visible, [Is].False)
            Assert.That(Settings.Rtx_preset & Rig.Field(f, "CatCwMem1Type"), [Is].EqualTo("FT 950" & "EX019"))
            f.ChangeRtxButton.PerformClick()
            Assert.That(f.MicEqTitleLabel.Text, [Is].EqualTo("Master Commander for FT 2000"))
            Assert.That(f.FT2000Picture.Visible And f.B_0003000.Enabled And Not f.FT950Picture.Visible)
            Assert.That(Rig.Field(f, "CatCwMem1Type"), [Is].EqualTo("EX020"))
        End Using
        Assert.That(Settings.Rtx_preset, [Is].EqualTo("FT 2000"))
    End Sub

    <Test>
    Public Sub SerialOptionsAreAppliedAtConnectAndKept()
        Dim said = Rig.Said.Count
        OnSecondForm(True,
            Sub(f)
                f.HandshakeOnRadioButton.Checked = True
                Assert.That(f.RtsAlwaysOnCheckBox.Enabled Or f.DtrAlwaysOnCheckBox.Enabled, [Is].False)
                f.HandshakeOffRadioButton.Checked = True
                f.RtsAlwaysOnCheckBox.Checked = True
                f.DtrAlwaysOnCheckBox.Checked = True
                f.SafeSettingCheckBox.Checked = True
                f.PowerDownCheckBox.Checked = True
                Assert.That(Settings.SafeSettingPreset And Settings.PowerDownPreset)
                f.SafeSettingCheckBox.Checked = False
                f.BaudRateListBox.SelectedIndex = 1
                Assert.That(f.SafeSettingGroupBox.Enabled Or Settings.SafeSettingPreset, [Is].False)
            End Sub,
            Sub(f)
                Assert.That(Rig.Said.Skip(said), Has.Some.Contains("your selected baud rate is 9600"))
                Assert.That(Port(f).RtsEnable And Port(f).DtrEnable And Port(f).Handshake = Handshake.None)
                Assert.That(f.LogRichTextBox.Text, Does.Contain("Set RTS forced on").And.Contain("Set DTR forced on"))
                Using g As New zenmeFen.MainForm()
                    g.Show()
                    Assert.That(g.BaudRateListBox.SelectedItem, [Is].EqualTo("9600"))
                    Assert.That(g.RtsAlwaysOnCheckBox.Checked And g.DtrAlwaysOnCheckBox.Checked And g.PowerDownCheckBox.Checked And Not g.SafeSettingCheckBox.Checked)
                End Using
            End Sub)
    End Sub

    <Test>
    Public Sub ConnectWritesTheLogAndViewLogOpensIt()
        Dim log = File.ReadAllText(Rig.Opened(Sub() OnSecondForm(True, Nothing,
            Sub(f)
                f.A_TabControl.SelectedTab = f.UtilityTabPage
                f.ViewLogButton.PerformClick()
            End Sub)))
        Assert.That(log, Does.Contain("Port Name   : " & Environment.GetEnvironmentVariable("RADIO_PORT")))
        Assert.That(log, Does.Contain("Is Open     : True").And.Contain("Com Port opened").And.Contain("Application running."))
    End Sub

    Private Shared ReadOnly Property Settings As zenmeFen.My.MySettings
        Get
            Return zenmeFen.My.MySettings.Default
        End Get
    End Property

    Private Shared Function Port(f As zenmeFen.MainForm) As SerialPort
        Return CType(Rig.Field(f, "RS232"), SerialPort)
    End Function

    ''' <summary>Sends the commands on the shared form's port, then waits until the radio has handled them.</summary>
    Private Shared Sub Send(ParamArray commands() As String)
        For Each c In commands.Concat({"ID"})
            Port(Rig.Form).WriteLine(c)
        Next
        Do Until Port(Rig.Form).ReadLine().StartsWith("ID")
        Loop
    End Sub

    Private Shared Function RunningTimers(f As zenmeFen.MainForm) As List(Of Timer)
        Return CType(Rig.Field(f, "components"), ComponentModel.IContainer).Components.OfType(Of Timer)().Where(Function(t) t.Enabled).ToList()
    End Function

    ''' <summary>Starts a second program window on the radio's port (set up, then connected if asked), runs the
    ''' user's steps on it and closes it. Meanwhile the shared form's timers are off and its port closed (after
    ''' sending the command first, if given); the port and rig settings the window saves are put back after.</summary>
    Private Shared Sub OnSecondForm(connect As Boolean, setup As Action(Of zenmeFen.MainForm), steps As Action(Of zenmeFen.MainForm), Optional first As String = Nothing)
        Dim kept = {"ComPreset", "SpeedPreset", "HandShake_preset", "RTS_preset", "DTR_preset", "SafeSettingPreset", "PowerDownPreset"}.ToDictionary(Function(k) k, Function(k) Settings(k))
        Dim timers = RunningTimers(Rig.Form)
        timers.ForEach(Sub(t) t.Enabled = False)
        If first IsNot Nothing Then Port(Rig.Form).WriteLine(first)
        Port(Rig.Form).Close()
        Dim f As New zenmeFen.MainForm()
        Try
            f.Show()
            Rig.Pump(200)
            f.ComPortListBox.SelectedItem = Environment.GetEnvironmentVariable("RADIO_PORT")
            If setup IsNot Nothing Then setup(f)
            If connect Then f.A_Connect.PerformClick()
            Rig.Pump(200)
            steps(f)
        Finally
            If Not f.IsDisposed Then
                RunningTimers(f).ForEach(Sub(t) t.Enabled = False)
                Port(f).Close()
                f.Dispose()
            End If
            For Each k In kept.Keys
                Settings(k) = kept(k)
            Next
            Settings.Save()
            Port(Rig.Form).Open()
            timers.ForEach(Sub(t) t.Enabled = True)
        End Try
    End Sub
End Class
