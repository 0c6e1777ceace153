Imports System.Reflection

''' <summary>Setup tabs and FM tab.</summary>
Public Class SetupFmTests
    ''' <summary>The dial tab, as the program shows it after connecting.</summary>
    <TearDown>
    Public Sub BackToDial()
        Rig.ShowTab(Rig.Form.DialTabPage)
    End Sub

    ''' <summary>A user's click: the button, and so its group, gets focus.</summary>
    Private Shared Sub Click(b As Control)
        b.Focus()
        CallByName(b, "PerformClick", CallType.Method)
        Rig.Pump(100)
    End Sub

    Private Shared Sub Slide(bar As XComponent.SliderBar.MACTrackBar, v As Integer)
        bar.Focus()
        bar.GetType().GetMethod("UserMove", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(bar, {v})
        Rig.Pump(100)
    End Sub

    ''' <summary>VFO A and mode as they were: kept in quick memory 4 of the scope tab.</summary>
    Private Shared Sub KeepVfo(load As Boolean)
        Rig.ShowTab(Rig.Form.PanoramicTabPage)
        Click(If(load, Rig.Form.OnFlyLoadButton4, Rig.Form.OnFlyStoreButton4))
    End Sub

    <Test>
    Public Sub SetupTabsSendEachChoiceToTheRadio()
        Dim f = Rig.Form
        Rig.ShowTab(f.GeneralTabPage)
        For Each b In {f.AntLogic1, f.HeadphoneButton1, f.TuneIndicator0, f.DialStep1, f.TimeOutT2, f.RtxSmeterHold2, f.PowerButton3, f.TunerButton4, f.RtxMeter1, f.DmuDisp3, f.DmuColor2, f.DimButton}
            Click(b)
        Next
        Assert.That({"EX025", "EX089", "EX010", "EX116", "EX033", "EX011", "EX142", "EX145", "MS", "DP", "EX007", "DS"}.Select(Function(k) Rig.Radio(k)),
                    [Is].EqualTo({"1", "1", "0", "1", "3", "2", "2", "3", "1", "3", "2", "1"}))
        ' a choice made by code (as when the radio's settings are read) goes to no radio
        f.A_TabControl.Focus()
        Dim m = Rig.Mark()
        f.DialStepSet.CheckedIndex = 2
        Rig.Pump(100)
        Assert.That(Rig.Sent(m), Has.None.StartsWith("EX116"))
        Rig.ShowTab(f.DigSetTabPage)
        Slide(f.RttyLevelOutTrackBar, 70)
        Click(f.RttyShiftRadioButton3)
        Click(f.RttyTxRevRadioButton)
        Assert.That({Rig.Radio("EX079"), f.RttyOutLabel.Text, Rig.Radio("EX080"), Rig.Radio("EX077")}, [Is].EqualTo({"070", "070", "2", "1"}))
        ' ITU region 2 moves the 40 m band edge the SWR tab goes to
        KeepVfo(False)
        For Each region In {f.Itu2Button, f.Itu1Button}
            Rig.ShowTab(f.UtilityTabPage)
            Click(region)
            Rig.ShowTab(f.SwrTabPage)
            Click(f.SwrBandButton3)
            Click(f.GotoEndButton)
            Assert.That(Rig.Radio("FA"), [Is].EqualTo(If(region Is f.Itu2Button, "07300000", "07200000")))
        Next
        Assert.That(zenmeFen.My.Settings.ITU_region, [Is].EqualTo(1))
        KeepVfo(True)
    End Sub

    <Test>
    Public Sub FmTabTunesSimplexRepeatersAndScans()
        Dim f = Rig.Form
        KeepVfo(False)
        Rig.ShowTab(f.FmTabPage)
        Click(f.FmButton1)
        Assert.That({Rig.Radio("FA"), Rig.Radio("MD0"), Rig.Radio("OS0"), f.FmLabel2.Text}, [Is].EqualTo({"29520000", "4", "0", "TX : 29.520 Mhz"}))
        Click(f.FmPrpButton1)
        Click(f.RptRevButton)
        Assert.That({Rig.Radio("FA"), Rig.Radio("OS0"), Rig.Radio("EX074"), f.FmLabel1.Text, f.FmLabel2.Text}, [Is].EqualTo({"29560000", "1", "0100", "RX : 29.560 Mhz", "TX : 29.660 Mhz"}))
        ' a UK 6 m repeater: 500 kHz shift, and the slider shows the 500 kHz sent
        Click(f.SixR2)
        Click(f.Fm50Rpt1)
        Assert.That({Rig.Radio("FA"), Rig.Radio("EX075"), f.FmLabel2.Text}, [Is].EqualTo({"50720000", "0500", "TX : 51.220 Mhz"}))
        Assert.That(f.SixShiftHzTrackBar.Value * 10, [Is].EqualTo(500))
        Slide(f.SquelchTrackBar, 255)
        Slide(f.FmDevTrackBar, 70)
        f.ToneListBox.SelectedIndex = 12
        Rig.Pump(100)
        Assert.That({Rig.Radio("SQ0"), Rig.Radio("EX072"), Rig.Radio("CN0"), f.FmLabel5.Text}, [Is].EqualTo({"255", "0070", "12", "TONE : 100.0"}))
        ' the scan sweeps 29.510-29.690 MHz and shows each step on the RX label
        Click(f.FmFastScan)
        Click(f.StartScanFmButton)
        Rig.Pump(700)
        Assert.That(f.FmLabel1.Text, Does.Match("RX : 29\.[56]\d0 Mhz"))
        Assert.That(f.FmLabel2.Text, [Is].EqualTo("TX : --.--- Mhz"))
        Assert.That(Rig.Radio("FA"), Does.StartWith("29"))
        Click(f.StopScanFmButton)
        Dim till = Date.Now.AddSeconds(10)
        Do While f.BKG_fmscan.IsBusy And Date.Now < till
            Rig.Pump(100)
        Loop
        Rig.Pump(100)
        Assert.That(f.StartScanFmButton.Enabled And f.SimplexGroupBox.Enabled)
        Slide(f.SquelchTrackBar, 100)
        KeepVfo(True)
    End Sub
End Class
