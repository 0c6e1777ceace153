Imports System.Reflection

''' <summary>Dial tab poll, frequency entry, mode, VFO and memory controls.</summary>
Public Class DialTests
    ''' <summary>Changes the radio at its own front panel (commands straight down the program's port).</summary>
    Friend Shared Sub AtRadio(ParamArray cmds() As String)
        ' These are the program's own serial port, so the commands share the line with the
        ' program's poll.
        Dim port = CType(Rig.Field(Rig.Form, "RS232"), IO.Ports.SerialPort)
        For Each c In cmds
            port.WriteLine(c)
        Next
        ' 150 ms of message pumping lets the form's timers and handlers run before the caller
        ' checks anything.
        Rig.Pump(150)
    End Sub

    ''' <summary>A user's click: the control takes the focus, then is clicked.</summary>
    Friend Shared Sub Click(b As Control)
        b.Focus()
        ' The cast to Object makes PerformClick a late-bound call, so any control type that has
        ' such a method can be passed.
        CType(b, Object).PerformClick()
        Rig.Pump(150)
    End Sub

    ''' <summary>A key pressed on a control, delivered as the message loop does (preview, then the window).</summary>
    Friend Shared Sub Key(c As Control, k As Keys)
        c.Focus()
        ' &H100 is the Windows WM_KEYDOWN message; its wParam carries the key code.
        Dim m = Message.Create(c.Handle, &H100, New IntPtr(k), IntPtr.Zero)
        ' The control's preprocessing runs first, as in a message loop. WndProc gets the message
        ' only when preprocessing did not consume it.
        If c.PreProcessControlMessage(m) <> PreProcessControlState.MessageProcessed Then
            Raise(c, "WndProc", m)
        End If
    End Sub

    ''' <summary>Raises a protected event method of a control (OnMouseDown, ...), as the window system does.</summary>
    Friend Shared Sub Raise(c As Control, name As String, e As Object)
        ' The method is looked up on Control as a non-public instance method and invoked with e as
        ' its one argument.
        GetType(Control).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {e})
        Rig.Pump(150)
    End Sub

    ''' <summary>The commands the program sent since the mark, without the dial tab's poll.</summary>
    Friend Shared Function Sets(mark As Integer) As String
        ' For example, the poll's "FA;<TAB>FA14250000;" gives "FA" and is dropped, while a set
        ' "FA14175000;" gives "FA14175000" and is kept. The result is the kept commands joined by
        ' spaces.
        Return String.Join(" ", Rig.Sent(mark).Select(Function(l) l.Split(";"c)(0)).Where(Function(c) Not {"FA", "FB", "MD0", "TX", "RM1", "AG0", "AG1"}.Contains(c)))
    End Function

    <TearDown>
    Public Sub PutBack()
        Rig.ShowTab(Rig.Form.DialTabPage)
        ' Returns the radio to the state every test starts from: receiving, VFO A at 14.250 MHz
        ' mode 2, VFO B at 7.050 MHz mode 1, PC100. Later asserts, such as FB "07050000", depend
        ' on this.
        AtRadio("TX0", "FA14250000", "MD02", "FB07050000", "MD11", "PC100")
    End Sub

    <Test>
    Public Sub DialTabFollowsTheRadio()
        Dim f = Rig.Form
        AtRadio("FA07030500", "MD03", "FB21200000")
        ' Gives the dial poll time to read the new values.
        Rig.Pump(400)
        ' "07030500" is shown as "07.030.50": two digits, three digits, then the last two,
        ' separated by dots.
        Assert.That({f.MainVfoDisplay.Text, f.SubVfoDisplay.Text}, [Is].EqualTo({"07.030.50", "21.200.00"}))
        Assert.That(f.Cw1Button.Checked And Not f.DialPTTbutton.Checked)
        ' The coarse slider runs from 7000 to 7200 and stands at 7030, the frequency's kHz. The
        ' fine slider holds the last two display digits, 50.
        Assert.That({f.TuneTrackBar.Minimum, f.TuneTrackBar.Value, f.TuneTrackBar.Maximum, f.TuningTrackBar.Value}, [Is].EqualTo({7000, 7030, 7200, 50}))
        Assert.That(f.DialSmeter.Level, [Is].InRange(1, 255))
        AtRadio("TX1")
        Rig.Pump(400)
        ' While transmitting, the S-meter stands at 100 and the main display turns blue-violet.
        Assert.That(f.DialPTTbutton.Checked And f.DialSmeter.Level = 100 And f.MainVfoDisplay.ForeColor = Color.BlueViolet)
    End Sub

    <Test>
    Public Sub KeypadEntryTunesVfoA()
        Dim f = Rig.Form
        ' Makes VFO A the target of the keypad entry.
        Click(f.DialButtonA)
        For Each b In {f.DialButton0, f.DialButton7, f.DialButton0, f.DialButton7, f.DialButton4, f.DialButtonEnt}
            Click(b)
        Next
        ' The digits 0707 4 fill the entry "0707400", read as 07.074.00 MHz, so FA becomes
        ' "07074000".
        Assert.That(Rig.Radio("FA"), [Is].EqualTo("07074000"))
        Assert.That(f.DialFreqMaskedTextBox.Text, [Is].EqualTo("0707400"))
        Rig.Pump(300)
        Assert.That(f.MainVfoDisplay.Text, [Is].EqualTo("07.074.00"))
        ' The shown entry is a full one: the next digit starts a new entry.
        Click(f.DialButton1)
        Assert.That(f.DialFreqMaskedTextBox.Text, [Is].EqualTo("1"))
        Click(f.DialButtonClr)
    End Sub

    <Test>
    Public Sub KeypadRefusesAbove52MHzAndTargetsVfoB()
        Dim f = Rig.Form
        Click(f.DialButtonB)
        For Each b In {f.DialButtonClr, f.DialButton7, f.DialButton0, f.DialButtonEnt}
            Click(b)
        Next
        ' "70" reads as 70 MHz, which is over the limit. The entry is cleared and FB keeps
        ' "07050000".
        Assert.That(f.DialFreqMaskedTextBox.Text, [Is].Empty)
        Assert.That(Rig.Radio("FB"), [Is].EqualTo("07050000"))
        ' Seven digits are a full entry; the eighth press starts a new one.
        For Each b In {f.DialButton9, f.DialButton2, f.DialButton1, f.DialButton0, f.DialButton7, f.DialButton4, f.DialButton5,
                       f.DialButton2, f.DialButton1, f.DialButton0, f.DialButton7, f.DialButton4, f.DialButton5, f.DialButton5,
                       f.DialButtonBkspc, f.DialButton0, f.DialButtonEnt}
            Click(b)
        Next
        ' 9210745 fills the seven digits, and the next "2" starts a new entry. The presses 1 0 7 4
        ' 5 5 give "2107455", backspace gives "210745", and 0 gives "2107450", so FB becomes
        ' "21074500".
        Assert.That(Rig.Radio("FB"), [Is].EqualTo("21074500"))
        For Each b In {f.DialButton5, f.DialButton3, f.DialButton0, f.DialButton0, f.DialButton0, f.DialButton0, f.DialButton0, f.DialButtonEnt}
            Click(b)
        Next
        ' "5300000" is 53 MHz and is refused. The expected value is an empty entry box followed by
        ' FB's unchanged value.
        Assert.That(f.DialFreqMaskedTextBox.Text & Rig.Radio("FB"), [Is].EqualTo("21074500"))
        ' Entries aimed at VFO B leave VFO A alone.
        Assert.That(Rig.Radio("FA"), [Is].EqualTo("14250000"))
        Click(f.DialButtonA)
    End Sub

    <Test>
    Public Sub StepButtonsKeysAndHeldRepeat()
        Dim f = Rig.Form
        Click(f.PlusButton5)
        ' This button adds 1 kHz: 14250000 becomes 14251000.
        Assert.That(Rig.Radio("FA"), [Is].EqualTo("14251000"))
        f.QsyIncDec.SelectedIndex = 1
        Key(f.PlusButton5, Keys.Add)
        Key(f.PlusButton5, Keys.PageDown)
        ' With the second QsyIncDec choice, the two keys together take FA from 14251000 to
        ' 14250010.
        Assert.That(Rig.Radio("FA"), [Is].EqualTo("14250010"))
        f.MinusButton6.Focus()
        Raise(f.MinusButton6, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        ' The button is held for a second so that the repeat can run.
        Rig.Pump(1000)
        Raise(f.MinusButton6, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Dim held = Rig.Radio("FA")
        ' The drop must be a whole number of 100 Hz steps and at least 200 Hz, since 14250010 -
        ' 14249810 = 200.
        Assert.That((14250010 - CInt(held)) Mod 100 = 0 And CInt(held) <= 14249810)
        Rig.Pump(400)
        ' No more change 400 ms after release, so the repeat stops with the mouse-up.
        Assert.That(Rig.Radio("FA"), [Is].EqualTo(held))
    End Sub

    <Test>
    Public Sub SlidersAndWheelTuneTheCheckedVfo()
        Dim f = Rig.Form
        Click(f.VfoAsliderButton)
        Rig.Pump(300)
        Dim m = Rig.Mark()
        ' The click lands halfway along the track, inside a 6-pixel margin at each end. On 20 m
        ' that is the band's middle, 14175 kHz, the first command expected below.
        Raise(f.TuneTrackBar, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 6 + (f.TuneTrackBar.Width - 12) \ 2, 10, 0))
        Raise(f.TuneTrackBar, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Raise(f.TuningTrackBar, "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 5, 5, 120))
        ' A wheel delta of ±120 is one notch each way. The expected commands are FA14175010 and
        ' then FA14174980.
        Raise(f.TuningTrackBar, "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 5, 5, -120))
        Assert.That(Sets(m), [Is].EqualTo("FA14175000 FA14175010 FA14174980"))
        Click(f.VfoAsliderButton)
    End Sub

    <Test>
    Public Sub BandButtonsAndBroadcastPresets()
        Dim f = Rig.Form
        Click(f.BandSelButton3)
        Assert.That(Rig.Radio("FA"), [Is].EqualTo("07050000"))
        Click(f.BandSelButton5)
        Assert.That(Rig.Radio("FA"), [Is].EqualTo("14250000"))
        Click(f.AmSwlButton)
        f.AmSwlComboBox.SelectedIndex = 7
        Rig.Pump(150)
        ' Broadcast preset 7 sets FA "07200000" and mode "5".
        Assert.That(Rig.Radio("FA") & Rig.Radio("MD0"), [Is].EqualTo("072000005"))
        ' 75 m lies above the 80 m band's end (3800 kHz): the coarse slider stays at that end and the poll goes on.
        f.AmSwlComboBox.SelectedIndex = 4
        Rig.Pump(600)
        ' FA and the display follow the preset, while the coarse slider stops at its 3800 maximum.
        Assert.That({Rig.Radio("FA"), f.MainVfoDisplay.Text, f.TuneTrackBar.Value}, [Is].EqualTo({"03900000", "03.900.00", 3800}))
        Assert.That(f.TimerDial.Enabled)
        Click(f.AmSwlButton)
    End Sub

    <Test>
    Public Sub ModeButtonsFastAndLock()
        Dim f = Rig.Form
        Click(f.FmnButton)
        Assert.That(Rig.Radio("MD0"), [Is].EqualTo("B"))
        Click(f.LSBbutton)
        Assert.That(Rig.Radio("MD0"), [Is].EqualTo("1"))
        Click(f.FastButton)
        Click(f.LockButton)
        ' FAST and LOCK switch on with one click each and off with the next.
        Assert.That(Rig.Radio("FS") & Rig.Radio("LK"), [Is].EqualTo("11"))
        Click(f.FastButton)
        Click(f.LockButton)
        Assert.That(Rig.Radio("FS") & Rig.Radio("LK"), [Is].EqualTo("00"))
    End Sub

    <Test>
    Public Sub VfoCopySwapRoutingClarifierAndSplit()
        Dim f = Rig.Form
        AtRadio("FB18100000", "MD1C")
        Click(f.VfoBtoVfoAbutton)
        ' Copying B to A takes both frequency and mode: "18100000" and "C".
        Assert.That(Rig.Radio("FA") & Rig.Radio("MD0"), [Is].EqualTo("18100000C"))
        AtRadio("FA07000000", "MD01")
        Click(f.SwapVfoButton)
        ' The swap exchanges the two VFOs: A gets B's 18100000 C, and B gets A's 07000000 1.
        Assert.That(Rig.Radio("FA") & Rig.Radio("MD0") & Rig.Radio("FB") & Rig.Radio("MD1"), [Is].EqualTo("18100000C070000001"))
        Click(f.VfoAtoVfoBbutton)
        Assert.That(Rig.Radio("FB") & Rig.Radio("MD1"), [Is].EqualTo("18100000C"))
        Dim m = Rig.Mark()
        Click(f.VfoBTxButton)
        Click(f.VfoBRxButton)
        Click(f.RxClarButton)
        Click(f.ClarIncButton)
        f.ClarTrackBar.Value = 120
        ' The Right key moves the clarifier one step from 120, so CLAR reads "+0121".
        Raise(f.ClarTrackBar, "OnKeyDown", New KeyEventArgs(Keys.Right))
        Click(f.QuickSplitButton)
        Raise(f.TxWatchButton, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Raise(f.TxWatchButton, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        ' TX watch sends TS1 on mouse-down and TS0 on mouse-up.
        Assert.That(Sets(m), Does.StartWith("FT3 FR2 RT1 RU0001 IF RU0120 QS").And.EndsWith("TS1 TS0"))
        ' Quick split set VFO B 5 kHz above 18100000.
        Assert.That({Rig.Radio("CLAR"), f.ClarOffsetLabel.Text, Rig.Radio("FB")}, [Is].EqualTo({"+0121", "121 Hz", "18105000"}))
        Click(f.VfoATxButton)
        Click(f.VfoBRxButton)
        Click(f.RxClarButton)
        ' Undoes the routing and clarifier changes for later tests.
        Click(f.ClearClarButton)
    End Sub

    <Test>
    Public Sub MemoryPanelAndQuickMemories()
        Dim f = Rig.Form
        f.MemoryChannel.Value = 3
        Rig.Pump(200)
        Assert.That(f.MemFreqLabel.Text & " " & f.MemModeLabel.Text, [Is].EqualTo("29.600.00 Fm"))
        Click(f.MemCopyToAButton)
        ' Copying memory 3 to VFO A gives FA "29600000" and mode "4".
        Assert.That(Rig.Radio("FA") & Rig.Radio("MD0"), [Is].EqualTo("296000004"))
        AtRadio("FA07012000", "MD03")
        f.MemoryChannel.Value = 5
        Click(f.MemoryWriteButton)
        ' Moving to channel 4 and back makes the panel read channel 5 again, this time with the
        ' values just written.
        f.MemoryChannel.Value = 4
        f.MemoryChannel.Value = 5
        Rig.Pump(200)
        Assert.That(f.MemFreqLabel.Text & " " & f.MemModeLabel.Text, [Is].EqualTo("07.012.00 Cw"))
        Click(f.QSbutton)
        AtRadio("FA14250000", "MD02")
        Click(f.QRutton)
        ' Quick recall brings back the 07012000 CW state saved by quick store before the radio was
        ' moved.
        Assert.That(Rig.Radio("FA") & Rig.Radio("MD0"), [Is].EqualTo("070120003"))
        AtRadio("FA14250000")
        Click(f.MemoryReadButton)
        Click(f.VMbutton2)
        ' Memory mode on channel 005 sets FA to the channel's frequency: VM "1", MC "005", FA
        ' "07012000".
        Assert.That(Rig.Radio("VM") & Rig.Radio("MC") & Rig.Radio("FA"), [Is].EqualTo("100507012000"))
        Click(f.VMbutton1)
        Assert.That(Rig.Radio("VM"), [Is].EqualTo("0"))
        Rig.ShowTab(f.PanoramicTabPage)
        Click(f.OnFlyStoreButton1)
        AtRadio("FA14250000", "MD02")
        Click(f.OnFlyLoadButton1)
        Assert.That(Rig.Radio("FA") & Rig.Radio("MD0") & " " & f.LoadVfoLabel.Text, [Is].EqualTo("070120003 07.012.00"))
    End Sub

    <Test>
    Public Sub SixtyMeterAndCbChannels()
        Dim f = Rig.Form
        f.SixtyNumericUpDown.Value = 2
        Assert.That(f.SixtyFreqTextBox.Text, [Is].EqualTo("5167.5 kHz"))
        Click(f.SixtyEnableButton)
        ' Channel 2, 5167.5 kHz, is set as FA "05167500" with mode "2".
        Assert.That(Rig.Radio("FA") & Rig.Radio("MD0"), [Is].EqualTo("051675002"))
        Click(f.SixtyEnableButton)
        ' Switching 60 m off returns to the previous 14250000 mode 2.
        Assert.That(Rig.Radio("FA") & Rig.Radio("MD0"), [Is].EqualTo("142500002"))
        Click(f.AmCbButton)
        f.CbChannels.Value = 9
        Rig.Pump(150)
        Assert.That(Rig.Radio("FA"), [Is].EqualTo("26165000"))
        Click(f.Cb2)
        Click(f.CbVfoB)
        f.CbChannels.Value = 10
        Rig.Pump(150)
        ' With Cb2 and VFO B chosen, channel 10 goes to FB. FA still holds 27065000.
        Assert.That(Rig.Radio("FB") & " " & Rig.Radio("FA"), [Is].EqualTo("27075000 27065000"))
        Click(f.Cb0)
        Click(f.CbVfoA)
        ' Returns the CB controls to the state the test began with.
        Click(f.AmCbButton)
    End Sub
End Class
