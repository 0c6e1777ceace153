' Handles the equalizer reset buttons, the processor level slider, the contour controls, the rig
' model cycle button, a serial port status report and the pass band outline on the equalizer
' graph. Every handler sends its result as text lines on the RS232 port. The Cat* prefix fields
' are shared by the processor and mic equalizers and are set by the SetCatConstant* calls, so
' those calls must run before any write that uses them. Memory row 0 holds the current settings,
' and CurrentRtx chooses both the prefix set and the depth of the graph outline.
Imports System.Threading.Thread
Imports System.IO.Ports
Imports System.Runtime.InteropServices
Imports ZedGraph
Imports XComponent.SliderBar

Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Cycled through 1 to 6 by ChangeRtxButton_Click. After 6 it wraps back to 1, so the click
    ''' handler never leaves it at 0.
    ''' </summary>
    Dim RigType As Byte
    ''' <summary>
    ''' Prefix placed before the signed two digit contour gain, for example "+03".
    ''' </summary>
    Dim CatConGain As String
    ''' <summary>
    ''' Prefix placed before the two digit contour Q value, for example "04".
    ''' </summary>
    Dim CatConBndw As String
    ''' <summary>
    ''' Last contour frequency sent, as the unpadded slider value.
    ''' </summary>
    Dim ContourFreq As String
    Dim ContourGain As String
    Dim ContourQ As String

    ''' <summary>
    ''' Resets the processor equalizer to flat. TimerTx is stopped for the whole burst so its sends
    ''' cannot interleave with these nine commands. The processor prefixes are loaded first so the
    ''' shared Cat* fields address the processor bands. At the end the mic prefixes are restored if
    ''' the mic equalizer is engaged.
    ''' </summary>
    Private Sub ProcEqualizerOffButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProcEqualizerOffButton.Click
        TimerTx.Enabled = False
        Select Case CurrentRtx
            Case "FT 9000"
                Call SetCatConstantProcFt9000()
            Case "FT 2000 PEP", "FT 2000D PEP"
                Call SetCatConstantProcFt2000PEP()
            Case "FT 2000", "FT 2000D"
                Call SetCatConstantProcFt2000()
            Case "FT 950"
                Call SetCatConstantProcFt950()
        End Select

        ' The sliders and labels are reset only when this equalizer is the one engaged. Slider
        ' value 25 shows as Q "5" and is sent as "05", and frequency slider -50 shows as "0" and
        ' is sent as "00".
        If ProcEqualizerEngage.Checked Then
            DisplayLowFreq.Text = "0"
            DisplayMidFreq.Text = "0"
            DisplayHighFreq.Text = "0"
            DisplayLowGain.Text = "0"
            DisplayMidGain.Text = "0"
            DisplayHighGain.Text = "0"
            DisplayLowQ.Text = "5"
            DisplayMidQ.Text = "5"
            DisplayHighQ.Text = "5"
            TrackBarGainLow.Value = 0
            TrackBarGainMid.Value = 0
            TrackBarGainHigh.Value = 0
            TrackBarQlow.Value = 25
            TrackBarQmid.Value = 25
            TrackBarQhigh.Value = 25
            TrackBarFreqLow.Value = -50
            TrackBarFreqMid.Value = -50
            TrackBarFreqHigh.Value = -50
            PlotMyGraph()
        End If

        ' Slots 13 to 21 store this equalizer's values in the same low, mid, high order as the
        ' commands below: three frequencies, three gains and three Q values of 5.
        Memory(0, 13) = 0
        Memory(0, 14) = 0
        Memory(0, 15) = 0
        Memory(0, 16) = 0
        Memory(0, 17) = 0
        Memory(0, 18) = 0
        Memory(0, 19) = 5
        Memory(0, 20) = 5
        Memory(0, 21) = 5

        ' Frequency and bandwidth use two unsigned digits and gain uses a sign plus two digits.
        ' WriteLine ends each line with the port's NewLine.
        RS232.WriteLine(CatFreqLow & "00")
        RS232.WriteLine(CatFreqMid & "00")
        RS232.WriteLine(CatFreqHig & "00")
        RS232.WriteLine(CatGainLow & "+00")
        RS232.WriteLine(CatGainMid & "+00")
        RS232.WriteLine(CatGainHig & "+00")
        RS232.WriteLine(CatBndwLow & "05")
        RS232.WriteLine(CatBndwMid & "05")
        RS232.WriteLine(CatBndwHig & "05")

        ' Mode index 0 is the processor view, so the sub plot is cleared only when it is showing
        ' the equalizer just reset.
        If EqualizerMode.CheckedIndex = 0 Then
            Call ClearSubPlotGraph()
        End If

        ' The Cat* fields now hold processor prefixes, so they are switched back to the mic set
        ' whenever the mic equalizer is engaged.
        If MicEqualizerEngage.Checked Then
            Select Case CurrentRtx
                Case "FT 9000"
                    Call SetCatConstantEquFt9000()
                Case "FT 2000 PEP", "FT 2000D PEP"
                    Call SetCatConstantEquFt2000PEP()
                Case "FT 2000", "FT 2000D"
                    Call SetCatConstantEquFt2000()
                Case "FT 950"
                    Call SetCatConstantEquFt950()
            End Select
        End If

        TimerTx.Enabled = True
    End Sub

    ''' <summary>
    ''' Mirror of ProcEqualizerOffButton_Click for the mic equalizer. It loads the mic prefixes,
    ''' resets the UI when the mic equalizer is engaged, stores the values in Memory slots 1 to 9,
    ''' sends the flat settings, and clears the sub plot for mode index 1. It then restores the
    ''' processor prefixes if that equalizer is engaged.
    ''' </summary>
    Private Sub EqualizerOffButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EqualizerOffButton.Click
        TimerTx.Enabled = False
        Select Case CurrentRtx
            Case "FT 2000 PEP", "FT 2000D PEP"
                Call SetCatConstantEquFt2000PEP()
            Case "FT 2000", "FT 2000D"
                Call SetCatConstantEquFt2000()
            Case "FT 950"
                Call SetCatConstantEquFt950()
            Case "FT 9000"
                Call SetCatConstantEquFt9000()
        End Select

        If MicEqualizerEngage.Checked Then
            DisplayLowFreq.Text = "0"
            DisplayMidFreq.Text = "0"
            DisplayHighFreq.Text = "0"
            DisplayLowGain.Text = "0"
            DisplayMidGain.Text = "0"
            DisplayHighGain.Text = "0"
            DisplayLowQ.Text = "5"
            DisplayMidQ.Text = "5"
            DisplayHighQ.Text = "5"
            TrackBarGainLow.Value = 0
            TrackBarGainMid.Value = 0
            TrackBarGainHigh.Value = 0
            TrackBarQlow.Value = 25
            TrackBarQmid.Value = 25
            TrackBarQhigh.Value = 25
            TrackBarFreqLow.Value = -50
            TrackBarFreqMid.Value = -50
            TrackBarFreqHigh.Value = -50
            PlotMyGraph()
        End If

        ' Slots 1 to 9 are the mic equalizer's counterpart of slots 13 to 21.
        Memory(0, 1) = 0
        Memory(0, 2) = 0
        Memory(0, 3) = 0
        Memory(0, 4) = 0
        Memory(0, 5) = 0
        Memory(0, 6) = 0
        Memory(0, 7) = 5
        Memory(0, 8) = 5
        Memory(0, 9) = 5

        RS232.WriteLine(CatFreqLow & "00")
        RS232.WriteLine(CatFreqMid & "00")
        RS232.WriteLine(CatFreqHig & "00")
        RS232.WriteLine(CatGainLow & "+00")
        RS232.WriteLine(CatGainMid & "+00")
        RS232.WriteLine(CatGainHig & "+00")
        RS232.WriteLine(CatBndwLow & "05")
        RS232.WriteLine(CatBndwMid & "05")
        RS232.WriteLine(CatBndwHig & "05")

        If EqualizerMode.CheckedIndex = 1 Then
            Call ClearSubPlotGraph()
        End If

        If ProcEqualizerEngage.Checked Then
            Select Case CurrentRtx
                Case "FT 2000 PEP", "FT 2000D PEP"
                    Call SetCatConstantProcFt2000PEP()
                Case "FT 2000", "FT 2000D"
                    Call SetCatConstantProcFt2000()
                Case "FT 950"
                    Call SetCatConstantProcFt950()
                Case "FT 9000"
                    Call SetCatConstantProcFt9000()
            End Select
        End If

        TimerTx.Enabled = True

    End Sub

    ''' <summary>
    ''' The label shows the truncated percentage of the maximum. With value 37 and maximum 70 it
    ''' computes 52.86 and shows "52 %". The command pads the raw value to three digits, giving
    ''' "PL037", and Memory(0, 11) keeps that raw value.
    ''' </summary>
    Private Sub ProcLevelCursor_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProcLevelCursor.Scroll
        Dim MyString As String = CStr(ProcLevelCursor.Value)
        ProcLabel.Text = Int((ProcLevelCursor.Value / ProcLevelCursor.Maximum) * 100) & " %"
        RS232.WriteLine("PL" & MyString.PadLeft(3, "0"c))
        Memory(0, 11) = ProcLevelCursor.Value
    End Sub

    ''' <summary>
    ''' With handshaking on, the RTS and DTR always-on boxes are disabled. This matches DbgRs232,
    ''' which lists DTR and RTS only when Handshake is None.
    ''' </summary>
    Private Sub HandshakeOnRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HandshakeOnRadioButton.CheckedChanged
        If HandshakeOnRadioButton.Checked Then
            RtsAlwaysOnCheckBox.Enabled = False
            DtrAlwaysOnCheckBox.Enabled = False
        Else
            RtsAlwaysOnCheckBox.Enabled = True
            DtrAlwaysOnCheckBox.Enabled = True
        End If
    End Sub



    ''' <summary>
    ''' Cases 2 and 4 share one command preset and cases 3 and 5 share another; only the form preset
    ''' differs between them. The chosen model string is saved to settings on every click.
    ''' </summary>
    Private Sub ChangeRtxButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeRtxButton.Click
        RigType = RigType + 1
        If RigType = 7 Then
            RigType = 1
        End If

        Select Case RigType
            Case 1
                Call PresetCatFT950()
                Call PresetFormFT950()
                My.Settings.Rtx_preset = "FT 950"
            Case 2
                Call PresetCatFT2000()
                Call PresetFormFT2000()
                My.Settings.Rtx_preset = "FT 2000"
            Case 3
                Call PresetCatFT2000PEP()
                Call PresetFormFT2000PEP()
                My.Settings.Rtx_preset = "FT 2000 PEP"
            Case 4
                Call PresetCatFT2000()
                Call PresetFormFT2000D()
                My.Settings.Rtx_preset = "FT 2000D"
            Case 5
                Call PresetCatFT2000PEP()
                Call PresetFormFT2000DPEP()
                My.Settings.Rtx_preset = "FT 2000D PEP"
            Case 6
                Call PresetCatFT9000()
                Call PresetFormFT9000()
                My.Settings.Rtx_preset = "FT 9000"
        End Select
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' The label shows the slider value times 100 and the command pads the value to two digits.
    ''' Slider 7 shows "700" and sends "CO0107".
    ''' </summary>
    Private Sub TrackBarContourFreq_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarContourFreq.Scroll
        ContourFreq = CStr(TrackBarContourFreq.Value)
        DisplayContourFreq.Text = CStr(TrackBarContourFreq.Value * 100)
        RS232.WriteLine("CO01" & ContourFreq.PadLeft(2, "0"c))

        Call PlotMyContour()
    End Sub

    ''' <summary>
    ''' Formats the gain as a sign plus two digits. -5 becomes "-05", because Mid takes the digit
    ''' after the minus sign. 3 becomes "+03" and 12 becomes "+12". -12 and lower pass through
    ''' unchanged as "-12". Each test reads the already formatted string, but Val of "-05" or "+03"
    ''' gives the same number, so at most one branch changes the value.
    ''' </summary>
    Private Sub TrackBarContourGain_Scroll_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarContourGain.Scroll
        ContourGain = CStr(TrackBarContourGain.Value)
        If Val(ContourGain) < 0 And Val(ContourGain) > -10 Then
            ContourGain = "-0" & Mid(CStr(TrackBarContourGain.Value), 2, 1)
        End If
        If Val(ContourGain) >= 0 And Val(ContourGain) < 10 Then
            ContourGain = "+0" & TrackBarContourGain.Value
        End If
        If Val(ContourGain) >= 10 Then
            ContourGain = "+" & TrackBarContourGain.Value
        End If

        DisplayContourGain.Text = ContourGain
        RS232.WriteLine(CatConGain & ContourGain)

        Call PlotMyContour()
    End Sub

    ''' <summary>
    ''' Values below 10 get a leading zero, so 4 is sent as "04" while the label shows "4".
    ''' </summary>
    Private Sub TrackBarContourQ_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarContourQ.Scroll
        ContourQ = CStr(TrackBarContourQ.Value)
        If Val(ContourQ) < 10 Then
            ContourQ = "0" & CStr(TrackBarContourQ.Value)
        End If
        DisplayContourQ.Text = CStr(TrackBarContourQ.Value)
        RS232.WriteLine(CatConBndw & ContourQ)
        Call PlotMyContour()
    End Sub

    ''' <summary>
    ''' Sends "CO0000" to switch the contour off and "CO0001" to switch it on.
    ''' </summary>
    Private Sub ContourOnOffButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContourOnOffButton.CheckedChanged

        If ContourOnOffButton.Checked = False Then
            RS232.WriteLine("CO0" & "000")
        Else
            RS232.WriteLine("CO0" & "001")
        End If
    End Sub

    ''' <summary>
    ''' Builds a CRLF separated report of the port's settings and line states for display, headed by
    ''' the caller label passed in DbgMessage. The NewLine entry shows the character code of its
    ''' first character. The report ends with the port names found on the machine, separated by
    ''' spaces, and the runtime version. It is returned as an Object holding a String.
    ''' </summary>
    Public Function DbgRs232(ByVal DbgMessage As Object) As Object
        Dim Dbg As String = "RS232 INFO" + Chr(13) + Chr(10)
        Dbg += "Exec from : " & DbgMessage & Chr(13) & Chr(10)
        Dbg += "Port Name   : " & RS232.PortName & Chr(13) & Chr(10)
        Dbg += "Is Open     : " & RS232.IsOpen & Chr(13) & Chr(10)
        Dbg += "Baud Rate   : " & RS232.BaudRate & Chr(13) & Chr(10)
        Dbg += "Data Bits   : " & RS232.DataBits & Chr(13) & Chr(10)
        Dbg += "Parity      : " & RS232.Parity & Chr(13) & Chr(10)
        Dbg += "Stop Bits   : " & RS232.StopBits & Chr(13) & Chr(10)
        Dbg += "Cd Holding  : " & RS232.CDHolding & Chr(13) & Chr(10)
        Dbg += "Cts Holding : " & RS232.CtsHolding & Chr(13) & Chr(10)
        Dbg += "Dsr Holding : " & RS232.DsrHolding & Chr(13) & Chr(10)
        If RS232.Handshake = Handshake.None Then
            Dbg += "Dtr Enable  : " & RS232.DtrEnable & Chr(13) & Chr(10)
            Dbg += "Rts Enable  : " & RS232.RtsEnable & Chr(13) & Chr(10)
        End If
        Dbg += "Handshake   : " & RS232.Handshake & Chr(13) & Chr(10)
        Dbg += "Break State  : " & RS232.BreakState & Chr(13) & Chr(10)
        Dbg += "Discard null : " & RS232.DiscardNull & Chr(13) & Chr(10)
        Dbg += "New Line Asc : " & Asc(RS232.NewLine) & Chr(13) & Chr(10)
        Dbg += "Bytes to Read    : " & RS232.BytesToRead & Chr(13) & Chr(10)
        Dbg += "Read Buffer Size : " & RS232.ReadBufferSize & Chr(13) & Chr(10)
        Dbg += "Read Timeout     : " & RS232.ReadTimeout & Chr(13) & Chr(10)
        Dbg += "Rx Bytes Thrshld : " & RS232.ReceivedBytesThreshold & Chr(13) & Chr(10)
        Dbg += "Bytes to Write    : " & RS232.BytesToWrite & Chr(13) & Chr(10)
        Dbg += "Write Buffer Size : " & RS232.WriteBufferSize & Chr(13) & Chr(10)
        Dbg += "Write Timeout     : " & RS232.WriteTimeout & Chr(13) & Chr(10)
        Dbg += "Parity Replace    : " & RS232.ParityReplace & Chr(13) & Chr(10)
        Dbg += "Ports available   : "
        Dim AvailablePort As String
        For Each AvailablePort In SerialPort.GetPortNames()
            Dbg += AvailablePort & " "
        Next
        Dbg += Chr(13) & Chr(10)
        Dbg += "Framework dot Net : " & System.Environment.Version.ToString & Chr(13) & Chr(10)
        Return Dbg
    End Function

    ''' <summary>
    ''' Edits the existing "EqBand" curve in place and does not refresh the graph control. The curve
    ''' must have at least 11 points, which trace a closed outline: points 0 to 5 run left to right
    ''' along the upper edge, and points 6 to 10 return right to left along the lower edge to the
    ''' start.
    ''' </summary>
    Public Sub DrawPassBand()
        Dim MyCurve As CurveItem
        Dim MyPoints As IPointListEdit
        Dim MyPane As GraphPane = EqGraph.GraphPane
        MyCurve = MyPane.CurveList("EqBand")
        MyPoints = CType(MyCurve.Points, IPointListEdit)

        ' Cases 0 to 4 move both edges 10 units inward per step; case 0 spans X 50 to 450 and case
        ' 4 spans 90 to 410. Case 5 is wider and shifted, spanning 0 to 470. Any other value
        ' leaves X unchanged but still resets Y.
        Select Case MyPassBand
            Case 0
                MyPoints(0).X = 50
                MyPoints(1).X = 70
                MyPoints(2).X = 110
                MyPoints(3).X = 390
                MyPoints(4).X = 430
                MyPoints(5).X = 450
                MyPoints(6).X = 430
                MyPoints(7).X = 390
                MyPoints(8).X = 110
                MyPoints(9).X = 70
                MyPoints(10).X = 50
            Case 1
                MyPoints(0).X = 60
                MyPoints(1).X = 80
                MyPoints(2).X = 120
                MyPoints(3).X = 380
                MyPoints(4).X = 420
                MyPoints(5).X = 440
                MyPoints(6).X = 420
                MyPoints(7).X = 380
                MyPoints(8).X = 120
                MyPoints(9).X = 80
                MyPoints(10).X = 60
            Case 2
                MyPoints(0).X = 70
                MyPoints(1).X = 90
                MyPoints(2).X = 130
                MyPoints(3).X = 370
                MyPoints(4).X = 410
                MyPoints(5).X = 430
                MyPoints(6).X = 410
                MyPoints(7).X = 370
                MyPoints(8).X = 130
                MyPoints(9).X = 90
                MyPoints(10).X = 70
            Case 3
                MyPoints(0).X = 80
                MyPoints(1).X = 100
                MyPoints(2).X = 140
                MyPoints(3).X = 360
                MyPoints(4).X = 400
                MyPoints(5).X = 420
                MyPoints(6).X = 400
                MyPoints(7).X = 360
                MyPoints(8).X = 140
                MyPoints(9).X = 100
                MyPoints(10).X = 80
            Case 4
                MyPoints(0).X = 90
                MyPoints(1).X = 110
                MyPoints(2).X = 150
                MyPoints(3).X = 350
                MyPoints(4).X = 390
                MyPoints(5).X = 410
                MyPoints(6).X = 390
                MyPoints(7).X = 350
                MyPoints(8).X = 150
                MyPoints(9).X = 110
                MyPoints(10).X = 90
            Case 5
                MyPoints(0).X = 0
                MyPoints(1).X = 20
                MyPoints(2).X = 60
                MyPoints(3).X = 410
                MyPoints(4).X = 450
                MyPoints(5).X = 470
                MyPoints(6).X = 450
                MyPoints(7).X = 410
                MyPoints(8).X = 60
                MyPoints(9).X = 20
                MyPoints(10).X = 0
        End Select

        ' The upper half climbs from 0 through 35 to a flat top of 200 and falls back to 0.
        MyPoints(0).Y = 0
        MyPoints(1).Y = 35
        MyPoints(2).Y = 200
        MyPoints(3).Y = 200
        MyPoints(4).Y = 35
        MyPoints(5).Y = 0
        MyPoints(6).Y = -35
        ' IndexOf > 0 needs "PEP" after the first character, which holds for the model strings
        ' used here. Those models and the one exact match get a lower half twice as deep: -400
        ' instead of -200.
        If CurrentRtx.IndexOf("PEP") > 0 Or CurrentRtx = "FT 9000" Then
            MyPoints(7).Y = -400
            MyPoints(8).Y = -400
        Else
            MyPoints(7).Y = -200
            MyPoints(8).Y = -200
        End If

        MyPoints(9).Y = -35
        MyPoints(10).Y = 0
    End Sub

    ''' <summary>
    ''' Checks the radio button that matches MyPassBand, using the same 0 to 5 cases as
    ''' DrawPassBand. Any other value checks nothing.
    ''' </summary>
    Public Sub SetPassBandButtons()

        Select Case MyPassBand
            Case 0
                B_0503000.Checked = True
            Case 1
                B_1002900.Checked = True
            Case 2
                B_2002800.Checked = True
            Case 3
                B_3002700.Checked = True
            Case 4
                B_4002600.Checked = True
            Case 5
                B_0003000.Checked = True
        End Select

    End Sub

End Class
