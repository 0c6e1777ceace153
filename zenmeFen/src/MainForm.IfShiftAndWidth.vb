' Turns mouse drags on the equalizer graph and slider, knob and radio-button changes into command
' strings sent through RS232.WriteLine, and updates the matching labels and graphs at the same
' time. The EQ drag handler sets the band trackbars and then calls their Scroll handlers, so a
' drag takes the same path to the radio as moving a slider by hand. The IF shift and width
' handlers share the fields Offset1 and Offset2. Each one redraws the passband on BwGraph from
' both fields, so whichever handler runs last draws the current state. The restore button resets
' both sliders through those handlers before it sends its own command.
Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.ControlChars
Imports ZedGraph
Imports ComponentFactory.Krypton.Toolkit

Partial Public Class MainForm
    Inherits KryptonForm
#Region "Main Form Code"

    ''' <summary>
    ''' Runs on every mouse move over EqGraph and returns True only while isDragPoint is set.
    ''' ZedGraph treats a True return as a fully handled event and skips its own default mouse
    ''' action. When the return is False, normal graph behaviour such as panning or zooming goes on.
    ''' </summary>
    Private Function EqGraph_MouseMoveEvent(ByVal sender As ZedGraphControl, _
                        ByVal e As System.Windows.Forms.MouseEventArgs) _
                        As Boolean Handles EqGraph.MouseMoveEvent
        Dim x1, y1 As Double, pt As PointF, QValue As Integer
        ' Passed as the sender argument when this method calls the trackbar Scroll handlers
        ' directly. Those handlers are called only for their side effects.
        Dim NoSender As Byte
        If isDragPoint = True Then
            ' Convert the mouse coordinates into user scale values
            pt = New PointF(e.X, e.Y)
            ' Turns the pixel position into graph-scale x and y. x selects frequency within a band
            ' window and y is the gain.
            EqGraph.GraphPane.ReverseTransform(pt, x1, y1)
            ' Gain is held to the range -400 to 200 before it reaches any gain trackbar.
            If y1 > 200 Then y1 = 200
            If y1 < -400 Then y1 = -400

            ' Each band owns a 100-unit window of the x axis. Band 1 spans 100–200, band 2 spans
            ' 200–300 and band 3 spans 300–400, each centred on 150, 250 and 350.
            If SelectedEqCurve = 1 Then

                ' Zero means no modifier key is held, so a plain drag sets frequency and gain.
                ' With Shift, Alt or combined modifiers neither branch runs and the drag changes
                ' nothing.
                If Control.ModifierKeys = 0 Then
                    If x1 < 100 Then x1 = 100
                    If x1 > 200 Then x1 = 200
                    ' Converts the window position to an offset from the band centre in the range
                    ' -50 to 50. For example, x1 = 175.6 gives Int(25.6) = 25.
                    TrackBarFreqLow.Value = Int(x1 - 150)
                    TrackBarFreqLow_Scroll(NoSender, e)

                    ' y1 is a Double here and is converted implicitly to the trackbar's integer
                    ' Value.
                    TrackBarGainLow.Value = y1
                    TrackBarGainLow_Scroll(NoSender, e)
                End If
                ' A Ctrl-drag adjusts Q relative to where the drag began, instead of jumping to an
                ' absolute position.
                If Control.ModifierKeys = Keys.Control Then
                    ' Zero marks that no Ctrl-drag anchor is set yet. The first Ctrl move records
                    ' the mouse x and the current Q fader value, and later moves measure from
                    ' them.
                    If MouseQstart = 0 Then
                        MouseQstart = Int(x1)
                        FaderQstart = TrackBarQlow.Value
                    Else
                        ' Every 4 x-units of travel change Q by one step. For example, an anchor
                        ' of 150 with fader 20 and x1 = 190 gives QValue 10, so Q becomes 30. Int
                        ' rounds down, so a travel of -10 gives -3.
                        QValue = Int((x1 - MouseQstart) / 4)
                        ' The result is held to 5–50. Exactly one of these three assignments
                        ' applies to any sum.
                        If FaderQstart + QValue > 50 Then TrackBarQlow.Value = 50
                        If FaderQstart + QValue < 5 Then TrackBarQlow.Value = 5
                        If ((FaderQstart + QValue) >= 5) And ((FaderQstart + QValue) <= 50) Then TrackBarQlow.Value = FaderQstart + QValue
                        TrackBarQlow_Scroll(NoSender, e)
                    End If
                End If
            End If
            ' Same drag logic as band 1, mapped to the mid-band trackbars and the 200–300 window.
            If SelectedEqCurve = 2 Then
                If Control.ModifierKeys = 0 Then
                    If x1 < 200 Then x1 = 200
                    If x1 > 300 Then x1 = 300
                    TrackBarFreqMid.Value = Int(x1 - 250)
                    TrackBarFreqMid_Scroll(NoSender, e)
                    TrackBarGainMid.Value = y1
                    TrackBarGainMid_Scroll(NoSender, e)
                End If
                If Control.ModifierKeys = Keys.Control Then
                    If MouseQstart = 0 Then
                        MouseQstart = Int(x1)
                        FaderQstart = TrackBarQmid.Value
                    Else
                        QValue = Int((x1 - MouseQstart) / 4)
                        If FaderQstart + QValue > 50 Then TrackBarQmid.Value = 50
                        If FaderQstart + QValue < 5 Then TrackBarQmid.Value = 5
                        If ((FaderQstart + QValue) >= 5) And ((FaderQstart + QValue) <= 50) Then TrackBarQmid.Value = FaderQstart + QValue
                        TrackBarQmid_Scroll(NoSender, e)
                    End If
                End If
            End If
            ' Same drag logic as band 1, mapped to the high-band trackbars and the 300–400 window.
            If SelectedEqCurve = 3 Then
                If Control.ModifierKeys = 0 Then
                    If x1 < 300 Then x1 = 300
                    If x1 > 400 Then x1 = 400
                    TrackBarFreqHigh.Value = Int(x1 - 350)
                    TrackBarFreqHigh_Scroll(NoSender, e)
                    TrackBarGainHigh.Value = y1
                    TrackBarGainHigh_Scroll(NoSender, e)
                End If
                If Control.ModifierKeys = Keys.Control Then
                    If MouseQstart = 0 Then
                        MouseQstart = Int(x1)
                        FaderQstart = TrackBarQhigh.Value
                    Else
                        QValue = Int((x1 - MouseQstart) / 4)
                        If FaderQstart + QValue > 50 Then TrackBarQhigh.Value = 50
                        If FaderQstart + QValue < 5 Then TrackBarQhigh.Value = 5
                        If ((FaderQstart + QValue) >= 5) And ((FaderQstart + QValue) <= 50) Then TrackBarQhigh.Value = FaderQstart + QValue
                        TrackBarQhigh_Scroll(NoSender, e)
                    End If
                End If
            End If
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Knob positions 1 to 19 each tune to a fixed simplex channel. The "FA" command carries the
    ''' frequency in Hz, so 29500000 shows as 29.500 MHz. Any other knob value sends nothing and
    ''' leaves the labels as they were.
    ''' </summary>
    Private Sub FmKnob_ValueChanged(ByVal ValueChangedEventHandler As Object) Handles FmKnob.ValueChanged
        Select Case FmKnob.Value
            ' Positions 1 to 3 step by 10 kHz from 29.500. Position 4 goes to 29.540, and
            ' positions 4 to 19 then step by 10 kHz up to 29.690.
            Case 1
                RS232.WriteLine("FA29500000")
                FmLabel1.Text = "RX : 29.500 Mhz"
                FmLabel2.Text = "TX : 29.500 Mhz"
                FmLabel3.Text = "OFFSET : 0"
                FmLabel4.Text = "SHIFT : Simplex"
            Case 2
                RS232.WriteLine("FA29510000")
                FmLabel1.Text = "RX : 29.510 Mhz"
                FmLabel2.Text = "TX : 29.510 Mhz"
                FmLabel3.Text = "OFFSET : 0"
                FmLabel4.Text = "SHIFT : Simplex"
            Case 3
                RS232.WriteLine("FA29520000")
                FmLabel1.Text = "RX : 29.520 Mhz"
                FmLabel2.Text = "TX : 29.520 Mhz"
                FmLabel3.Text = "OFFSET : 0"
                FmLabel4.Text = "SHIFT : Simplex"
            Case 4
                RS232.WriteLine("FA29540000")
                FmLabel1.Text = "RX : 29.540 Mhz"
                FmLabel2.Text = "TX : 29.540 Mhz"
                FmLabel3.Text = "OFFSET : 0"
                FmLabel4.Text = "SHIFT : Simplex"
            Case 5
                RS232.WriteLine("FA29550000")
                FmLabel1.Text = "RX : 29.550 Mhz"
                FmLabel2.Text = "TX : 29.550 Mhz"
                FmLabel3.Text = "OFFSET : 0"
                FmLabel4.Text = "SHIFT : Simplex"
            Case 6
                RS232.WriteLine("FA29560000")
                FmLabel1.Text = "RX : 29.560 Mhz"
                FmLabel2.Text = "TX : 29.560 Mhz"
                FmLabel3.Text = "OFFSET : 0"
                FmLabel4.Text = "SHIFT : Simplex"
            Case 7
                RS232.WriteLine("FA29570000")
                FmLabel1.Text = "RX : 29.570 Mhz"
                FmLabel2.Text = "TX : 29.570 Mhz"
                FmLabel3.Text = "OFFSET : 0"
                FmLabel4.Text = "SHIFT : Simplex"
            Case 8
                RS232.WriteLine("FA29580000")
                FmLabel1.Text = "RX : 29.580 Mhz"
                FmLabel2.Text = "TX : 29.580 Mhz"
                FmLabel3.Text = "OFFSET : 0"
                FmLabel4.Text = "SHIFT : Simplex"
            Case 9
                RS232.WriteLine("FA29590000")
                FmLabel1.Text = "RX : 29.590 Mhz"
                FmLabel2.Text = "TX : 29.590 Mhz"
                FmLabel3.Text = "OFFSET : 0"
                FmLabel4.Text = "SHIFT : Simplex"
            Case 10
                RS232.WriteLine("FA29600000")
                FmLabel1.Text = "RX : 29.600 Mhz"
                FmLabel2.Text = "TX : 29.600 Mhz"
                FmLabel3.Text = "OFFSET : 0"
                FmLabel4.Text = "SHIFT : Simplex"
            Case 11
                RS232.WriteLine("FA29610000")
                FmLabel1.Text = "RX : 29.610 Mhz"
                FmLabel2.Text = "TX : 29.610 Mhz"
                FmLabel3.Text = "OFFSET : 0"
                FmLabel4.Text = "SHIFT : Simplex"
            Case 12
                RS232.WriteLine("FA29620000")
                FmLabel1.Text = "RX : 29.620 Mhz"
                FmLabel2.Text = "TX : 29.620 Mhz"
                FmLabel3.Text = "OFFSET : 0"
                FmLabel4.Text = "SHIFT : Simplex"
            Case 13
                RS232.WriteLine("FA29630000")
                FmLabel1.Text = "RX : 29.630 Mhz"
                FmLabel2.Text = "TX : 29.630 Mhz"
                FmLabel3.Text = "OFFSET : 0"
                FmLabel4.Text = "SHIFT : Simplex"
            Case 14
                RS232.WriteLine("FA29640000")
                FmLabel1.Text = "RX : 29.640 Mhz"
                FmLabel2.Text = "TX : 29.640 Mhz"
                FmLabel3.Text = "OFFSET : 0"
                FmLabel4.Text = "SHIFT : Simplex"
            Case 15
                RS232.WriteLine("FA29650000")
                FmLabel1.Text = "RX : 29.650 Mhz"
                FmLabel2.Text = "TX : 29.650 Mhz"
                FmLabel3.Text = "OFFSET : 0"
                FmLabel4.Text = "SHIFT : Simplex"
            Case 16
                RS232.WriteLine("FA29660000")
                FmLabel1.Text = "RX : 29.660 Mhz"
                FmLabel2.Text = "TX : 29.660 Mhz"
                FmLabel3.Text = "OFFSET : 0"
                FmLabel4.Text = "SHIFT : Simplex"
            Case 17
                RS232.WriteLine("FA29670000")
                FmLabel1.Text = "RX : 29.670 Mhz"
                FmLabel2.Text = "TX : 29.670 Mhz"
                FmLabel3.Text = "OFFSET : 0"
                FmLabel4.Text = "SHIFT : Simplex"
            Case 18
                RS232.WriteLine("FA29680000")
                FmLabel1.Text = "RX : 29.680 Mhz"
                FmLabel2.Text = "TX : 29.680 Mhz"
                FmLabel3.Text = "OFFSET : 0"
                FmLabel4.Text = "SHIFT : Simplex"
            Case 19
                RS232.WriteLine("FA29690000")
                FmLabel1.Text = "RX : 29.690 Mhz"
                FmLabel2.Text = "TX : 29.690 Mhz"
                FmLabel3.Text = "OFFSET : 0"
                FmLabel4.Text = "SHIFT : Simplex"
        End Select
        ' SimplexFm runs after the labels are set, and only while tab index 8 is selected.
        If A_TabControl.SelectedIndex = 8 Then SimplexFm()
    End Sub 'FM Mode Channels

    ''' <summary>
    ''' Sends the IF shift value to the radio and redraws the passband graph. It stores the slider
    ''' value in Offset2, which the width handler also uses when it draws.
    ''' </summary>
    Private Sub BwShiftTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BwShiftTrackBar.Scroll
        Dim DNFpoints As New PointPairList
        Dim dnfcurve As LineItem
        Dim DnfLine1 As LineObj
        Dim myPaneBw As GraphPane
        Dim NotchCurve As LineItem
        Dim NarFilterLine As LineObj
        myPaneBw = BwGraph.GraphPane '"Bandwidth Shift"
        ' Only the curves are cleared here. The overlay lines live in GraphObjList and are handled
        ' on their own below.
        BwGraph.GraphPane.CurveList.Clear()
        BwGraph.Invalidate()
        'dnf
        DnfLine1 = New LineObj(Color.Cyan, -2000, 78, 4000, 78)
        DnfLine1.Line.Width = 10
        ' The cyan bar along y = 78 is added only while DnfRadioButton is checked. Otherwise every
        ' overlay object is removed, including earlier yellow markers.
        If DnfRadioButton.Checked = True Then
            myPaneBw.GraphObjList.Add(DnfLine1)
        Else
            myPaneBw.GraphObjList.Clear()
        End If

        Dim NotchPoints2 As New PointPairList
        ' A yellow vertical marker at x = 1000 is added on every call, from y 0 to 80.
        NarFilterLine = New LineObj(Color.Yellow, 1000, 0, 1000, 80)
        myPaneBw.GraphObjList.Add(NarFilterLine)

        Offset2 = BwShiftTrackBar.Value
        IFshiftValueLabel.Text = BwShiftTrackBar.Value

        Dim X1 As String = BwShiftTrackBar.Value
        ' Positive values and zero go out as "IS0+" followed by four digits. For example, 25 sends
        ' "IS0+0025" and 0 sends "IS0+0000".
        If X1 >= 0 Then
            If BwShiftTrackBar.Value < 10 Then X1 = "000" & (X1)
            If BwShiftTrackBar.Value >= 10 And BwShiftTrackBar.Value < 100 Then X1 = "00" & (X1)
            If BwShiftTrackBar.Value >= 100 And BwShiftTrackBar.Value < 1000 Then X1 = "0" & (X1)
            RS232.WriteLine("IS0" & "+" & X1)
        Else
            ' Negative values keep their sign and pad the absolute value to four digits. For
            ' example, -25 gives "-0025", so the command is "IS0-0025".
            If BwShiftTrackBar.Value > -10 Then X1 = "-000" & Math.Abs(Val(X1))
            If BwShiftTrackBar.Value <= -10 And BwShiftTrackBar.Value > -100 Then X1 = "-00" & Math.Abs(Val(X1))
            If BwShiftTrackBar.Value <= -100 And BwShiftTrackBar.Value > -1000 Then X1 = "-0" & Math.Abs(Val(X1))
            RS232.WriteLine("IS0" & X1)
        End If

        ' The passband is a ten-point trapezoid. Offset1 pulls both skirts inward, Offset2 slides
        ' the whole shape sideways, and -1000 sets the base position. With both offsets at 0 it
        ' runs from -1000 to 3000. With Offset1 = 750 and Offset2 = 0 it runs from -250 to 2250.
        DNFpoints.Add((0 + Offset1 + Offset2 - 1000), 0)
        DNFpoints.Add((140 + Offset1 + Offset2 - 1000), 41)
        DNFpoints.Add((227 + Offset1 + Offset2 - 1000), 57)
        DNFpoints.Add((400 + Offset1 + Offset2 - 1000), 62)
        DNFpoints.Add((600 + Offset1 + Offset2 - 1000), 62)
        ' The right-hand points subtract Offset1 while the left-hand points add it. This keeps the
        ' shape symmetric as the width changes.
        DNFpoints.Add((3400 - Offset1 + Offset2 - 1000), 62)
        DNFpoints.Add((3600 - Offset1 + Offset2 - 1000), 62)
        DNFpoints.Add((3773 - Offset1 + Offset2 - 1000), 57)
        DNFpoints.Add((3860 - Offset1 + Offset2 - 1000), 41)
        DNFpoints.Add((4000 - Offset1 + Offset2 - 1000), 0)
        dnfcurve = myPaneBw.AddCurve("BandPass", DNFpoints, Color.Blue, 12)
        'NOTCH
        If NotchRadioButton.Checked = True Then
            ' The notch is a V centred on the slider value times 10. For example, 150 places it at
            ' x = 1500.
            Dim notchX As Integer = NotchTrackBar.Value * 10
            Dim NotchWidth1, NotchWidth2 As Integer
            ' A checked NotchWidthRadioButton gives a narrow notch, with inner points at ±10 and
            ' outer points at ±50. Unchecked gives ±100 and ±200. The outer points sit at y = 80
            ' and the floor at y = 20.
            If NotchWidthRadioButton.Checked = True Then NotchWidth1 = 10 : NotchWidth2 = 50
            If NotchWidthRadioButton.Checked = False Then NotchWidth1 = 100 : NotchWidth2 = 200
            NotchPoints2.Add((notchX - NotchWidth2), 80)
            NotchPoints2.Add((notchX - NotchWidth1), 20)
            NotchPoints2.Add((notchX + NotchWidth1), 20)
            NotchPoints2.Add((notchX + NotchWidth2), 80)

            NotchCurve = myPaneBw.AddCurve("Notch", NotchPoints2, Color.Cyan, 12)

            NotchCurve.Line.Width = 2.0F
            NotchCurve.Line.IsAntiAlias = True
            NotchCurve.Line.IsSmooth = True
            NotchCurve.Line.SmoothTension = 0.1F
        End If
        ' Smoothing with a tension of 0.4 rounds the trapezoid corners into a filter-like curve.
        ' The notch uses a lower tension of 0.1, so it keeps a sharper V.
        dnfcurve.Line.Width = 2.5
        dnfcurve.Line.IsAntiAlias = True
        dnfcurve.Line.IsSmooth = True
        dnfcurve.Line.SmoothTension = 0.4F

        ' Invalidate only queues a repaint. AxisChange therefore still rescales the axes to the
        ' new points before the control paints.
        BwGraph.Invalidate()
        BwGraph.AxisChange()
    End Sub

    ''' <summary>
    ''' Turns the width slider into Offset1, shows the matching bandwidth label, sends an "SH0"
    ''' index command and redraws the same passband as the shift handler.
    ''' </summary>
    Private Sub BwWidthTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BwWidthTrackBar.Scroll
        Dim DNFpoints As New PointPairList
        Dim dnfcurve As LineItem
        Dim DnfLine1 As LineObj
        Dim myPaneBw As GraphPane
        Dim NotchCurve As LineItem
        Dim NarFilterLine As LineObj
        myPaneBw = BwGraph.GraphPane '"Bandwidth Shift"
        BwGraph.GraphPane.CurveList.Clear()
        BwGraph.Invalidate()
        'dnf
        DnfLine1 = New LineObj(Color.Cyan, -2000, 78, 4000, 78)
        DnfLine1.Line.Width = 10

        If DnfRadioButton.Checked = True Then
            myPaneBw.GraphObjList.Add(DnfLine1)
        Else
            myPaneBw.GraphObjList.Clear()
        End If

        Dim NotchPoints2 As New PointPairList
        NarFilterLine = New LineObj(Color.Yellow, 1000, 0, 1000, 80)
        myPaneBw.GraphObjList.Add(NarFilterLine)

        ' Offset1 measures distance from slider value 1500, so values equally far above and below
        ' 1500 give the same width.
        Offset1 = Math.Abs(BwWidthTrackBar.Value - 1500)
        ' The first branch applies only when CurrentRtx equals this exact string. Every other
        ' value of CurrentRtx uses the 48-step table below.
        If CurrentRtx = "FT 950" Then
            Dim WidthIndex As Double
            ' A larger Offset1 gives a smaller index, which is a narrower bandwidth. For example,
            ' slider 750 gives Offset1 = 750, then Int(10) = 10, and the index is |10 - 20| = 10,
            ' shown as "1950 Hz". Slider 1500 gives index 20, shown as "3000 Hz".
            WidthIndex = Math.Abs(Int(Offset1 / 75) - 20)
            Select Case WidthIndex
                ' Index 0 comes from slider 0 or 3000 (Offset1 = 1500). It clears the label, and
                ' the command still sends "SH000".
                Case 0
                    IFwidthValueLabel.Text = ""
                Case 1
                    IFwidthValueLabel.Text = "200 Hz"
                Case 2
                    IFwidthValueLabel.Text = "400 Hz"
                Case 3
                    IFwidthValueLabel.Text = "600 Hz"
                Case 4
                    IFwidthValueLabel.Text = "850 Hz"
                Case 5
                    IFwidthValueLabel.Text = "1100 Hz"
                Case 6
                    IFwidthValueLabel.Text = "1350 Hz"
                Case 7
                    IFwidthValueLabel.Text = "1500 Hz"
                Case 8
                    IFwidthValueLabel.Text = "1650 Hz"
                Case 9
                    IFwidthValueLabel.Text = "1800 Hz"
                Case 10
                    IFwidthValueLabel.Text = "1950 Hz"
                Case 11
                    IFwidthValueLabel.Text = "2100 Hz"
                Case 12
                    IFwidthValueLabel.Text = "2250 Hz"
                Case 13
                    IFwidthValueLabel.Text = "2400 Hz"
                Case 14
                    IFwidthValueLabel.Text = "2450 Hz"
                Case 15
                    IFwidthValueLabel.Text = "2500 Hz"
                Case 16
                    IFwidthValueLabel.Text = "2600 Hz"
                Case 17
                    IFwidthValueLabel.Text = "2700 Hz"
                Case 18
                    IFwidthValueLabel.Text = "2800 Hz"
                Case 19
                    IFwidthValueLabel.Text = "2900 Hz"
                Case 20
                    IFwidthValueLabel.Text = "3000 Hz"
            End Select
            ' The index is recomputed with the same formula as WidthIndex. Both must change together or
            ' the label and the command will disagree.
            Dim offsetF As Integer = Math.Abs(Int(Offset1 / 75) - 20)
            Dim OffsetF1 As String = offsetF
            ' The index goes out after "SH0", zero-padded below 10.
            If offsetF < 10 Then OffsetF1 = "0" & offsetF
            ' The label always updates, but the radio receives the width only while IfNor is
            ' checked.
            If IfNor.Checked = True Then RS232.WriteLine("SH0" & OffsetF1)
        Else
            Dim WidthIndex As Double
            ' Here each 48 units of Offset1 is one step from a top index of 31. For example,
            ' slider 1500 gives index 31, shown as "4000 Hz". Slider 750 gives Int(15.625) = 15,
            ' so the index is 16, shown as "2400 Hz".
            WidthIndex = Math.Abs(Int(Offset1 / 48) - 31)
            Select Case WidthIndex
                ' This table has no case for index 0, so at that index the label keeps its
                ' previous text while "SH000" can still be sent.
                Case 1
                    IFwidthValueLabel.Text = "200 Hz"
                Case 2
                    IFwidthValueLabel.Text = "400 Hz"
                Case 3
                    IFwidthValueLabel.Text = "600 Hz"
                Case 4
                    IFwidthValueLabel.Text = "850 Hz"
                Case 5
                    IFwidthValueLabel.Text = "1100 Hz"
                Case 6
                    IFwidthValueLabel.Text = "1350 Hz"
                Case 7
                    IFwidthValueLabel.Text = "1500 Hz"
                Case 8
                    IFwidthValueLabel.Text = "1650 Hz"
                Case 9
                    IFwidthValueLabel.Text = "1800 Hz"
                Case 10
                    IFwidthValueLabel.Text = "1950 Hz"
                Case 11
                    IFwidthValueLabel.Text = "2100 Hz"
                Case 12
                    IFwidthValueLabel.Text = "2150 Hz"
                Case 13
                    IFwidthValueLabel.Text = "2250 Hz"
                Case 14
                    IFwidthValueLabel.Text = "2300 Hz"
                Case 15
                    IFwidthValueLabel.Text = "2350 Hz"
                Case 16
                    IFwidthValueLabel.Text = "2400 Hz"
                Case 17
                    IFwidthValueLabel.Text = "2450 Hz"
                Case 18
                    IFwidthValueLabel.Text = "2500 Hz"
                Case 19
                    IFwidthValueLabel.Text = "2550 Hz"
                Case 20
                    IFwidthValueLabel.Text = "2600 Hz"
                Case 21
                    IFwidthValueLabel.Text = "2650 Hz"
                Case 22
                    IFwidthValueLabel.Text = "2700 Hz"
                Case 23
                    IFwidthValueLabel.Text = "2750 Hz"
                Case 24
                    IFwidthValueLabel.Text = "2800 Hz"
                Case 25
                    IFwidthValueLabel.Text = "2850 Hz"
                Case 26
                    IFwidthValueLabel.Text = "3000 Hz"
                Case 27
                    IFwidthValueLabel.Text = "3200 Hz"
                Case 28
                    IFwidthValueLabel.Text = "3500 Hz"
                Case 29
                    IFwidthValueLabel.Text = "3700 Hz"
                Case 30
                    IFwidthValueLabel.Text = "3900 Hz"
                Case 31
                    IFwidthValueLabel.Text = "4000 Hz"
            End Select
            Dim offsetF As Integer = Math.Abs(Int(Offset1 / 48) - 31)
            Dim OffsetF1 As String = offsetF
            If offsetF < 10 Then OffsetF1 = "0" & offsetF
            If IfNor.Checked = True Then RS232.WriteLine("SH0" & OffsetF1)
        End If

        ' The drawing here matches the shift handler, using the new Offset1 and the current
        ' Offset2.
        DNFpoints.Add((0 + Offset1 + Offset2 - 1000), 0)
        DNFpoints.Add((140 + Offset1 + Offset2 - 1000), 41)
        DNFpoints.Add((227 + Offset1 + Offset2 - 1000), 57)
        DNFpoints.Add((400 + Offset1 + Offset2 - 1000), 62)
        DNFpoints.Add((600 + Offset1 + Offset2 - 1000), 62)
        DNFpoints.Add((3400 - Offset1 + Offset2 - 1000), 62)
        DNFpoints.Add((3600 - Offset1 + Offset2 - 1000), 62)
        DNFpoints.Add((3773 - Offset1 + Offset2 - 1000), 57)
        DNFpoints.Add((3860 - Offset1 + Offset2 - 1000), 41)
        DNFpoints.Add((4000 - Offset1 + Offset2 - 1000), 0)
        dnfcurve = myPaneBw.AddCurve("BandPass", DNFpoints, Color.Blue, 12)
        'NOTCH
        If NotchRadioButton.Checked = True Then
            Dim notchX As Integer = NotchTrackBar.Value * 10
            Dim NotchWidth1, NotchWidth2 As Integer
            If NotchWidthRadioButton.Checked = True Then NotchWidth1 = 10 : NotchWidth2 = 50
            If NotchWidthRadioButton.Checked = False Then NotchWidth1 = 100 : NotchWidth2 = 200
            NotchPoints2.Add((notchX - NotchWidth2), 80)
            NotchPoints2.Add((notchX - NotchWidth1), 20)
            NotchPoints2.Add((notchX + NotchWidth1), 20)
            NotchPoints2.Add((notchX + NotchWidth2), 80)

            NotchCurve = myPaneBw.AddCurve("Notch", NotchPoints2, Color.Cyan, 12)

            NotchCurve.Line.Width = 2.0F
            NotchCurve.Line.IsAntiAlias = True
            NotchCurve.Line.IsSmooth = True
            NotchCurve.Line.SmoothTension = 0.1F
        End If
        dnfcurve.Line.Width = 2.5
        dnfcurve.Line.IsAntiAlias = True
        dnfcurve.Line.IsSmooth = True
        dnfcurve.Line.SmoothTension = 0.4F

        BwGraph.Invalidate()
        BwGraph.AxisChange()

    End Sub

    ''' <summary>
    ''' Restores default IF settings. Slider 750 gives Offset1 = 750, and shift 0 gives "IS0+0000".
    ''' </summary>
    Private Sub WidthShiftRestoreButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WidthShiftRestoreButton.Click
        BwWidthTrackBar.Value = 750
        ' The width handler runs first. The shift handler's redraw then runs last, so the final
        ' curve uses both restored offsets.
        BwWidthTrackBar_Scroll(0, e)
        BwShiftTrackBar.Value = 0
        BwShiftTrackBar_Scroll(0, e)
        NorNarIfSet.CheckedIndex = 0
        BwWidthTrackBar.Enabled = True
        NarFilterGroup.Enabled = False
        ' "NA00" is sent last, after the narrow-filter selection is reset to index 0 and its
        ' controls are disabled.
        RS232.WriteLine("NA00")
    End Sub

    ''' <summary>
    ''' Sends only while focus is inside BeaconGroupBox. A value set by code while focus is
    ''' elsewhere therefore sends nothing to the radio.
    ''' </summary>
    Private Sub CwBeaconSec_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CwBeaconSec.ValueChanged
        If (BeaconGroupBox.ContainsFocus) Then
            ' Str puts a leading space on positive numbers. Trim removes that space before the
            ' value is padded to three digits, so 5 becomes "005".
            RS232.WriteLine(CatCwBeacon & Trim(Str(CwBeaconSec.Value)).ToString.PadLeft(3, "0"))
        End If
    End Sub

    Private Sub BeepLevelTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeepLevelTrackBar.Scroll
        Dim BeepLvl As String
        ' The padded string is used for both the label and the command. For example, 7 gives
        ' "007".
        BeepLvl = (BeepLevelTrackBar.Value).ToString.PadLeft(3, "0")
        BeepLvlLabel.Text = BeepLvl
        RS232.WriteLine(CatBeepLvl & (BeepLvl))
    End Sub

    Private Sub DataLevelInTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataLevelInTrackBar.Scroll
        Dim DataLevL As String
        ' Same three-digit padding as the beep level, sent after CatDataInLvl.
        DataLevL = (DataLevelInTrackBar.Value).ToString.PadLeft(3, "0")
        DataInLabel.Text = (DataLevL)
        RS232.WriteLine(CatDataInLvl & (DataLevL))
    End Sub

    Private Sub DataLevelOutTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataLevelOutTrackBar.Scroll
        Dim DataLevL As String
        ' Same three-digit padding, sent after CatDataOutLvl.
        DataLevL = (DataLevelOutTrackBar.Value).ToString.PadLeft(3, "0")
        DataOutLabel.Text = (DataLevL)
        RS232.WriteLine(CatDataOutLvl & (DataLevL))
    End Sub

    Private Sub DataVoxDelayTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataVoxDelayTrackBar.Scroll
        Dim DataVoxDel As String
        ' The delay is the slider value times 10. The label shows that product in ms and
        ' the command pads it to four digits.
        DataVoxDel = (DataVoxDelayTrackBar.Value * 10)
        DataVoxDelayLabel.Text = DataVoxDelayTrackBar.Value * 10 & " ms"
        ' For example, slider 30 shows "300 ms" and sends "0300".
        RS232.WriteLine(CatDataVoxDel & (DataVoxDel.PadLeft(4, "0")))
    End Sub

    Private Sub DataVoxGainTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataVoxGainTrackBar.Scroll
        Dim DataVoxGain As String
        ' Same three-digit padding, sent after CatDataVoxGain.
        DataVoxGain = (DataVoxGainTrackBar.Value).ToString.PadLeft(3, "0")
        DataVoxGainLabel.Text = (DataVoxGain)
        RS232.WriteLine(CatDataVoxGain & (DataVoxGain))
    End Sub

    Private Sub RttyLevelOutTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RttyLevelOutTrackBar.Scroll
        Dim RttyLevL As String
        ' Same three-digit padding, sent after CatRttyOutLvl.
        RttyLevL = (RttyLevelOutTrackBar.Value).ToString.PadLeft(3, "0")
        RttyOutLabel.Text = (RttyLevL)
        RS232.WriteLine(CatRttyOutLvl & (RttyLevL))

    End Sub

    ''' <summary>
    ''' The handler does not test Checked, so it sends its value whenever the button changes state
    ''' in either direction. This applies to each polarity, tone and shift handler below.
    ''' </summary>
    Private Sub RttyTxNorRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RttyTxNorRadioButton.CheckedChanged
        RS232.WriteLine(CatRttyTxPol & "0")
    End Sub

    Private Sub RttyTxRevRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RttyTxRevRadioButton.CheckedChanged
        RS232.WriteLine(CatRttyTxPol & "1")
    End Sub

    Private Sub RttyRxNorRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RttyRxNorRadioButton.CheckedChanged
        RS232.WriteLine(CatRttyRxPol & "0")
    End Sub

    Private Sub RttyRxRevRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RttyRxRevRadioButton.CheckedChanged
        RS232.WriteLine(CatRttyRxPol & "1")
    End Sub

    ''' <summary>
    ''' High tones send "1" and low tones send "0" after CatRttyTones.
    ''' </summary>
    Private Sub RttyHighTonesRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RttyHighTonesRadioButton.CheckedChanged
        RS232.WriteLine(CatRttyTones & "1")
    End Sub

    Private Sub RttyLowTonesRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RttyLowTonesRadioButton.CheckedChanged
        RS232.WriteLine(CatRttyTones & "0")
    End Sub

    ''' <summary>
    ''' The four shift buttons send "0" to "3" in button order after CatRttyShift.
    ''' </summary>
    Private Sub RttyShiftRadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RttyShiftRadioButton1.CheckedChanged
        RS232.WriteLine(CatRttyShift & "0")
    End Sub

    Private Sub RttyShiftRadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RttyShiftRadioButton2.CheckedChanged
        RS232.WriteLine(CatRttyShift & "1")
    End Sub

    Private Sub RttyShiftRadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RttyShiftRadioButton3.CheckedChanged
        RS232.WriteLine(CatRttyShift & "2")
    End Sub

    Private Sub RttyShiftRadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RttyShiftRadioButton4.CheckedChanged
        RS232.WriteLine(CatRttyShift & "3")
    End Sub

#End Region
End Class
