Imports System.IO
Imports System.Reflection
Imports XComponent.SliderBar

''' <summary>RX tab, RX presets and contour.</summary>
Public Class RxTests
    ''' <summary>
    ''' RxSetup1 to RxSetup4 are the four preset strings the program keeps. The export test shows
    ''' that RxSetup1 holds preset A: its fields 1 to 3 carry the contour stored with A.
    ''' </summary>
    Private Shared ReadOnly Settings As zenmeFen.My.MySettings = zenmeFen.My.MySettings.Default
    ''' <summary>
    ''' Copies of the four preset strings, taken fresh before each test so that PutSettingsBack can
    ''' restore them whatever the test stored.
    ''' </summary>
    Private Kept As String()

    ''' <summary>Lets the form run (timers poll the radio) until the condition holds, at most 15 s.</summary>
    Private Shared Sub PumpUntil(condition As Func(Of Boolean))
        ' On timeout the loop simply ends, so the assertion that follows the call reports the
        ' failure.
        Dim till = Date.Now.AddSeconds(15)
        ' The condition is checked before each 100 ms pump, so a condition that already holds
        ' costs no pump at all.
        Do Until condition() OrElse Date.Now > till
            Rig.Pump(100)
        Loop
    End Sub

    ''' <summary>Moves a slider as the user does: the new value, then its Scroll event.</summary>
    Private Shared Sub Slide(bar As MACTrackBar, v As Integer)
        bar.Value = v
        ' Reads the private delegate behind the Scroll event and calls it with the bar as sender.
        ' This runs whatever handlers the form attached, exactly as a user's drag would. With no
        ' handler attached the delegate is Nothing and the call throws.
        CType(GetType(MACTrackBar).GetField("Scroll", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(bar), EventHandler)(bar, EventArgs.Empty)
    End Sub

    ''' <summary>Clicks a button as the user does, which first takes the focus.</summary>
    Private Shared Sub Press(ParamArray buttons() As Button)
        ' Buttons are pressed in the order given, so a call such as Press(DnfRadioButton,
        ' NbRadioButton) switches DNF on before NB.
        For Each b In buttons
            b.Focus()
            b.PerformClick()
        Next
    End Sub

    Private Shared Function Radio(ParamArray keys() As String) As String()
        ' Each key is read from the simulated radio in the order given, so the result compares
        ' position by position with an array of expected answers.
        Return keys.Select(Function(k) Rig.Radio(k)).ToArray()
    End Function

    ''' <summary>Sets the contour on the RX tab and stores it in a preset.</summary>
    Private Shared Sub StoreContour(store As Button, freq As Integer, gain As Integer, q As Integer)
        Dim f = Rig.Form
        ' All three sliders are moved before the store button is pressed, so the preset captures
        ' freq, gain and Q together.
        Slide(f.TrackBarContourFreq, freq)
        Slide(f.TrackBarContourGain, gain)
        Slide(f.TrackBarContourQ, q)
        Press(store)
    End Sub

    ''' <summary>The user's own settings go to preset D first and come back from it at the end.</summary>
    <SetUp>
    Public Sub KeepSettings()
        ' The strings are copied before anything is pressed, so Kept holds the presets as they
        ' were before this test.
        Kept = {Settings.RxSetup1, Settings.RxSetup2, Settings.RxSetup3, Settings.RxSetup4}
        Rig.ShowTab(Rig.Form.RxTabPage)
        ' The store button sits on the RX tab, which is why the tab is shown first; preset D now
        ' holds the radio's current RX state for the teardown to load.
        Press(Rig.Form.RxStoreDButton)
    End Sub

    <TearDown>
    Public Sub PutSettingsBack()
        Dim f = Rig.Form
        Rig.ShowTab(f.RxTabPage)
        ' Loading preset D sends the state saved at setup back to the radio; VRF and ATU are
        ' toggle buttons, so each is pressed only when it is on.
        Press(f.RxLoadDButton)
        If f.VrfRadioButton.Checked Then Press(f.VrfRadioButton)
        If f.AtuCheckButton.Checked Then Press(f.AtuCheckButton)
        ' The strings go back only after the load, so every preset, D included, holds what it held
        ' before the test.
        Settings.RxSetup1 = Kept(0)
        Settings.RxSetup2 = Kept(1)
        Settings.RxSetup3 = Kept(2)
        Settings.RxSetup4 = Kept(3)
        ' Calls the form's ReadContourPreset by name once the strings are restored, then pumps so
        ' it has run before the next test starts.
        Rig.Invoke("ReadContourPreset")
        Rig.Pump(300)
    End Sub

    <Test>
    Public Sub RxTabSendsWhatTheUserSetsAndShowsWhatTheRadioHolds()
        Dim f = Rig.Form
        Slide(f.AfTrackBar, 128)
        Slide(f.RfGainTrackBar, 200)
        Press(f.DnrRadioButton)
        Slide(f.DnrTrackBar, 7)
        Press(f.DnfRadioButton, f.NbRadioButton)
        Slide(f.NbTrackBar, 30)
        Press(f.NotchRadioButton)
        Slide(f.NotchTrackBar, 150)
        Press(f.NotchWidthRadioButton, f.FastAgcButton, f.ContourOnOffButton)
        Slide(f.TrackBarContourFreq, 15)
        Slide(f.TrackBarContourGain, -3)
        Slide(f.TrackBarContourQ, 7)
        Slide(f.BwWidthTrackBar, 1020)
        Slide(f.BwShiftTrackBar, 250)
        Press(f.RoofButton, f.Amp2Button, f.Att12Button, f.AntButton2, f.AtuCheckButton, f.VrfRadioButton, f.VrfAddButton)
        Rig.Settle()
        ' The answers keep the radio's field widths: the DNR level 7 reads back as "07" and the NB
        ' level 30 as "030".
        Assert.That(Radio("AG0", "RG0", "NR0", "RL0", "BC0", "NB0", "NL0", "BP00", "BP01", "EX092", "GT0"), [Is].EqualTo({"128", "200", "1", "07", "1", "1", "030", "001", "150", "0", "1"}))
        Assert.That(Radio("CO00", "CO01", "EX090", "EX091", "SH0", "IS0", "RF0", "PA0", "RA0", "AN0", "AC", "VF0"), [Is].EqualTo({"01", "15", "-03", "07", "21", "+0250", "3", "2", "2", "20", "001", "1051"}))
        ' Slider steps differ from the displays: notch 150 shows "1500 Hz", contour freq 15 shows
        ' "1500", and contour gain -3 shows "-03".
        Assert.That({f.NotchFreqLabel.Text, f.NotchWidthRadioButton.Text, f.IFwidthValueLabel.Text, f.DisplayContourFreq.Text, f.DisplayContourGain.Text, f.RoofButton.Text},
                    [Is].EqualTo({"1500 Hz", "NARROW", "2650 Hz", "1500", "-03", "ROOF 3 KHz"}))
        ' The contour pane draws the contour only; the bandwidth pane holds the pass band and the notch.
        Assert.That(f.ContGraph.GraphPane.CurveList.Select(Function(c) c.Label.Text), [Is].EqualTo({"Contour"}))
        Assert.That(f.BwGraph.GraphPane.CurveList.Select(Function(c) c.Label.Text), [Is].EqualTo({"BandPass", "Notch"}))
        ' A drag on the graph leaves its scale as the program set it.
        Dim scale = {f.BwGraph.GraphPane.XAxis.Scale.Min, f.BwGraph.GraphPane.XAxis.Scale.Max}
        ' A left-button drag from (60,40) to (200,110), raised through the control's protected
        ' mouse handlers.
        DialTests.Raise(f.BwGraph, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 60, 40, 0))
        DialTests.Raise(f.BwGraph, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 200, 110, 0))
        DialTests.Raise(f.BwGraph, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 200, 110, 0))
        Assert.That({f.BwGraph.GraphPane.XAxis.Scale.Min, f.BwGraph.GraphPane.XAxis.Scale.Max}, [Is].EqualTo(scale))

        ' Narrow IF with its 200 Hz filter.
        Press(f.IfNar, f.Nar3)
        Rig.Settle()
        Assert.That(Radio("NA0", "EX104"), [Is].EqualTo({"1", "03"}))
        ' The width slider is disabled while the narrow IF is on.
        Assert.That(f.BwWidthTrackBar.Enabled, [Is].False)

        ' The poll shows what the radio holds: a slider moved without sending comes back.
        f.AfTrackBar.Value = 10
        ' Setting Value directly raises no Scroll handler, so nothing is sent. The poll must
        ' therefore bring back 128 and 150, which the radio still holds from the slides above.
        f.NotchTrackBar.Value = 20
        PumpUntil(Function() f.AfTrackBar.Value <> 10 AndAlso f.NotchTrackBar.Value <> 20)
        Assert.That({f.AfTrackBar.Value, f.NotchTrackBar.Value, f.Nar3.Checked, f.VrfProgressBar.Value}, [Is].EqualTo({128, 150, True, 51}))
        ' The display groups FA's digits: FA 14250000 shows as "14.250.00".
        Assert.That(f.MainVfoDisplay2.Text, [Is].EqualTo(Rig.Radio("FA").Substring(0, 2) & "." & Rig.Radio("FA").Substring(2, 3) & "." & Rig.Radio("FA").Substring(5, 2)))

        ' Preset A keeps all of it; loading it after changes sends it back.
        Press(f.RxStoreAButton, f.IfNor, f.Amp1Button, f.SlowAgcButton, f.ContourOnOffButton)
        Slide(f.TrackBarContourFreq, 30)
        Press(f.RxLoadAButton)
        ' The AGC button turning fast again shows the loaded preset has been applied.
        PumpUntil(Function() f.FastAgcButton.Checked)
        Rig.Settle()
        Assert.That(Radio("CO00", "CO01", "PA0", "GT0", "NA0", "EX104", "RF0", "AN0"), [Is].EqualTo({"01", "15", "2", "1", "1", "03", "3", "20"}))
        Assert.That({f.TrackBarContourFreq.Value, f.Nar3.Checked, f.Amp2Button.Checked, f.FastAgcButton.Checked}, [Is].EqualTo({15, True, True, True}))

        ' In CW the APF takes the contour's place.
        Rig.ShowTab(f.DialTabPage)
        Press(f.Cw1Button)
        Rig.ShowTab(f.RxTabPage)
        Press(f.APFbutton)
        Rig.Settle()
        ' In CW (MD0 "3") the APF switches the contour field to "02" and disables the contour
        ' group; back in USB (MD0 "2") the field is "00" and the group is enabled again.
        Assert.That({Rig.Radio("MD0"), Rig.Radio("CO00"), f.ContourGroupBox.Enabled.ToString()}, [Is].EqualTo({"3", "02", "False"}))
        Press(f.APFbutton)
        Rig.ShowTab(f.DialTabPage)
        Press(f.USBbutton)
        Rig.ShowTab(f.RxTabPage)
        Rig.Settle()
        Assert.That({Rig.Radio("MD0"), Rig.Radio("CO00"), f.ContourGroupBox.Enabled.ToString()}, [Is].EqualTo({"2", "00", "True"}))
    End Sub

    <Test>
    Public Sub RxPresetsGoToAFileAndComeBack()
        ' A GUID in "N" form gives each run its own temporary directory.
        Dim f = Rig.Form, dir = Path.Combine(Path.GetTempPath(), "zenmefen-rx-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        StoreContour(f.RxStoreAButton, 12, 4, 3)
        Rig.ShowTab(f.UtilityTabPage)
        ' Answers the file dialog that the next button opens with this path.
        Rig.Answer(Path.Combine(dir, "rx.txt"))
        Press(f.RxExportButton)
        Rig.Pump(300)
        Dim lines = File.ReadAllLines(Path.Combine(dir, "rx.txt"))
        Assert.That(lines(0), Does.StartWith("#ZenmeFen 40 RX setting : FT 2000 at "))
        Assert.That(lines.Skip(1), [Is].EqualTo({Settings.RxSetup1, Settings.RxSetup2, Settings.RxSetup3, Settings.RxSetup4}))
        Assert.That(lines(1).Split(","c).Skip(1).Take(3), [Is].EqualTo({"12", "4", "3"}))

        Rig.ShowTab(f.RxTabPage)
        StoreContour(f.RxStoreAButton, 30, -20, 9)
        Rig.ShowTab(f.UtilityTabPage)
        Rig.Answer(Path.Combine(dir, "rx.txt"))
        ' Importing the file written earlier puts preset A back to 12, 4, 3 in place of the 30,
        ' -20, 9 stored just before.
        Press(f.RxImportButton)
        ' A file of another kind is refused.
        File.WriteAllLines(Path.Combine(dir, "other.txt"), {"#ZenmeFen 40 snapshot : FT 2000", "1,30,-20,9"})
        ' Only messages said after this count belong to the refused import.
        Dim said = Rig.Said.Count
        Rig.Answer(Path.Combine(dir, "other.txt"))
        Press(f.RxImportButton)
        Rig.Pump(300)
        Assert.That(Rig.Said.Skip(said), [Is].EqualTo({"Wrong RX setting source file"}))
        Rig.ShowTab(f.RxTabPage)
        Press(f.RxLoadAButton)
        Rig.Settle()
        Assert.That({f.TrackBarContourFreq.Value, f.TrackBarContourGain.Value, f.TrackBarContourQ.Value}, [Is].EqualTo({12, 4, 3}))
        ' The radio's form of the imported values: gain 4 goes as "+04" with its sign, and Q 3 as
        ' "03".
        Assert.That(Radio("CO01", "EX090", "EX091"), [Is].EqualTo({"12", "+04", "03"}))
    End Sub

    <Test>
    Public Sub ContourResetsAndGoesToHrd()
        Dim f = Rig.Form, file = Path.Combine(Path.GetTempPath(), "zenmefen-contour-" & Guid.NewGuid().ToString("N") & ".txt")
        StoreContour(f.RxStoreAButton, 15, -3, 7)
        StoreContour(f.RxStoreBButton, 30, 12, 2)
        Press(f.ContourResetButton)
        Rig.Settle()
        Assert.That({f.DisplayContourFreq.Text, f.DisplayContourGain.Text, f.DisplayContourQ.Text}, [Is].EqualTo({"2000", "+00", "6"}))
        ' The reset puts the contour at 20, +00, 06 and also sends SH0 "16".
        Assert.That(Radio("CO01", "EX090", "EX091", "SH0"), [Is].EqualTo({"20", "+00", "06", "16"}))

        ' Exported as from a PEP rig (the connected rig's name set in its place), the export leaves the PEP
        ' equalizer menus to the TX tab, which reads them.
        Dim rtx = GetType(zenmeFen.MainForm).GetField("CurrentRtx", BindingFlags.Instance Or BindingFlags.NonPublic)
        Dim asked As String()
        rtx.SetValue(f, "FT 2000 PEP")
        Try
            Rig.ShowTab(f.UtilityTabPage)
            Rig.Answer(file)
            Press(f.ContourToHrdButton)
            Rig.Settle()
            ' Commands sent after this mark are the ones the UpDown1 change from 1 to 0 sets off.
            Dim m = Rig.Mark()
            f.UpDown1.Value = 1
            f.UpDown1.Value = 0
            Rig.Settle()
            asked = Rig.Sent(m)
        Finally
            ' Runs even if the export fails, putting back the rig name and the FT 2000 equalizer
            ' constants, then repeating the UpDown1 change.
            rtx.SetValue(f, "FT 2000")
            Rig.Invoke("SetCatConstantEquFt2000")
            f.UpDown1.Value = 1
            f.UpDown1.Value = 0
        End Try
        ' In this method the local named file hides the File class, so the class is reached
        ' through IO.
        Dim hrd = IO.File.ReadAllText(file)
        ' Preset A's stored 15, -3, 7 appears as CO0115, EX090-03, EX09107, followed by CO0001.
        Assert.That(hrd, Does.Contain("100 ENABLE CONTOUR PRESET 1" & vbCrLf & "101 CO0115,EX090-03,EX09107,CO0001" & vbCrLf & "102 ENABLE CONTOUR PRESET 1"))
        Assert.That(hrd, Does.Contain("101 CO0130,EX090+12,EX09102,CO0001"))
        ' The first EX command sent is a bare EX125 read.
        Assert.That(asked.First(Function(l) l.StartsWith("EX")), Does.StartWith("EX125;"))
    End Sub
End Class
