''' <summary>Start and connect.</summary>
Public Class StartTests
    <Test>
    Public Sub StartScreenListsPortsRigsAndOffersConnect()
        ' A second form, separate from Rig.Form and disposed by Using, shows the screen as it
        ' looks before any connection.
        Using f As New zenmeFen.MainForm()
            f.Show()
            Rig.Pump(200)
            ' The port the simulated radio uses is read from the RADIO_PORT environment variable.
            Assert.That(f.ComPortListBox.Items, Has.Member(Environment.GetEnvironmentVariable("RADIO_PORT")))
            Assert.That(f.RtxList.Items.Cast(Of String)(), [Is].EqualTo({"FT 950", "FT 2000", "FT 2000D", "FT 2000 PEP", "FT 2000D PEP", "FT 9000"}))
            Assert.That(f.A_Connect.Enabled And f.A_Connect.Visible)
            ' The tab control stays hidden until a connection is made.
            Assert.That(f.A_TabControl.Visible, [Is].False)
        End Using
        ' The port saved last is gone: none is chosen, and Connect reports the error and stays to be pressed again.
        Dim settings = zenmeFen.My.MySettings.Default, kept = settings.ComPreset
        ' The count of ports is one past the last index, so the saved choice points at no port;
        ' the Finally block restores it.
        settings.ComPreset = IO.Ports.SerialPort.GetPortNames().Length
        Try
            Using f As New zenmeFen.MainForm()
                f.Show()
                Rig.Pump(200)
                Assert.That(f.ComPortListBox.SelectedIndex, [Is].EqualTo(-1))
                Dim said = Rig.Said.Count
                f.A_Connect.PerformClick()
                Rig.Pump(200)
                Assert.That(Rig.Said.Skip(said), Has.Some.StartsWith("RS232 connection error"))
                Assert.That(f.A_Connect.Visible And Not f.A_TabControl.Visible)
            End Using
        Finally
            settings.ComPreset = kept
        End Try
    End Sub

    <Test>
    Public Sub ConnectShowsTheRadiosVfoA()
        Assert.That(Rig.Form.A_TabControl.Visible)
        ' The ID command is among those sent during the connection made for the test run.
        Assert.That(Rig.Sent(), Has.Some.StartsWith("ID;"))
        Rig.ShowTab(Rig.Form.DialTabPage)
        Assert.That(Rig.Form.MainVfoDisplay.Text, Does.Contain("14.250.00"))
    End Sub
End Class
