' Restores a saved receive preset onto the form and the radio, and resets the contour controls.
' ProcessRxLoad fetches one comma-separated line from RxPreset and reads it field by field into
' check buttons, radio buttons and track bars. For many fields it also calls the matching Scroll
' handler or writes a CAT command to RS232, so the radio follows the form. TimerRx is switched off
' for the whole load and switched back on at the end. The contour reset handler sets the three
' contour sliders to fixed values, redraws the plot and sends the contour commands itself.
Imports System.IO.Ports
Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' The three D/P pairs are selected by the AGC field in ProcessRxLoad and copied into
    ''' CatAgcDelay and CatAgcPeak.
    ''' </summary>
    Dim CatAgcFasD As String
    Dim CatAgcFasP As String
    Dim CatAgcMidD As String
    Dim CatAgcMidP As String
    Dim CatAgcSloD As String
    Dim CatAgcSloP As String
    Dim CatAgcDelay As String
    Dim CatAgcPeak As String

Public Sub ProcessRxLoad(ByVal Setting As Object)

        ' The timer stays off until the last line, so an exception from any step below, such as a
        ' short line or a value a control rejects, returns with TimerRx still disabled.
        TimerRx.Enabled = False
        Dim line As String
        line = RxPreset(Setting)
        Dim parsedLine() As String

        Dim Delimeters As Char() = New Char(0) {}
        Delimeters(0) = ","

        ' Fields are read by fixed position up to index 30, so the line needs at least 31 fields
        ' or indexing throws; Val turns a blank or non-numeric field into 0.
        parsedLine = line.Split(Delimeters)
        If Val(parsedLine(0)) = 0 Then
            ContourOnOffButton.Checked = False
        Else
            ContourOnOffButton.Checked = True
        End If
        TrackBarContourFreq.Value = Val(parsedLine(1))
        DisplayContourFreq.Text = TrackBarContourFreq.Value * 100
        ContourFreq = TrackBarContourFreq.Value
        ' Single-digit values get a leading zero, e.g. 5 becomes "05", while DisplayContourFreq
        ' shows the value times 100, here 500.
        If Val(ContourFreq) < 10 Then ContourFreq = "0" & TrackBarContourFreq.Value
        TrackBarContourGain.Value = Val(parsedLine(2))
        ContourGain = TrackBarContourGain.Value
        ' Gain becomes a sign plus two digits: -3 takes the digit from "-3" and gives "-03", 4
        ' gives "+04", 12 gives "+12". The checks run in order on the updated string, so a padded
        ' value is not padded again; -10 and below stay as the plain number, e.g. "-12".
        If Val(ContourGain) < 0 And Val(ContourGain) > -10 Then ContourGain = "-0" & Mid(TrackBarContourGain.Value, 2, 1)
        If Val(ContourGain) >= 0 And Val(ContourGain) < 10 Then ContourGain = "+0" & TrackBarContourGain.Value
        If Val(ContourGain) >= 10 Then ContourGain = "+" & TrackBarContourGain.Value
        DisplayContourGain.Text = ContourGain
        TrackBarContourQ.Value = Val(parsedLine(3))
        ContourQ = TrackBarContourQ.Value
        ' Q is padded the same way as frequency, so 6 becomes "06".
        If Val(ContourQ) < 10 Then ContourQ = "0" & TrackBarContourQ.Value
        DisplayContourQ.Text = TrackBarContourQ.Value
        ' The contour command goes out and the plot is redrawn only after all three contour values
        ' are formatted.
        SendCurrentContour()
        PlotMyContour()
        ' The AF gain field is applied only when IncludeAFrecall is checked; otherwise the current
        ' AF setting is kept.
        If IncludeAFrecall.Checked = True Then
            AfTrackBar.Value = Val(parsedLine(4))
            Dim CATvalue As String
            CATvalue = AfTrackBar.Value
            AfTrackBar.Value = CATvalue
            ' Padded to three digits, so 7 sends "AG0007", 45 sends "AG0045" and 150 sends
            ' "AG0150".
            If Val(CATvalue) < 10 Then CATvalue = "00" & CATvalue
            If Val(CATvalue) >= 10 And Val(CATvalue) < 100 Then CATvalue = "0" & CATvalue
            RS232.WriteLine("AG0" & CATvalue)
        End If
        ' Field 30 is read ahead of field 6, so BwWidthTrackBar already has its enabled state when
        ' its value is restored. Any nonzero value selects narrow mode and maps to a filter index
        ' by subtracting 100, so 102 selects index 2.
        If Val(parsedLine(30)) = 0 Then
            NorNarIfSet.CheckedIndex = 0
            BwWidthTrackBar.Enabled = True
            NarFilterGroup.Enabled = False
            RS232.WriteLine("NA00")
        Else
            NorNarIfSet.CheckedIndex = 1
            BwWidthTrackBar.Enabled = False
            NarFilterGroup.Enabled = True
            RS232.WriteLine("NA01")
            NarrowFiltersSet.CheckedIndex = Val(parsedLine(30)) - 100
        End If
        'Passband Shift
        BwWidthTrackBar.Value = Val(parsedLine(6))
        ' Setting Value in code does not raise a WinForms TrackBar Scroll event, so each handler
        ' is called directly with Nothing arguments to apply the new value as a user drag would.
        BwWidthTrackBar_Scroll(Nothing, Nothing)
        BwShiftTrackBar.Value = Val(parsedLine(7))
        BwShiftTrackBar_Scroll(Nothing, Nothing)
        LsbRxCarrierTrackBar.Value = Val(parsedLine(8))
        LsbRxCarrierTrackBar_Scroll(Nothing, Nothing)
        UsbRxCarrierTrackBar.Value = Val(parsedLine(9))
        UsbRxCarrierTrackBar_Scroll(Nothing, Nothing)
        RfGainTrackBar.Value = Val(parsedLine(10))
        RfGainTrackBar_Scroll(Nothing, Nothing)
        If Val(parsedLine(11)) = 0 Then
            SharpButton.Checked = True
        Else
            SoftButton.Checked = True
        End If
        ' Values outside 0 to 2 match no Case and leave these three buttons as they were; the
        ' later Select blocks on fields 26 and 27 behave the same way.
        Select Case Val(parsedLine(12))
            Case 0
                SteepButton.Checked = True
            Case 1
                MediumButton.Checked = True
            Case 2
                GentleButton.Checked = True
        End Select
        DnrTrackBar.Value = Val(parsedLine(13))
        DnrTrackBar_Scroll(Nothing, Nothing)
        If Val(parsedLine(14)) = 0 Then
            DnrRadioButton.Checked = False
        Else
            DnrRadioButton.Checked = True
        End If
        If Val(parsedLine(15)) = 0 Then
            NotchRadioButton.Checked = False
        Else
            NotchRadioButton.Checked = True
        End If
        NotchTrackBar.Value = Val(parsedLine(16))
        NotchTrackBar_Scroll(Nothing, Nothing)
        If Val(parsedLine(17)) = 0 Then
            NotchWidthRadioButton.Checked = False
        Else
            NotchWidthRadioButton.Checked = True
        End If
        If Val(parsedLine(18)) = 0 Then
            NbRadioButton.Checked = False
        Else
            NbRadioButton.Checked = True
        End If
        NbTrackBar.Value = Val(parsedLine(19))
        NbTrackBar_Scroll(Nothing, Nothing)
        ' These two fields use the opposite sense: 0 checks the button and any other value clears
        ' it.
        If Val(parsedLine(20)) = 0 Then
            NbWidthRadioButton.Checked = True
        Else
            NbWidthRadioButton.Checked = False
        End If
        If Val(parsedLine(21)) = 0 Then
            DnfRadioButton.Checked = True
        Else
            DnfRadioButton.Checked = False
        End If
        ' Mode 0 disables the delay and peak controls and sends GT00. Modes 1, 2 and 3 pick the
        ' Slo, Mid or Fas pair and send GT03, GT02 and GT01, so the CAT number runs opposite to
        ' the stored one.
        Select Case Val(parsedLine(22))
            Case 0
                AgcDelayTrackBar.Enabled = False
                AgcPeakTrackBar.Enabled = False
                AgcLabel1.Enabled = False
                AgcLabel2.Enabled = False
                AgcDelayLabel.Enabled = False
                AgcPeakLabel.Enabled = False
                RS232.WriteLine("GT00")
            Case 1
                CatAgcDelay = CatAgcSloD
                CatAgcPeak = CatAgcSloP
                AgcDelayTrackBar.Enabled = True
                AgcPeakTrackBar.Enabled = True
                AgcLabel1.Enabled = True
                AgcLabel2.Enabled = True
                AgcDelayLabel.Enabled = True
                AgcPeakLabel.Enabled = True
                ' In each enabled case CatAgcDelay and CatAgcPeak are assigned before
                ' ReadCurrentRtxAgc is called.
                ReadCurrentRtxAgc()
                RS232.WriteLine("GT03")
            Case 2
                CatAgcDelay = CatAgcMidD
                CatAgcPeak = CatAgcMidP
                AgcDelayTrackBar.Enabled = True
                AgcPeakTrackBar.Enabled = True
                AgcLabel1.Enabled = True
                AgcLabel2.Enabled = True
                AgcDelayLabel.Enabled = True
                AgcPeakLabel.Enabled = True
                ReadCurrentRtxAgc()
                RS232.WriteLine("GT02")
            Case 3
                CatAgcDelay = CatAgcFasD
                CatAgcPeak = CatAgcFasP
                AgcDelayTrackBar.Enabled = True
                AgcPeakTrackBar.Enabled = True
                AgcLabel1.Enabled = True
                AgcLabel2.Enabled = True
                AgcDelayLabel.Enabled = True
                AgcPeakLabel.Enabled = True
                ReadCurrentRtxAgc()
                RS232.WriteLine("GT01")
        End Select
        If Val(parsedLine(23)) = 1 Then
            AgcCurveRadioButton.Checked = True
        Else
            AgcCurveRadioButton.Checked = False
        End If
        ' Delay and peak are restored after the mode, so in mode 0 the sliders get their values
        ' while disabled.
        AgcDelayTrackBar.Value = Val(parsedLine(24))
        AgcDelayTrackBar_Scroll(Nothing, Nothing)
        AgcPeakTrackBar.Value = Val(parsedLine(25))
        AgcPeakTrackBar_Scroll(Nothing, Nothing)
        Select Case Val(parsedLine(26))
            Case 0
                IpoButton.Checked = True
            Case 1
                Amp1Button.Checked = True
            Case 2
                Amp2Button.Checked = True
        End Select
        Select Case Val(parsedLine(27))
            Case 0
                AttOffButton.Checked = True
            Case 1
                Att6Button.Checked = True
            Case 2
                Att12Button.Checked = True
            Case 3
                Att18Button.Checked = True
        End Select
        ' Only 1 to 4 send a command; 0 or any other value sends nothing.
        Select Case Val(parsedLine(28))
            Case 1
                RS232.WriteLine("AN01")
            Case 2
                RS232.WriteLine("AN02")
            Case 3
                RS232.WriteLine("AN03")
            Case 4
                RS232.WriteLine("AN04")
        End Select
        ' Values 0 to 3 map straight to RF00 to RF03; any other value sends nothing.
        Select Case Val(parsedLine(29))
            Case 0
                RS232.WriteLine("RF00")
            Case 1
                RS232.WriteLine("RF01")
            Case 2
                RS232.WriteLine("RF02")
            Case 3
                RS232.WriteLine("RF03")
        End Select
        ' Reached only when every step above finished without an exception.
        TimerRx.Enabled = True
    End Sub

    Private Sub ContourResetButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContourResetButton.Click
        ' The slider goes to 20, so the display shows "2000" and the
        ' command is "CO0120". Reset leaves ContourOnOffButton as it is.
        TrackBarContourFreq.Value = 20
        DisplayContourFreq.Text = TrackBarContourFreq.Value * 100
        ContourFreq = TrackBarContourFreq.Value
        ' Gain and Q are set as the fixed strings "+00" and "06" rather than through the padding
        ' in ProcessRxLoad; ContourFreq needs no padding at 20.
        TrackBarContourGain.Value = 0
        DisplayContourGain.Text = "+00"
        ContourGain = TrackBarContourGain.Value
        TrackBarContourQ.Value = 6
        DisplayContourQ.Text = TrackBarContourQ.Value
        ContourQ = TrackBarContourQ.Value
        ' The plot is redrawn before the commands go out, and the commands are written here
        ' directly rather than through SendCurrentContour.
        PlotMyContour()
        RS232.WriteLine("CO01" & ContourFreq)
        RS232.WriteLine(CatConGain & "+00")
        RS232.WriteLine(CatConBndw & "06")
        RS232.WriteLine("SH016")
    End Sub

End Class
