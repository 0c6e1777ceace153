Imports System.IO
Imports System.Reflection
Imports XComponent.SliderBar
Imports ZedGraph

''' <summary>TX tab and equalizer presets.</summary>
Public Class TxTests
    ''' <summary>
    ''' Shared because the presets live in the application's default settings, which outlive each
    ''' form and run; the SetUp and TearDown pair below snapshot and restore them.
    ''' </summary>
    Private Shared ReadOnly Settings As zenmeFen.My.MySettings = zenmeFen.My.MySettings.Default
    ''' <summary>
    ''' Snapshot of Mem01..Mem40 taken before each test, where index i-1 holds slot i, the order
    ''' TearDown reads it back in.
    ''' </summary>
    Private Kept As String()

    ''' <summary>Lets the form run (timers poll the radio) until the condition holds, at most 15 s.</summary>
    Private Shared Sub PumpUntil(condition As Func(Of Boolean))
        ' The deadline is fixed once, and the loop ends quietly on timeout, so the caller's next
        ' assertion reports what the form shows.
        Dim till = Date.Now.AddSeconds(15)
        Do Until condition() OrElse Date.Now > till
            ' Pumping between checks lets the form's timers and radio replies run while this
            ' thread waits.
            Rig.Pump(100)
        Loop
    End Sub

    ''' <summary>Moves a slider as the user does: the new value, then its Scroll event.</summary>
    Private Shared Sub Slide(bar As MACTrackBar, v As Integer)
        ' Value is set first so the handlers read the new position.
        bar.Value = v
        ' The Scroll delegate is read from MACTrackBar's non-public field of that name and invoked
        ' with the bar as sender, so the form's handlers run as after a user drag.
        CType(GetType(MACTrackBar).GetField("Scroll", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(bar), EventHandler)(bar, EventArgs.Empty)
    End Sub

    ''' <summary>Clicks a button as the user does, which first takes the focus.</summary>
    Private Shared Sub Press(b As Button)
        ' Taking focus first raises Leave on whichever control had it, as a real mouse press
        ' would, before the click handler runs.
        b.Focus()
        b.PerformClick()
    End Sub

    ''' <summary>Drags on the equalizer graph with the left button from one point to another (axis units).</summary>
    Private Shared Sub Drag(x0 As Double, y0 As Double, x1 As Double, y1 As Double)
        Dim g = Rig.Form.EqGraph
        Dim mouse = Sub(name As String, x As Double, y As Double)
                        ' Converts axis-scale values to pane pixels. For example, (350, 100) is
                        ' the pixel where the first test finds the high curve's peak, and CInt
                        ' rounds it for MouseEventArgs.
                        Dim p = g.GraphPane.GeneralTransform(x, y, CoordType.AxisXYScale)
                        ' The On... methods are protected on Control, so they are invoked by
                        ' reflection, which raises the graph's mouse events for every handler
                        ' attached to it.
                        GetType(Control).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(g, {New MouseEventArgs(MouseButtons.Left, 1, CInt(p.X), CInt(p.Y), 0)})
                    End Sub
        ' A single move between press and release makes the drag jump straight to the end point.
        mouse("OnMouseDown", x0, y0)
        mouse("OnMouseMove", x1, y1)
        mouse("OnMouseUp", x1, y1)
    End Sub

    ''' <summary>Sets a mic equalizer on the TX tab and saves it as preset 9 "Bright":
    ''' 100 Hz -10 Q1, 1300 Hz +2 Q10, 3100 Hz +10 Q3, mic gain 200, proc level 100, TX band 100-2900.</summary>
    Private Shared Sub SaveBright()
        Dim f = Rig.Form
        Rig.ShowTab(f.TxTabPage)
        ' The mic equalizer is engaged so the sliders below edit the mic curve; the first test
        ' shows the same sliders move to the processor's equalizer once that is engaged.
        f.MicEqualizerEngage.Checked = True
        ' Pairs of slider and raw position, in the same order as the summary. For example, -45 on
        ' TrackBarFreqLow stands for 100 Hz and 20 on TrackBarFreqMid for 1300 Hz, as the export
        ' of this preset reads back.
        For Each s In {(f.TrackBarFreqLow, -45), (f.TrackBarGainLow, -200), (f.TrackBarQlow, 5), (f.TrackBarFreqMid, 20), (f.TrackBarGainMid, 40),
                       (f.TrackBarQmid, 50), (f.TrackBarFreqHigh, 42), (f.TrackBarGainHigh, 200), (f.TrackBarQhigh, 15), (f.MicGainCursor, 200), (f.ProcLevelCursor, 100)}
            Slide(s.Item1, s.Item2)
        Next
        ' The CSV export later writes this band option as "100-2900".
        f.B_1002900.Checked = True
        ' Slot 9 is chosen before naming and saving, so the save lands in Mem09.
        f.UpDown1.Value = 9
        f.MemoryNameTextBox.Text = "Bright"
        f.SaveButton.PerformClick()
        f.UpDown1.Value = 0
    End Sub

    <SetUp>
    Public Sub KeepPresets()
        Kept = Enumerable.Range(1, 40).Select(Function(i) CStr(Settings("Mem" & i.ToString("00")))).ToArray()
    End Sub

    <TearDown>
    Public Sub PutPresetsBack()
        ' Every slot is written back and saved, so presets saved, loaded or imported here do not
        ' reach later tests or the next start of the program.
        For i = 1 To 40
            Settings("Mem" & i.ToString("00")) = Kept(i - 1)
        Next
        Settings.Save()
        ' Real-time mode is switched back off because the first two tests turn it on and the form
        ' is shared across tests.
        Rig.Form.RealTimeOFFRadioButton.Checked = True
    End Sub

    <Test>
    Public Sub TxTabSendsWhatTheUserSetsAndShowsWhatTheRadioHolds()
        Dim f = Rig.Form
        Rig.ShowTab(f.TxTabPage)
        ' With real-time on, each slider move below reaches the radio without pressing Send.
        f.RealTimeONRadioButton.Checked = True
        Slide(f.TrackBarFreqLow, 30)
        Slide(f.TrackBarGainLow, -100)
        Slide(f.TrackBarQlow, 35)
        Slide(f.TrackBarFreqHigh, 0)
        Slide(f.TrackBarGainHigh, 100)
        ' The high curve's peak dragged to the right and down.
        Drag(350, 100, 375, -60)
        Rig.Settle()
        ' The drag moves the high band from slider 0 and 100 (2400 and 5, as the preset test reads
        ' back) to 2800 and -3; the low sliders 30, -100 and 35 show 600, -5 and 7.
        Assert.That({f.DisplayLowFreq.Text, f.DisplayLowGain.Text, f.DisplayLowQ.Text, f.DisplayHighFreq.Text, f.DisplayHighGain.Text}, [Is].EqualTo({"600", "-5", "7", "2800", "-3"}))
        ' The menus hold codes, not units: 600 goes out as "06" and 2800 as "14", with gains
        ' signed and two digits.
        Assert.That({Rig.Radio("EX123"), Rig.Radio("EX124"), Rig.Radio("EX125"), Rig.Radio("EX129"), Rig.Radio("EX130")}, [Is].EqualTo({"06", "-05", "07", "14", "-03"}))
        ' The same sliders edit the speech processor's equalizer once it is chosen; its reset flattens it.
        Press(f.ProcEqualizerEngage)
        ' With the processor equalizer engaged, the low slider writes EX132 instead, while EX123
        ' keeps "06"; position -20 shows 200, sent as "02".
        Slide(f.TrackBarFreqLow, -20)
        Rig.Settle()
        Assert.That({Rig.Radio("EX132"), Rig.Radio("EX123"), f.DisplayLowFreq.Text}, [Is].EqualTo({"02", "06", "200"}))
        ' After this reset, EX132, EX133 and EX134 read "00", "+00" and "05", and re-engaging the
        ' mic equalizer shows the mic's 600 again.
        f.ProcEqualizerOffButton.PerformClick()
        Press(f.MicEqualizerEngage)
        Rig.Settle()
        Assert.That({Rig.Radio("EX132"), Rig.Radio("EX133"), Rig.Radio("EX134"), f.DisplayLowFreq.Text}, [Is].EqualTo({"00", "+00", "05", "600"}))

        ' This flattens the mic menus, which the assertion after MOX checks as EX123 "00", EX124
        ' "+00", EX125 "05", EX129 "00" and a high display of 0.
        f.EqualizerOffButton.PerformClick()
        Slide(f.MicGainCursor, 128)
        Slide(f.ProcLevelCursor, 77)
        f.ProcOnOffButton.Checked = True
        Slide(f.RfTrackBar, 150)
        f.B_2002800.Checked = True
        f.MikeDataButton.Checked = True
        f.VoxButton.Checked = True
        Slide(f.VoxGainTrackBar, 70)
        Slide(f.VoxDelayTrackBar, 25)
        Slide(f.VoxAntiTrackBar, 30)
        f.MonitorCheckButton.Checked = True
        Slide(f.MonitorTrackBar, 40)
        Slide(f.DvkTxLvlTrackBar, 60)
        Slide(f.DvkMonLvlTrackBar, 45)
        ' MOX keys the transmitter; the wait below needs the TX meter to rise above 0, and 150 is
        ' expected afterwards.
        f.MoxRadioButton.Checked = True
        PumpUntil(Function() f.TxMeter.Level > 0)
        Rig.Settle()
        Assert.That({Rig.Radio("EX123"), Rig.Radio("EX124"), Rig.Radio("EX125"), Rig.Radio("EX129"), f.DisplayHighFreq.Text}, [Is].EqualTo({"00", "+00", "05", "00", "0"}))
        ' Mic gain 128, processor level 77 and RF 150 go out as zero-padded "128", "077" and
        ' "150", and show as 50 %, 30 % and 75 % on the labels.
        Assert.That({Rig.Radio("MG"), Rig.Radio("PL"), Rig.Radio("PR"), Rig.Radio("PC"), Rig.Radio("EX083"), Rig.Radio("EX082")}, [Is].EqualTo({"128", "077", "1", "150", "2", "1"}))
        ' VOX delay position 25 is sent as VD "0500"; the other sliders go out as three-digit
        ' values.
        Assert.That({Rig.Radio("VX"), Rig.Radio("VG"), Rig.Radio("VD"), Rig.Radio("EX040"), Rig.Radio("ML0"), Rig.Radio("ML1"), Rig.Radio("EX016"), Rig.Radio("EX015")},
                    [Is].EqualTo({"1", "070", "0500", "030", "001", "040", "060", "045"}))
        Assert.That({Rig.Radio("TX"), f.MicLabel.Text, f.ProcLabel.Text, f.RfLabel.Text}, [Is].EqualTo({"1", "50 %", "30 %", "75 %"}))
        Assert.That(f.TxMeter.Level, [Is].EqualTo(150))

        ' The poll shows what the radio holds: a slider moved without sending comes back.
        f.MicGainCursor.Value = 10
        PumpUntil(Function() f.MicGainCursor.Value <> 10)
        Assert.That(f.MicGainCursor.Value, [Is].EqualTo(128))

        f.MoxRadioButton.Checked = False
        f.VoxButton.Checked = False
        f.MonitorCheckButton.Checked = False
        f.ProcOnOffButton.Checked = False
        f.MikeFrontButton.Checked = True
        Slide(f.RfTrackBar, 100)
        Rig.Settle()
        ' "00000" is TX "0", VX "0" and ML0 "000" joined, so a single check covers all three.
        Assert.That(Rig.Radio("TX") & Rig.Radio("VX") & Rig.Radio("ML0"), [Is].EqualTo("00000"))
    End Sub

    <Test>
    Public Sub EqualizerSlidersSendTheRadiosCodesAcrossTheirRange()
        Dim f = Rig.Form
        Rig.ShowTab(f.TxTabPage)
        f.RealTimeONRadioButton.Checked = True
        ' Each slider is moved from its lowest to its highest position in steps smaller than its buckets; the
        ' codes sent on the way are kept.
        Dim sweep = Function(bar As MACTrackBar, menu As String, stepBy As Integer)
                        ' Settling at the minimum before Rig.Mark keeps that position's own
                        ' command out of the collected lines.
                        Slide(bar, bar.Minimum)
                        Rig.Settle()
                        Dim m = Rig.Mark()
                        For v = bar.Minimum + stepBy To bar.Maximum Step stepBy
                            Slide(bar, v)
                        Next
                        Rig.Settle()
                        ' Drops lines with ';' at index 5, which carry no value, and takes the
                        ' text between the 5-character menu name and the ';', so "EX12306;" gives
                        ' "06". The expected lists hold no repeats, so a code is sent only when
                        ' the bucket changes.
                        Return String.Join(" ", Rig.Sent(m).Where(Function(l) l.StartsWith(menu) AndAlso l(5) <> ";"c).Select(Function(l) l.Substring(5, l.IndexOf(";"c) - 5)))
                    End Function
        Assert.That(sweep(f.TrackBarFreqLow, "EX123", 2), [Is].EqualTo("02 03 04 05 06 07"))
        Assert.That(sweep(f.TrackBarFreqMid, "EX126", 2), [Is].EqualTo("02 03 04 05 06 07 08 09"))
        Assert.That(sweep(f.TrackBarFreqHigh, "EX129", 2), [Is].EqualTo("02 03 04 05 06 07 08 09 10 11 12 13 14 15 16 17 18"))
        ' Gains always carry a sign, zero included as "+00".
        Assert.That(sweep(f.TrackBarGainLow, "EX124", 10), [Is].EqualTo("-09 -08 -07 -06 -05 -04 -03 -02 -01 +00 +01 +02 +03 +04 +05 +06 +07 +08 +09 +10"))
        Assert.That(sweep(f.TrackBarQhigh, "EX131", 2), [Is].EqualTo("01 02 03 04 05 06 07 08 09 10"))
    End Sub

    <Test>
    Public Sub EqPresetIsSavedKeptInSettingsLoadedAndSent()
        Dim f = Rig.Form
        Rig.ShowTab(f.TxTabPage)
        ' Flattening first means only the sliders moved below differ from the flat curve in the
        ' saved preset.
        f.EqualizerOffButton.PerformClick()
        Slide(f.TrackBarFreqLow, 30)
        Slide(f.TrackBarFreqHigh, 0)
        Slide(f.TrackBarGainHigh, 100)
        Slide(f.MicGainCursor, 90)
        f.UpDown1.Value = 7
        f.MemoryNameTextBox.Text = "Warm"
        f.SaveButton.PerformClick()
        ' The next start of the program finds the preset in its settings.
        Using again As New zenmeFen.MainForm()
            again.Show()
            again.UpDown1.Value = 7
            Assert.That(again.MemoryNameTextBox.Text, [Is].EqualTo("Warm"))
        End Using

        f.EqualizerOffButton.PerformClick()
        ' Going through 1 makes the selector's value change, so selecting 7 takes effect even if
        ' it already read 7.
        f.UpDown1.Value = 1
        f.UpDown1.Value = 7
        f.LoadButton.PerformClick()
        Assert.That({f.DisplayLowFreq.Text, f.DisplayHighFreq.Text, f.DisplayHighGain.Text, f.MemoryNameTextBox.Text}, [Is].EqualTo({"600", "2400", "5", "Warm"}))
        ' The slider stands where its own Scroll handler reads 2400 back.
        Slide(f.TrackBarFreqHigh, f.TrackBarFreqHigh.Value)
        Assert.That(f.DisplayHighFreq.Text, [Is].EqualTo("2400"))
        ' The loaded preset goes out as 600 = "06", 2400 = "10", gain 5 = "+05" and mic gain 90 =
        ' "090".
        f.SendEquButton.PerformClick()
        Rig.Settle()
        Assert.That({Rig.Radio("EX123"), Rig.Radio("EX129"), Rig.Radio("EX130"), Rig.Radio("MG")}, [Is].EqualTo({"06", "10", "+05", "090"}))
        f.UpDown1.Value = 0
    End Sub

    <Test>
    Public Sub EqPresetsGoToAFileAndComeBack()
        ' A fresh GUID in the file name keeps runs from colliding in the temp folder.
        Dim f = Rig.Form, file = Path.Combine(Path.GetTempPath(), "zenmefen-eq-" & Guid.NewGuid().ToString("N") & ".txt")
        SaveBright()
        ' The name goes out unquoted; its comma is read back as part of it.
        f.UpDown1.Value = 9
        f.MemoryNameTextBox.Text = "Bright,airy"
        f.SaveButton.PerformClick()
        Rig.ShowTab(f.UtilityTabPage)
        ' The dialog's answer is queued before the button that asks for it is pressed.
        Rig.Answer(file)
        f.ExportButton.PerformClick()
        Rig.Pump(300)
        Dim lines = IO.File.ReadAllLines(file)
        Assert.That(lines(0), Does.StartWith("#ZenmeFen 40,FreqL,"))
        ' A header line plus one line per slot gives 41 lines, so lines(9) is slot 9.
        Assert.That(lines.Length, [Is].EqualTo(41))
        ' After the leading 0 come the frequencies 100, 1300 and 3100, then the gains -10, 2 and
        ' 10 interleaved with the Qs 1, 10 and 3 as each band's pair.
        Assert.That(lines(9), Does.StartWith("0,100,1300,3100,-10,2,10,1,10,3,"))
        Assert.That(lines(9), Does.EndWith(",200,100,1,Bright,airy"))

        Rig.ShowTab(f.TxTabPage)
        ' Slot 9 is overwritten with other values so the import has something to restore.
        Slide(f.TrackBarFreqLow, 30)
        f.UpDown1.Value = 9
        f.MemoryNameTextBox.Text = "Changed"
        f.SaveButton.PerformClick()
        Assert.That(Settings.Mem09, Does.StartWith("0,600,").And.EndWith(",Changed"))
        Rig.ShowTab(f.UtilityTabPage)
        Rig.Answer(file)
        f.ImportButton.PerformClick()
        Rig.Pump(300)
        ' Import replaced Mem09 from the file, including mic gain 200 and proc level 100, with the
        ' name's comma kept inside the last field.
        Assert.That(Settings.Mem09, Does.StartWith("0,100,1300,3100,-10,2,10,1,10,3,200,100,1,").And.EndWith(",Bright,airy"))
        Rig.ShowTab(f.TxTabPage)
        f.UpDown1.Value = 9
        Assert.That(f.MemoryNameTextBox.Text, [Is].EqualTo("Bright,airy"))
        f.UpDown1.Value = 0
    End Sub

    <Test>
    Public Sub EqPresetGoesToHrdReportAndCsv()
        Dim f = Rig.Form, dir = Path.Combine(Path.GetTempPath(), "zenmefen-eq-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        SaveBright()
        Rig.ShowTab(f.UtilityTabPage)
        Rig.Answer(Path.Combine(dir, "hrd.txt"))
        f.HrdButton.PerformClick()
        Rig.Pump(300)
        Dim hrd = File.ReadAllText(Path.Combine(dir, "hrd.txt"))
        ' Slot 9 becomes entries 100 to 102, with frequencies written as menu codes: 100 Hz is
        ' EX123 "01", 1300 is EX126 "07" and 3100 is EX129 "17".
        Assert.That(hrd, Does.Contain("100 Bright" & vbCrLf & "101 # -- MIC EQ --,EX12301,EX124-10,EX12501,EX12607,EX127+02,EX12810,EX12917,EX130+10,EX13103,#-- MIC GAIN --,MG200,"))
        Assert.That(hrd, Does.Contain(",#-- PROC GAIN --,PL100,#-- DSP TX --,EX0831" & vbCrLf & "102 Bright from ZenmeFen memory 9"))

        Rig.ShowTab(f.TxTabPage)
        ' Rig.Opened takes the action and gives the path of the file it opened.
        Dim report = File.ReadAllText(Rig.Opened(Sub() f.ViewEqSet.PerformClick()))
        Assert.That(report, Does.Contain("Equalizer Memory number 9 : Bright"))
        ' Mic gain 200 is reported as 78 %.
        Assert.That(report, Does.Contain("Mic Level                             : 78 %"))
        Assert.That(report, Does.Contain("Mic Equaliz High freq      (menu 129) : 3100"))

        ' CSV exchange of preset 9, reached once the user has said the internet is there.
        Rig.ShowTab(f.FT2KcomTabPage)
        Rig.Answer(DialogResult.Yes)
        f.InternetAccess.PerformClick()
        f.McMemCheck.Checked = True
        ' Going through 1 makes the selection change, so slot 9 is picked up.
        f.FormMemory.Value = 1
        f.FormMemory.Value = 9
        Rig.Answer(Path.Combine(dir, "mic.csv"))
        f.CdpMicExport.PerformClick()
        Rig.Answer(DialogResult.Yes)
        f.InternetAccess.PerformClick()
        Rig.Pump(300)
        Dim csv = File.ReadAllLines(Path.Combine(dir, "mic.csv"))
        Assert.That(csv(0), Does.StartWith("#ZenmeFen 60;Callsign;Setting_name;Microphone;Menu_085_TXBPF;Menu_125_EQ1FR;"))
        ' The CSV uses semicolons: the TX band, then frequency, gain and Q for the low, mid and
        ' high bands.
        Assert.That(csv(1), Does.Contain(";Bright;").And.Contain(";100-2900;100;-10;1;1300;2;10;3100;10;3;"))
    End Sub
End Class
