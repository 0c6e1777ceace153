Imports System.Reflection
Imports ZedGraph

''' <summary>Panoramic band scope and SWR sweep.</summary>
Public Class ScopeTests
    ''' <summary>The dial tab, as the program shows it after connecting.</summary>
    <TearDown>
    Public Sub BackToDial()
        Rig.ShowTab(Rig.Form.DialTabPage)
    End Sub

    Private Shared Sub Click(b As Button)
        b.Focus()
        b.PerformClick()
        Rig.Pump(100)
    End Sub

    ''' <summary>Starts a sweep with its button and waits for its worker to finish without error.</summary>
    Private Shared Sub Sweep(w As ComponentModel.BackgroundWorker, start As Button)
        Dim err As Exception = Nothing
        Dim done As ComponentModel.RunWorkerCompletedEventHandler = Sub(s, e) err = e.Error
        AddHandler w.RunWorkerCompleted, done
        Click(start)
        Dim till = Date.Now.AddSeconds(60)
        Do While w.IsBusy And Date.Now < till
            Rig.Pump(100)
        Loop
        Rig.Pump(100)
        RemoveHandler w.RunWorkerCompleted, done
        Assert.That(err, [Is].Null)
    End Sub

    ''' <summary>The mouse moved over the graph to x on its scale.</summary>
    Private Shared Sub MouseTo(g As ZedGraphControl, x As Double)
        Dim p = g.GraphPane.GeneralTransform(x, 100, CoordType.AxisXYScale)
        GetType(Control).GetMethod("OnMouseMove", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(g, {New MouseEventArgs(MouseButtons.None, 0, CInt(p.X), CInt(p.Y), 0)})
        Rig.Pump(100)
    End Sub

    <Test>
    Public Sub BandScopeSweepsTracksTheMouseAndStores()
        Dim f = Rig.Form
        Rig.ShowTab(f.PanoramicTabPage)
        Assert.That(f.ScanBand20.Checked)
        ' Before any sweep the S 9 label and its line stand at 127 of the 0-255 scale, inside the chart.
        Dim pane = f.BandGraphControl.GraphPane
        For Each s9 In pane.GraphObjList.Take(2)
            Assert.That(s9.Location.Transform(pane).Y, [Is].InRange(pane.Chart.Rect.Top, pane.Chart.Rect.Bottom))
        Next
        Click(f.BandSpeed4)
        Click(f.ScanA)
        Dim m = Rig.Mark()
        Sweep(f.BKG_bandscan, f.BandScopeStartButton)
        Dim sent = Rig.Sent(m)
        Dim pts = f.BandGraphControl.GraphPane.CurveList("Signal").Points
        Assert.That(sent.Where(Function(l) l.StartsWith("SM0;")).Count(), [Is].EqualTo(351))
        Assert.That(sent, Has.Some.StartsWith("FA14000000;") And Has.Some.StartsWith("FA14350000;"))
        Assert.That(pts.Count, [Is].EqualTo(355))
        ' 14.012.5 MHz carries a station: the trace peaks there
        Assert.That(pts(2 + 12).Y, [Is].GreaterThan(150))
        Assert.That(pts(2 + 5).Y, [Is].LessThan(100))
        ' tracking: the mouse over 14.100 tunes VFO A; Store 1 keeps it for Load 1
        f.TrackMainRadioButton.Checked = True
        Click(f.TrackEnableRadioButton)
        MouseTo(f.BandGraphControl, 10000)
        Dim here = f.KhzSelLabel.Text
        Assert.That(here, Does.StartWith("14.100"))
        Assert.That(Rig.Radio("FA"), [Is].EqualTo(here.Replace(".", "") & "0"))
        Dim menu = f.BandGraphControl.ContextMenuStrip
        menu.Show(f.BandGraphControl, New Point(50, 50))
        Rig.Pump(100)
        menu.Items("Store1").PerformClick()
        menu.Close()
        Click(f.TrackEnableRadioButton)
        MouseTo(f.BandGraphControl, 20000)
        Click(f.OnFlyLoadButton1)
        Assert.That({Rig.Radio("FA"), f.LoadVfoLabel.Text}, [Is].EqualTo({here.Replace(".", "") & "0", here}))
        ' A custom band typed with one MHz digit is sent with two.
        Click(f.ScanBandCust)
        f.CustBandMhz.Text = "7"
        f.CustBandKhzStart.Text = "000"
        f.CustBandKhzStop.Text = "010"
        m = Rig.Mark()
        Sweep(f.BKG_bandscan, f.BandScopeStartButton)
        Assert.That(Rig.Sent(m), Has.Some.StartsWith("FA07000000;") And Has.Some.StartsWith("FA07001000;") And Has.None.StartsWith("FA7"))
        Click(f.ScanBand20)
        Click(f.OnFlyLoadButton0)
    End Sub

    <Test>
    Public Sub SwrSweepKeysTheRadioAndDrawsTwoTraces()
        Dim f = Rig.Form
        Rig.ShowTab(f.SwrTabPage)
        Dim fa = Rig.Radio("FA")
        For Each b In {f.SwrBandButton5, f.SwrFastButton, f.SwrCw, f.SwrPwrMin, f.TraceASwr, f.TraceBpo}
            Click(b)
        Next
        ' go to the band's ends; the sweep then returns to where the radio was before
        Click(f.GotoEndButton)
        Assert.That(Rig.Radio("FA"), [Is].EqualTo("14349990"))
        Click(f.GotoStartButton)
        Assert.That(Rig.Radio("FA"), [Is].EqualTo("14000000"))
        Dim m = Rig.Mark()
        Rig.Answer(DialogResult.Yes)
        Sweep(f.BKG_swr, f.SwrButton)
        Dim sent = Rig.Sent(m).Select(Function(l) l.Split(ControlChars.Tab)(0)).ToArray()
        Dim steps = sent.Count(Function(l) l = "EU090;")
        Assert.That(steps, [Is].EqualTo(39))
        Assert.That(String.Join("", sent), Does.Contain("MD03;FA14000000;FS1;PC001;TX1;RM6;RM6;RM5;RM5;EU090;").And.Contain("EU090;TX0;FS0;"))
        Dim a = f.SwrGraphControl.GraphPane.CurveList("TraceA").Points
        Dim b2 = f.SwrGraphControl.GraphPane.CurveList("TraceB").Points
        Assert.That({a.Count, b2.Count, a(38).X}, [Is].EqualTo({39, 39, 342}))
        ' trace A is the SWR meter, trace B the power meter, read at each step
        Assert.That(b2(10).Y, [Is].EqualTo(1))
        Assert.That(a(0).Y, [Is].Not.EqualTo(a(20).Y))
        Assert.That({Rig.Radio("TX"), Rig.Radio("FA"), Rig.Radio("MD0")}, [Is].EqualTo({"0", fa, "2"}))
        ' a No to the warning keys nothing
        m = Rig.Mark()
        Rig.Answer(DialogResult.No)
        Click(f.SwrButton)
        Rig.Pump(300)
        Assert.That(Rig.Sent(m), Has.None.StartsWith("TX1"))
        Assert.That(f.SwrButton.Enabled)
    End Sub
End Class
