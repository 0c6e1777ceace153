''' <summary>CAT terminal, timed tune carrier, rotator, clock.</summary>
Public Class ToolTests
    <TearDown>
    Public Sub PutBack()
        Rig.ShowTab(Rig.Form.DialTabPage)
        ' Runs after each test, putting the radio back to receive, 14.250 MHz, MD02 and PC100 so
        ' that later tests find the same state.
        DialTests.AtRadio("TX0", "FA14250000", "MD02", "PC100")
    End Sub

    <Test>
    Public Sub CatTerminalSendsTypedCommandsAndPresets()
        Dim f = Rig.Form
        Rig.ShowTab(f.TermTabPage)
        DialTests.Click(f.EnableCatTerminalButton)
        ' Typed in lower case without ";", yet it is sent as "FA;", as the transcript checked
        ' below shows.
        f.TxTextBox.Text = "fa"
        DialTests.Key(f.TxTextBox, Keys.Enter)
        Assert.That(f.TxTextBox.Text, [Is].Empty)
        f.PresetTextBox.Text = "id"
        DialTests.Click(f.SaveButton2)
        f.PresetTextBox.Text = "fa07100000"
        DialTests.Click(f.SaveButton3)
        DialTests.Click(f.SendButton2)
        DialTests.Click(f.SendButton3)
        ' The transcript pairs each command with its answer; the set command FA07100000; draws
        ' none and is logged as "no answer".
        Assert.That(f.RxTextBox.Text, Does.EndWith(String.Join(vbNewLine, {"FA;", "FA14250000", "ID;", "ID0251", "FA07100000;", "no answer", ""})))
        Assert.That(Rig.Radio("FA"), [Is].EqualTo("07100000"))
        Rig.ShowTab(f.DialTabPage)
        ' Leaving the tab switches the terminal off, so it has to be enabled again on each visit.
        Assert.That(f.EnableCatTerminalButton.Checked Or f.CatTerminaGroupBox.Enabled, [Is].False)
        ' It switches on again at the next visit.
        Rig.ShowTab(f.TermTabPage)
        DialTests.Click(f.EnableCatTerminalButton)
        Assert.That(f.EnableCatTerminalButton.Checked And f.CatTerminaGroupBox.Enabled)
    End Sub

    <Test>
    Public Sub TuneKeysACarrierForTheChosenTime()
        Dim f = Rig.Form
        ' The drop menu's choice: 50 % power (the 5 s time stays chosen).
        f.KryptonContextMenuRadioButton1.Checked = False
        f.KryptonContextMenuRadioButton2.Checked = True
        DialTests.AtRadio("FA07012000", "MD01")
        DialTests.Click(f.SpecialTune)
        ' While keyed, FA stays at the frequency set above and the button offers Abort.
        Assert.That({Rig.Radio("TX"), Rig.Radio("MD0"), Rig.Radio("PC"), Rig.Radio("FA"), f.SpecialTune.Text}, [Is].EqualTo({"1", "3", "127", "07012000", "Abort"}))
        ' 5.3 s is just past the 5 s tune time, after which MD0 and PC return to the values held
        ' before the tune.
        Rig.Pump(5300)
        Assert.That({Rig.Radio("TX"), Rig.Radio("MD0"), Rig.Radio("PC"), f.SpecialTune.Text}, [Is].EqualTo({"0", "1", "100", "Tune"}))
        ' A second press during the carrier aborts it early and restores the same state.
        DialTests.Click(f.SpecialTune)
        Assert.That(Rig.Radio("TX"), [Is].EqualTo("1"))
        DialTests.Click(f.SpecialTune)
        Assert.That({Rig.Radio("TX"), Rig.Radio("MD0"), Rig.Radio("PC"), f.SpecialTune.Text}, [Is].EqualTo({"0", "1", "100", "Tune"}))
        f.KryptonContextMenuRadioButton2.Checked = False
        f.KryptonContextMenuRadioButton1.Checked = True
    End Sub

    <Test>
    Public Sub RotatorTurnsStoresAndGoesTo()
        Dim f = Rig.Form
        Rig.ShowTab(f.UtilityTabPage)
        f.RotOnOff.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Unchecked
        DialTests.Click(f.RotLeft)
        Rig.Pump(800)
        DialTests.Click(f.RotOff)
        Rig.Pump(1100)
        ' Characters 1 to 3 of the RO answer parse as the angle: for example, "0045" gives 45.
        Dim a = CInt(Rig.Radio("RO").Substring(1, 3))
        Assert.That(Rig.Radio("RO")(0) = "0"c And a > 0 And f.RotatorAngle.Value = a)
        f.RotMemName.Text = "Home"
        DialTests.Click(f.StoreRotPos)
        DialTests.Click(f.MemDispTxt)
        Assert.That(f.RotMem1.Text, [Is].EqualTo("Home"))
        DialTests.Click(f.MemDispNum)
        Assert.That(f.RotMem1.Text, [Is].EqualTo(CStr(a)))
        ' The go-to runs with Off still checked from the manual stop, and turns until it arrives.
        f.GotoDegrees.Text = CStr(a + 8)
        DialTests.Click(f.RotGoDegrees)
        ' Waits up to 40 × 200 ms, stopping as soon as the position timer ends.
        For i = 1 To 40
            Rig.Pump(200)
            If Not f.TimerToPosition.Enabled Then Exit For
        Next
        Dim ro = Rig.Radio("RO")
        Assert.That(ro(0), [Is].EqualTo("0"c))
        ' Arrival may fall up to 5 degrees short of the target.
        Assert.That(CInt(ro.Substring(1, 3)), [Is].InRange(a + 3, a + 8))
        Assert.That(f.TimerRot.Enabled)
        Rig.Pump(1100)
        Assert.That(f.RotatorAngle.Value, [Is].EqualTo(CInt(ro.Substring(1, 3))))
        ' Abort during a go-to stops the turn, and the gauge follows the rotator again.
        f.GotoDegrees.Text = CStr((a + 180) Mod 360)
        DialTests.Click(f.RotGoDegrees)
        Rig.Pump(600)
        DialTests.Click(f.RotAbort)
        Rig.Pump(1100)
        ro = Rig.Radio("RO")
        Assert.That(ro(0), [Is].EqualTo("0"c))
        Assert.That(f.RotatorAngle.Value, [Is].EqualTo(CInt(ro.Substring(1, 3))))
        f.RotOnOff.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked
    End Sub

    <Test>
    Public Sub ClockTabShowsUtc()
        Dim f = Rig.Form
        Rig.ShowTab(f.UtilityTabPage)
        Dim shown = f.AnalogClock1.Time
        Rig.Pump(1100)
        ' After 1.1 s the clock must be within 2 s of UTC and later than the time read before.
        Assert.That(f.AnalogClock1.Time, [Is].EqualTo(Date.UtcNow).Within(2).Seconds.And.GreaterThan(shown))
        ' The date label is compared with today's local date, formatted the same way CStr formats
        ' it.
        Assert.That(f.CurrentDateLabel.Text, [Is].EqualTo(CStr(Date.Today)))
    End Sub
End Class
