Imports System.IO
Imports System.Reflection

''' <summary>CW tab and meters tab.</summary>
Public Class CwMeterTests
    ''' <summary>The dial tab, as the program shows it after connecting.</summary>
    <TearDown>
    Public Sub BackToDial()
        Rig.ShowTab(Rig.Form.DialTabPage)
    End Sub

    ''' <summary>A user's drag: the slider moves and raises Scroll.</summary>
    Private Shared Sub Slide(bar As XComponent.SliderBar.MACTrackBar, v As Integer)
        bar.Focus()
        bar.GetType().GetMethod("UserMove", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(bar, {v})
        Rig.Pump(100)
    End Sub

    ''' <summary>A user's click, which also gives the button (and its group) focus.</summary>
    Private Shared Sub Click(b As Button)
        b.Focus()
        b.PerformClick()
        Rig.Pump(100)
    End Sub

    ''' <summary>The value of the last reply to cmd in the lines, e.g. 48 for "RM1;<TAB>RM1048;".</summary>
    Private Shared Function Reply(lines As String(), cmd As String) As Integer
        Dim r = lines.Last(Function(l) l.StartsWith(cmd & ";"))
        Return CInt(r.Substring(cmd.Length * 2 + 2).TrimEnd(";"c))
    End Function

    <Test>
    Public Sub CwTabReadsTheKeyerAndSendsMemoriesAndBanks()
        Dim f = Rig.Form
        Rig.ShowTab(f.CwTabPage)
        Rig.Pump(1300)
        Assert.That(f.CwSpeedLabel.Text, [Is].EqualTo(CInt(Rig.Radio("KS")) & " Wpm"))
        Slide(f.CwSpeedTrackBar, 32)
        Slide(f.CarrierWaveShapeTrackBar, 1)
        ' The contest number's up arrow, clicked while the focus is elsewhere.
        f.CwNumUpDown.Value = 6
        Dim arrows = f.CwNumUpDown.Controls.Cast(Of Control)().Single(Function(c) Not TypeOf c Is TextBox)
        DialTests.Raise(arrows, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, arrows.Width \ 2, 2, 0))
        DialTests.Raise(arrows, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, arrows.Width \ 2, 2, 0))
        Assert.That({Rig.Radio("KS"), Rig.Radio("EX059"), f.CarrierWaveLabel.Text, Rig.Radio("EX019")}, [Is].EqualTo({"032", "1", "2 ms", "0007"}))
        ' keyer memories: stored as type 1 with their text, played with KY6..KYA
        f.CwMessage1.Text = "CQ TEST DE T4"
        Click(f.CwStoreAllButton)
        Dim m = Rig.Mark()
        Click(f.CwPlayButton1)
        Assert.That({Rig.Radio("KM1"), Rig.Radio("EX021"), Rig.Radio("EX023")}, [Is].EqualTo({"CQ TEST DE T4", "0", "0"}))
        Assert.That(Rig.Sent(m), Has.Some.StartsWith("KY6;"))
        ' bank B keeps the messages; the radio's bank reads them back from the radio
        Click(f.StoreBButton)
        f.CwMessage1.Text = "OTHER"
        Click(f.BankBButton)
        Assert.That(f.CwMessage1.Text, [Is].EqualTo("CQ TEST DE T4"))
        f.CwMessage1.Text = "OTHER"
        Click(f.CwRtxBankButton)
        Assert.That(f.CwMessage1.Text, [Is].EqualTo("CQ TEST DE T4"))
        ' message memories: recording into 2, 3 and 4 makes each of them type 2
        Click(f.MessageMemModeButton)
        For Each b In {f.CwMsgStoreButton2, f.CwMsgStoreButton3, f.CwMsgStoreButton4}
            Click(b)
            Click(f.EndMemButton)
        Next
        Assert.That({Rig.Radio("EX020"), Rig.Radio("EX021"), Rig.Radio("EX022"), Rig.Radio("EX023")}, [Is].EqualTo({"0", "1", "1", "1"}))
        Click(f.TextMemModeButton)
    End Sub

    <Test>
    Public Sub KeyerTextSavedAndLoadedBack()
        Dim f = Rig.Form
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
        Rig.ShowTab(f.CwTabPage)
        f.CwMessage2.Text = "TU 5NN"
        Click(f.CwStoreButton2)
        Rig.ShowTab(f.UtilityTabPage)
        Rig.Answer(path)
        Click(f.SaveKeyerButton)
        Assert.That(File.ReadAllLines(path)(0), Does.StartWith("#ZenmeFen 40 Cw Keyer text : FT 2000 at "))
        Rig.ShowTab(f.CwTabPage)
        f.CwMessage2.Text = "GONE"
        Click(f.CwStoreButton2)
        Rig.ShowTab(f.UtilityTabPage)
        Rig.Answer(path, DialogResult.Yes)
        Click(f.LoadKeyerButton)
        Assert.That(Rig.Radio("KM2"), [Is].EqualTo("TU 5NN"))
        ' a file of another kind is refused and sends nothing
        File.WriteAllLines(path, {"#ZenmeFen 40 SET : FT 2000", "KM2GONE", "", "", "", ""})
        Rig.Answer(path)
        Click(f.LoadKeyerButton)
        Assert.That({Rig.Said.Last(), Rig.Radio("KM2")}, [Is].EqualTo({"Wrong cw keyer source file", "TU 5NN"}))
        File.Delete(path)
    End Sub

    <Test>
    Public Sub MetersTabShowsReceiveThenTransmitMeters()
        Dim f = Rig.Form
        Rig.ShowTab(f.MetersTabPage)
        Dim m = Rig.Mark()
        Rig.Pump(500)
        Dim rx = Rig.Sent(m)
        Dim s = Reply(rx, "RM1")
        Assert.That({f.RxTxLbl.Text, f.SunitsProgressBar.Value, f.AnalogMeter1.Value, f.SsubProgressBar.Value}, [Is].EqualTo({"RX", s, s, Reply(rx, "RM2")}))
        Assert.That(f.SunitsValLabel.Text, Does.StartWith("S"))
        ' MOX keys the radio: the power, SWR, ID and VD bars follow its meters
        Rig.ShowTab(f.TxTabPage)
        Slide(f.RfTrackBar, 100)
        Click(f.MoxRadioButton)
        Rig.ShowTab(f.MetersTabPage)
        m = Rig.Mark()
        Rig.Pump(500)
        Dim tx = Rig.Sent(m)
        Rig.ShowTab(f.TxTabPage)
        Click(f.MoxRadioButton)
        Assert.That(Rig.Radio("TX"), [Is].EqualTo("0"))
        Assert.That({f.RxTxLbl.Text, f.PwrProgressBar.Value, f.SwrProgressBar.Value, f.IdProgressBar.Value, f.VdProgressBar.Value, f.SunitsProgressBar.Value},
                    [Is].EqualTo({"TX", Reply(tx, "RM5"), Reply(tx, "RM6"), Reply(tx, "RM7"), Reply(tx, "RM8"), 0}))
        Assert.That({f.PwrValLabel.Text, f.VdValLabel.Text, f.IdValLabel.Text}, [Is].EqualTo({" 30 W", "13.8V", "29 %"}))
    End Sub

    <Test>
    Public Sub SubReceiverDrivesTheVuMeterWithPeakHold()
        Dim f = Rig.Form
        Rig.ShowTab(f.MetersTabPage)
        Click(f.HoldRadioButton)
        Click(f.MeterTypeButton2)
        Click(f.MainSubSignalButton)
        Dim m = Rig.Mark()
        Rig.Pump(500)
        Dim sent = Rig.Sent(m)
        Dim fb = Rig.Radio("FB")
        Assert.That({f.MainVfoDisplay3.Text, f.AnalogMeter2.Level, f.AnalogMeter2.Visible, f.AnalogMeter1.Visible},
                    [Is].EqualTo({fb.Substring(0, 2) & "." & fb.Substring(2, 3) & "." & fb.Substring(5, 2), Reply(sent, "RM2"), True, False}))
        Assert.That(sent, Has.Some.StartsWith("FB;") And Has.None.StartsWith("FA;"))
        Click(f.MainSubSignalButton)
        Click(f.MeterTypeButton1)
        Click(f.HoldRadioButton)
    End Sub
End Class
