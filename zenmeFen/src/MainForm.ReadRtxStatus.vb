' Reads the radio's current settings over the serial port RS232 and copies them into the form's
' controls, and sends new dimmer and monitor levels when their track bars are scrolled. Each
' reader writes one command line and reads exactly one reply line straight after, so calls must
' stay strictly sequential: a reply left unread would be taken as the answer to the next command.
' Replies are decoded by fixed 1-based character positions with Mid$ and converted with Val.
' ReadRtxStatus is the entry point that runs the individual readers, and CurrentRtx selects which
' model-specific commands and decodings apply.
Imports System.IO.Ports
Imports System.Text

Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Fills the FM controls from several replies: repeater direction, the two band shifts,
    ''' squelch, tone index, CTCSS mode and deviation. Each value is taken from a fixed offset in
    ''' its reply.
    ''' </summary>
    Sub PresetTab10mFm()

        Dim ReceiveOut As String
        Dim RtxShift28Out As String
        Dim RtxShift50Out As String
        Dim RtxFmMicGainOut As String

        RS232.WriteLine("OS0")
        ReceiveOut = RS232.ReadLine()

        ' The fourth reply character picks the direction. The option indexes run in the opposite
        ' order to the codes: code 0 gives index 2, code 1 gives index 1 and code 2 gives index 0.
        ' Any other character leaves the selection unchanged.
        If Mid$(ReceiveOut, 4, 1) = "0" Then
            NorRevSimpSet.CheckedIndex = 2 'Nor
        Else
            If Mid$(ReceiveOut, 4, 1) = "1" Then
                NorRevSimpSet.CheckedIndex = 1 'Rev
            Else
                If Mid$(ReceiveOut, 4, 1) = "2" Then
                    NorRevSimpSet.CheckedIndex = 0 'Simp
                End If
            End If
        End If

        RS232.WriteLine(Cat28mhzShift)
        RtxShift28Out = RS232.ReadLine()
        ' The track bar holds the shift divided by ten, while the labels show the four raw digits
        ' with any leading zeros kept. For example, a field of 0600 gives a track bar value of 60
        ' and the text "0600 KHz".
        ShiftHzTrackBar.Value = Val(Mid$(RtxShift28Out, 6, 4)) / 10
        ' The sign shown comes from NorShfCheckBox, not from the reply, so it depends on that box
        ' having been set first.
        If NorShfCheckBox.Checked = True Then
            ShiftHzLabel.Text = "- " & Mid$(RtxShift28Out, 6, 4) & " KHz"
        Else
            ShiftHzLabel.Text = "+ " & Mid$(RtxShift28Out, 6, 4) & " KHz"
        End If
        FmLabel3.Text = "OFFSET : " & Mid$(RtxShift28Out, 6, 4) & " KHz"

        RS232.WriteLine(Cat50mhzShift)
        RtxShift50Out = RS232.ReadLine()
        SixShiftHzTrackBar.Value = Val(Mid$(RtxShift50Out, 6, 4)) / 10
        If NorShfCheckBox.Checked = True Then
            SixShiftHzLabel.Text = "- " & Mid$(RtxShift50Out, 6, 4) & " KHz"
        Else
            SixShiftHzLabel.Text = "+ " & Mid$(RtxShift50Out, 6, 4) & " KHz"
        End If

        RS232.WriteLine("SQ0")
        ReceiveOut = RS232.ReadLine()
        SquelchTrackBar.Value = Val(Mid$(ReceiveOut, 4, 3))
        FmLabel8.Text = "SQL : " & Val(Mid$(ReceiveOut, 4, 3))

        RS232.WriteLine("CN0")
        ReceiveOut = RS232.ReadLine()
        ' Reply characters 4 and 5 are used directly as the list index, so a field of 12 selects
        ' the thirteenth tone. The label then reads its text back from the selected item.
        ToneListBox.SelectedIndex = Val(Mid$(ReceiveOut, 4, 2))
        FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem

        RS232.WriteLine("CT0")
        ReceiveOut = RS232.ReadLine()
        ' Codes 0, 1 and 2 select a radio button and set matching label text. Any other code
        ' changes neither.
        If Mid$(ReceiveOut, 4, 1) = "0" Then
            ToneOffRadioButton.Checked = True
            FmLabel6.Text = "CTCSS : Encoder Off - Decoder Off"
        Else
            If Mid$(ReceiveOut, 4, 1) = "1" Then
                ToneEncDecRadioButton.Checked = True
                FmLabel6.Text = "CTCSS : Encoder On  - Decoder On "
            Else
                If Mid$(ReceiveOut, 4, 1) = "2" Then
                    ToneEncRadioButton.Checked = True
                    FmLabel6.Text = "CTCSS : Encoder On  - Decoder Off"
                End If
            End If
        End If

        RS232.WriteLine(CatFmMicGain)
        RtxFmMicGainOut = RS232.ReadLine()
        ' Deviation comes from a four-digit field at offset 6 and is used unscaled, unlike the
        ' shift fields above.
        FmDevTrackBar.Value = Val(Mid$(RtxFmMicGainOut, 6, 4))
        FmLabel7.Text = "DEV : " & Val(Mid$(RtxFmMicGainOut, 6, 4))

    End Sub

#Region " SCROLL "

    ''' <summary>
    ''' Sends the display and meter dimmer levels together, as two two-digit fields after "DA". For
    ''' example, a display level of 7 and a meter level of 12 send "DA0712". The two labels show the
    ''' same padded text.
    ''' </summary>
    Private Sub DimDispTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DimDispTrackBar.Scroll

        Dim MM1 As String
        Dim MM2 As String

        ' A value below 10 gets a leading zero. The two levels are joined without a
        ' separator, so each field must keep a fixed width.
        If DimDispTrackBar.Value < 10 Then
            MM1 = "0" & Trim(DimDispTrackBar.Value)
        Else
            MM1 = Trim(Str(DimDispTrackBar.Value))
        End If

        If DimMeterTrackBar.Value < 10 Then
            MM2 = "0" & Trim(Str(DimMeterTrackBar.Value))
        Else
            MM2 = Trim(Str(DimMeterTrackBar.Value))
        End If

        RS232.WriteLine("DA" & MM1 & MM2)
        DisplayLvlLabel.Text = MM1
        MeterLvlLabel.Text = MM2

    End Sub

    ''' <summary>
    ''' Builds the same two padded fields as the display handler. The command then depends on the
    ''' model group in CurrentRtx. The first group sends both levels. The second sends only the
    ''' meter level followed by "00" and updates only the meter label. Any other model sends
    ''' nothing.
    ''' </summary>
    Private Sub DimMeterTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DimMeterTrackBar.Scroll

        Dim MM1 As String
        Dim MM2 As String

        If DimDispTrackBar.Value < 10 Then
            MM1 = "0" & Trim(DimDispTrackBar.Value)
        Else
            MM1 = Trim(Str(DimDispTrackBar.Value))
        End If

        If DimMeterTrackBar.Value < 10 Then
            MM2 = "0" & Trim(Str(DimMeterTrackBar.Value))
        Else
            MM2 = Trim(Str(DimMeterTrackBar.Value))
        End If

        Select Case CurrentRtx
            Case "FT 9000", "FT 2000 PEP", "FT 2000D PEP", "FT 2000", "FT 2000D"

                RS232.WriteLine("DA" & MM1 & MM2)
                DisplayLvlLabel.Text = MM1
                MeterLvlLabel.Text = MM2

            Case "FT 950"

                RS232.WriteLine("DA" & MM2 & "00")
                MeterLvlLabel.Text = MM2

        End Select

    End Sub

    ''' <summary>
    ''' Pads the monitor level to three digits, so 5 becomes "005", 42 becomes "042" and 100 stays
    ''' "100". The two checks cannot both apply, because after the first one the padded value is
    ''' still below 10.
    ''' </summary>
    Private Sub MonitorTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonitorTrackBar.Scroll

        Dim MM1 As String
        MM1 = MonitorTrackBar.Value

        If Val(MM1) < 10 Then
            MM1 = "00" & MM1
        End If

        If Val(MM1) >= 10 And Val(MM1) < 100 Then
            MM1 = "0" & MM1
        End If

        ' The level is sent only while monitoring is switched on, and it is sent with the on flag
        ' "ML1".
        If MonitorCheckButton.Checked = True Then
            RS232.WriteLine("ML1" & MM1)
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Refreshes every control from the radio by calling each reader in turn. Each one does its own
    ''' write-then-read exchange. The common readers run first. The Select then adds the readers
    ''' that only some model groups answer, and the last group gets no extra reads.
    ''' </summary>
    Public Sub ReadRtxStatus()

        Dim RxOn2 As Boolean = False

        ReadCurrentRtxMicProc()

        ReadCurrentRtxPassband()

        ReadCurrentDvTxLevel()

        ReadCurrentRtxBreakin()

        ReadCurrentRtxAfGain()

        ReadCurrentRtxRfPower()

        ReadCurrentRtxDnf()

        ReadCurrentRtxDnr()

        ReadCurrentRtxNb()

        ReadCurrentRtxNotch()

        ReadCurrentRtxAgcMode()

        ReadCurrentRtxAgcCurve()

        ReadCurrentRtxAgc()

        ReadCurrentRtxSsbDsp()

        ReadCurrentRtxFilterSwitch()

        ReadCurrentRtxDspNarFilter()

        ReadCurrentRtxIf()

        ReadCurrentRtxAmp()

        ReadCurrentRtxAtt()

        ReadCurrentRtxRoof()

        ReadCurrentRtxVox()

        ReadCurrentRtxAntenna()

        ReadCurrentRtxDim()

        ReadCurrentRtxLock()

        ReadCurrentRtxAtu()

        ReadCurrentRtxMonitor()

        ReadCurrentRtxRfGain()

        ReadCurrentRtxBeepLevel()

        ReadCurrentRtxDataInOutLvl()

        ReadCurrentRtxAfskDsp()

        ReadCurrentRtxRttyDsp()

        ReadCurrentRtxDataVox()

        ReadCurrentRtxRttyOutLvl()

        ReadCurrentRtxRttySet()

        ReadCurrentRtxPktOffset()

        ReadCurrentRtxPktCarrier()

        ReadCurrentRtxLsbUsbRxCarrier()

        ReadCurrentRtxDialStep()

        ReadCurrentAntLogic()

        ReadCurrentRtxTxTimeOut()

        ReadCurrentRtxVfoRxTx()

        ReadCurrentRtxTuningIndicator()


        ReadCurrentRtxQuickSplitOffset()

        ReadCurrentRtxClarifier()

        ReadCurrentRtxContour()

        ReadCurrentRtxFast()

        ReadCurrentRtxMeterSwitch()

        ' Always shows memory channel 1. The argument is padded to three digits inside the reader.
        ReadCurrentRtxMemoryChannel("1")


        Select Case CurrentRtx
            Case "FT 9000"

                ReadCurrentRtxVrf()

                ReadCurrentRtxAf2Gain()

            Case "FT 2000 PEP", "FT 2000D PEP", "FT 2000", "FT 2000D"

                ReadCurrentRtxVrf()

                ReadCurrentRtxAf2Gain()

                ReadCurrentRtxDataOutVfo()

                ReadCurrentRtxHeadphones()

                ReadCurrentRtxMaxPower()

                ReadCurrentSubRxSmeterHold()


            Case "FT 950"

        End Select

    End Sub

    ''' <summary>
    ''' Sends "MR" plus the channel number padded to three digits, so "1" becomes "MR001". The
    ''' frequency text is built from reply characters 6 to 7, 8 to 10 and 11 to 12, joined with
    ''' dots.
    ''' </summary>
    Sub ReadCurrentRtxMemoryChannel(ByVal num)

        Dim MemoryCHOut As String

        RS232.WriteLine("MR" & num.PadLeft(3, "0"))
        MemoryCHOut = RS232.ReadLine()
        MemFreqLabel.Text = Mid$(MemoryCHOut, 6, 2) & "." & Mid$(MemoryCHOut, 8, 3) & "." & Mid$(MemoryCHOut, 11, 2)
        ' When the reply is too short to hold those characters, Mid$ returns empty pieces and the
        ' text is just "..". That case is treated as an empty channel and clears both labels.
        If MemFreqLabel.Text = ".." Then MemFreqLabel.Text = ""
        If MemFreqLabel.Text <> "" Then
            ' Character 21 holds the mode code: 1 to 9 and A to C. An unrecognised code leaves the
            ' previous mode text in place.
            Select Case Mid$(MemoryCHOut, 21, 1)
                Case "1"
                    MemModeLabel.Text = "Lsb"
                Case "2"
                    MemModeLabel.Text = "Usb"
                Case "3"
                    MemModeLabel.Text = "Cw"
                Case "4"
                    MemModeLabel.Text = "Fm"
                Case "5"
                    MemModeLabel.Text = "Am"
                Case "6"
                    MemModeLabel.Text = "Rtty-L"
                Case "7"
                    MemModeLabel.Text = "Cw-R"
                Case "8"
                    MemModeLabel.Text = "Pkt-L"
                Case "9"
                    MemModeLabel.Text = "Rtty-U"
                Case "A"
                    MemModeLabel.Text = "Pkt-Fm"
                Case "B"
                    MemModeLabel.Text = "Fm-N"
                Case "C"
                    MemModeLabel.Text = "Pkt-U"
            End Select
        Else
            MemModeLabel.Text = ""
        End If

    End Sub

    Sub ReadCurrentRtxMeterSwitch()

        Dim RtxMeterSwitchOut As String

        RS232.WriteLine("MS")
        RtxMeterSwitchOut = RS232.ReadLine()
        ' Reply characters 3 and 4 are converted to a number and used as the meter option index.
        RtxMeterSwitchSet.CheckedIndex = Val(Mid$(RtxMeterSwitchOut, 3, 2))

    End Sub

    Sub ReadCurrentRtxFast()

        Dim RtxFastStateOut As String

        RS232.WriteLine("FS")
        RtxFastStateOut = RS232.ReadLine()
        ' The reply must match "FS1" exactly to count as fast. Any other reply, including an empty
        ' one, shows slow.
        If RtxFastStateOut = "FS1" Then
            FastButton.Checked = True
            FastButton.Text = "FAST"
        Else
            FastButton.Checked = False
            FastButton.Text = "SLOW"
        End If

    End Sub

    ''' <summary>
    ''' Reads the contour state, frequency, gain and bandwidth. It stores each value in the shared
    ''' fields ContourFreq, ContourGain and ContourQ, and updates the matching displays.
    ''' PlotMyContour runs last, after all three fields are set.
    ''' </summary>
    Sub ReadCurrentRtxContour()

        Dim RtxContourStateOut As String
        Dim RtxContourFrequencyOut As String
        Dim RtxContourLevelOut As String
        Dim RtxContourBandwidthOut As String

        RS232.WriteLine("CO00")
        RtxContourStateOut = RS232.ReadLine()
        ' Only an exact "CO0001" reply turns the button on.
        If RtxContourStateOut = "CO0001" Then ContourOnOffButton.Checked = True Else ContourOnOffButton.Checked = False

        RS232.WriteLine("CO01")
        RtxContourFrequencyOut = RS232.ReadLine()
        ' A contour frequency of 00 is shown as 01, and anything above 40 is replaced by
        ' 20.
        If RtxContourFrequencyOut = "CO0100" Then RtxContourFrequencyOut = "CO0101"
        ' The frequency field is characters 5 and 6. The displayed frequency is the track bar
        ' value times 100, so a field of 15 shows 1500.
        If Val(Mid$(RtxContourFrequencyOut, 5, 2)) > 40 Then TrackBarContourFreq.Value = 20 Else TrackBarContourFreq.Value = Val(Mid$(RtxContourFrequencyOut, 5, 2))
        ContourFreq = TrackBarContourFreq.Value
        DisplayContourFreq.Text = TrackBarContourFreq.Value * 100

        RS232.WriteLine(CatConGain)
        RtxContourLevelOut = RS232.ReadLine()
        TrackBarContourGain.Value = Val(Mid$(RtxContourLevelOut, 6, 3))
        ContourGain = TrackBarContourGain.Value

        ' Formats the gain as a sign and two digits. For example, -5 becomes "-05" (the digit is
        ' taken from the second character of "-5"), 7 becomes "+07" and 12 becomes "+12". Values
        ' of -10 or below match none of the three checks and keep the track bar's own text, which
        ' already has its minus sign.
        If (Val(ContourGain) < 0) And (Val(ContourGain) > -10) Then
            ContourGain = "-0" & Mid$(TrackBarContourGain.Value, 2, 1)
        End If

        If (Val(ContourGain) >= 0) And (Val(ContourGain) < 10) Then
            ContourGain = "+0" & TrackBarContourGain.Value
        End If

        If Val(ContourGain) >= 10 Then
            ContourGain = "+" & TrackBarContourGain.Value
        End If

        DisplayContourGain.Text = ContourGain

        RS232.WriteLine(CatConBndw)
        RtxContourBandwidthOut = RS232.ReadLine()
        TrackBarContourQ.Value = Val(Mid$(RtxContourBandwidthOut, 6, 2))
        ContourQ = TrackBarContourQ.Value
        DisplayContourQ.Text = TrackBarContourQ.Value

        PlotMyContour()

    End Sub

    Sub ReadCurrentRtxClarifier()

        Dim RtxClarifierOut As String

        RS232.WriteLine("IF")
        RtxClarifierOut = RS232.ReadLine()
        ' Val reads the five-character offset at position 14, including any leading sign, so
        ' "+0150" gives 150 Hz.
        ClarTrackBar.Value = Val(Mid$(RtxClarifierOut, 14, 5))
        ClarOffsetLabel.Text = ClarTrackBar.Value & " Hz"

        ' Characters 19 and 20 are the receive and transmit clarifier flags. Any character other
        ' than "0" counts as on.
        If Mid$(RtxClarifierOut, 19, 1) = "0" Then RxClarButton.Checked = False Else RxClarButton.Checked = True
        If Mid$(RtxClarifierOut, 20, 1) = "0" Then TxClarButton.Checked = False Else TxClarButton.Checked = True

    End Sub

    Sub ReadCurrentRtxQuickSplitOffset()

        Dim RtxQuickSplitOffsetOut As String

        RS232.WriteLine(CatQuickSplitOffset)
        RtxQuickSplitOffsetOut = RS232.ReadLine()
        ' The split offset is three digits at offset 6, used unscaled for both the track bar and
        ' the label.
        QuickSplitTrackBar.Value = Val(Mid$(RtxQuickSplitOffsetOut, 6, 3))
        SplitLabel.Text = Val(Mid$(RtxQuickSplitOffsetOut, 6, 3)) & " KHz"

    End Sub

    Sub ReadCurrentRtxTuningIndicator()

        Dim RtxTuningIndicatorOut As String

        RS232.WriteLine(CatTuningIndicator)
        RtxTuningIndicatorOut = RS232.ReadLine()
        TuningSet.CheckedIndex = Val(Mid$(RtxTuningIndicatorOut, 6, 1))

    End Sub

    Sub ReadCurrentRtxVfoRxTx()

        Dim RtxVfoTxOut As String
        Dim RtxVfoRxOut As String

        RS232.WriteLine("FT")
        RtxVfoTxOut = RS232.ReadLine()

        ' Only the button for the reported VFO is set to checked here. The other button is not
        ' cleared in this method.
        If Mid$(RtxVfoTxOut, 3, 1) = "0" Then VfoATxButton.Checked = True Else VfoBTxButton.Checked = True

        RS232.WriteLine("FR")
        RtxVfoRxOut = RS232.ReadLine()
        ' Maps the receive code to the two VFO buttons. Codes 1 and 5 clear both, 2 sets both, and
        ' 3 and 4 select B only. Other codes change nothing.
        Select Case Mid$(RtxVfoRxOut, 3, 1)
            Case "0"
                VfoARxButton.Checked = True : VfoBRxButton.Checked = False
            Case "1"
                VfoARxButton.Checked = False : VfoBRxButton.Checked = False
            Case "2"
                VfoARxButton.Checked = True : VfoBRxButton.Checked = True
            Case "3"
                VfoARxButton.Checked = False : VfoBRxButton.Checked = True
            Case "4"
                VfoARxButton.Checked = False : VfoBRxButton.Checked = True
            Case "5"
                VfoARxButton.Checked = False : VfoBRxButton.Checked = False
        End Select

    End Sub

    Sub ReadCurrentSubRxSmeterHold()
        ' Runs only when "2000" appears after the start of the model name, so a name beginning
        ' with "2000" would be skipped.
        If CurrentRtx.IndexOf("2000") > 0 Then
            Dim SubRxSmeterHoldOut As String
            RS232.WriteLine(CatSmeterHold)
            SubRxSmeterHoldOut = RS232.ReadLine()
            RtxSmeterHoldSet.CheckedIndex = Val(Mid$(SubRxSmeterHoldOut, 6, 1))
        End If
    End Sub

    Sub ReadCurrentRtxTxTimeOut()

        Dim RtxTxTimeOutOut As String

        ' The same command is sent for every model, but the reply is decoded in one of two ways.
        RS232.WriteLine(CatTxTimeOut)
        RtxTxTimeOutOut = RS232.ReadLine()

        If CurrentRtx <> "FT 950" Then
            ' A single-digit code at offset 6. Code 0 goes to the last option, index 6, and codes
            ' 1 to 6 shift down by one. For example, code 3 selects index 2.
            Select Case Val(Mid$(RtxTxTimeOutOut, 6, 1))
                Case 0
                    TimeOutSet.CheckedIndex = 6
                Case 1
                    TimeOutSet.CheckedIndex = 0
                Case 2
                    TimeOutSet.CheckedIndex = 1
                Case 3
                    TimeOutSet.CheckedIndex = 2
                Case 4
                    TimeOutSet.CheckedIndex = 3
                Case 5
                    TimeOutSet.CheckedIndex = 4
                Case 6
                    TimeOutSet.CheckedIndex = 5
            End Select
        Else
            ' Here the code is two digits at offset 6 and is grouped in steps of five. Code 0
            ' selects index 0, 1 to 5 selects index 1, and so on, so 12 selects index 3. Values
            ' above 30 leave the selection unchanged.
            Select Case Val(Mid$(RtxTxTimeOutOut, 6, 2))
                Case 0
                    TimeOutSet.CheckedIndex = 0
                Case 1 To 5
                    TimeOutSet.CheckedIndex = 1
                Case 6 To 10
                    TimeOutSet.CheckedIndex = 2
                Case 11 To 15
                    TimeOutSet.CheckedIndex = 3
                Case 16 To 20
                    TimeOutSet.CheckedIndex = 4
                Case 21 To 25
                    TimeOutSet.CheckedIndex = 5
                Case 26 To 30
                    TimeOutSet.CheckedIndex = 6
            End Select
        End If

    End Sub

    Sub ReadCurrentAntLogic()

        Dim RtxAntLogicOut As String

        RS232.WriteLine(CatAntLogic)
        RtxAntLogicOut = RS232.ReadLine()
        ' The single reply character is assigned straight to the index, so it relies on VB's
        ' implicit string-to-integer conversion rather than Val.
        AntennaSelLogicSet.CheckedIndex = Mid$(RtxAntLogicOut, 6, 1)

    End Sub

    Sub ReadCurrentRtxMaxPower()

        Dim RtxMaxOutPowerOut As String
        Dim RtxTuningMaxPowerOut As String

        ' Reads two settings in turn, each with its own command, and each decoded from the single
        ' digit at offset 6.
        RS232.WriteLine(CatMaxOutPowerLimit)
        RtxMaxOutPowerOut = RS232.ReadLine()
        MaxOutPwrSet.CheckedIndex = Val(Mid$(RtxMaxOutPowerOut, 6, 1))

        RS232.WriteLine(CatTuneDrivePower)
        RtxTuningMaxPowerOut = RS232.ReadLine()
        TuningMaxPwrSet.CheckedIndex = Val(Mid$(RtxTuningMaxPowerOut, 6, 1))

    End Sub

    Sub ReadCurrentRtxDialStep()

        Dim RtxDialStepOut As String

        RS232.WriteLine(CatDialKnobStep)
        RtxDialStepOut = RS232.ReadLine()
        DialStepSet.CheckedIndex = Val(Mid$(RtxDialStepOut, 6, 1))

    End Sub

    Sub ReadCurrentRtxHeadphones()

        Dim RtxHeadphonesOut As String

        RS232.WriteLine(CatHeadphoneMode)
        RtxHeadphonesOut = RS232.ReadLine()
        HeadphoneSet.CheckedIndex = Mid$(RtxHeadphonesOut, 6, 1)

    End Sub

    Sub ReadCurrentRtxLsbUsbRxCarrier()

        Dim LsbRxCarrierOut As String
        Dim UsbRxCarrierOut As String

        RS232.WriteLine(CatLsbRxCarrier)
        LsbRxCarrierOut = RS232.ReadLine()
        ' The track bar holds the carrier point divided by ten, and the label shows the full
        ' value. For example, a field of 1500 gives a track bar value of 150 and the text "1500
        ' Hz".
        LsbRxCarrierTrackBar.Value = Val(Mid$(LsbRxCarrierOut, 6, 4)) / 10
        LsbRxCarrierLabel.Text = Val(Mid$(LsbRxCarrierOut, 6, 4)) & " Hz"

        RS232.WriteLine(CatUsbRxCarrier)
        UsbRxCarrierOut = RS232.ReadLine()
        UsbRxCarrierTrackBar.Value = Val(Mid$(UsbRxCarrierOut, 6, 4)) / 10
        UsbRxCarrierLabel.Text = Val(Mid$(UsbRxCarrierOut, 6, 4)) & " Hz"

    End Sub

    Sub ReadCurrentRtxPktCarrier()
        ' Skipped for the model named in the test. For the others, a five-digit field is read,
        ' scaled by ten for the track bar and shown in full in the label.
        If CurrentRtx <> "FT 9000" Then
            Dim RtxDataCarrierOut As String
            RS232.WriteLine(CatPktCarrier)
            RtxDataCarrierOut = RS232.ReadLine()
            DataCarrierPointFrequencyTrackBar.Value = Val(Mid$(RtxDataCarrierOut, 6, 5)) / 10
            DataCarrierLabel.Text = Val(Mid$(RtxDataCarrierOut, 6, 5)) & " Hz"
        End If
    End Sub

    Sub ReadCurrentRtxPktOffset()

        ' Uses the same model test and the same five-digit, divide-by-ten decoding as the carrier
        ' reader above.
        If CurrentRtx <> "FT 9000" Then
            Dim RtxDataOffsetOut As String
            RS232.WriteLine(CatPktOffset)
            RtxDataOffsetOut = RS232.ReadLine()
            DataDisplayOffsetTrackBar.Value = Val(Mid$(RtxDataOffsetOut, 6, 5)) / 10
            DataOffsetLabel.Text = Val(Mid$(RtxDataOffsetOut, 6, 5)) & " Hz"
        End If
    End Sub

    ''' <summary>
    ''' Reads transmit polarity, receive polarity, tone pair and shift, each from the digit at
    ''' offset 6. Polarity 0 means normal and anything else reversed. Tones equal to 1 means high
    ''' and anything else low.
    ''' </summary>
    Sub ReadCurrentRtxRttySet()

        Dim RttyTxPolOut As String
        Dim RttyRxPolOut As String
        Dim RttyTonesOut As String
        Dim RttyShiftOut As String

        RS232.WriteLine(CatRttyTxPol)
        RttyTxPolOut = RS232.ReadLine()
        If Val(Mid$(RttyTxPolOut, 6, 1)) = 0 Then RttyTxNorRadioButton.Checked = True Else RttyTxRevRadioButton.Checked = True

        RS232.WriteLine(CatRttyRxPol)
        RttyRxPolOut = RS232.ReadLine()
        If Val(Mid$(RttyRxPolOut, 6, 1)) = 0 Then RttyRxNorRadioButton.Checked = True Else RttyRxRevRadioButton.Checked = True

        RS232.WriteLine(CatRttyTones)
        RttyTonesOut = RS232.ReadLine()
        If Val(Mid$(RttyTonesOut, 6, 1)) = 1 Then RttyHighTonesRadioButton.Checked = True Else RttyLowTonesRadioButton.Checked = True

        RS232.WriteLine(CatRttyShift)
        RttyShiftOut = RS232.ReadLine()
        ' Shift codes 0 to 3 select the four radio buttons in order. Any other code leaves the
        ' current choice unchanged.
        Select Case Mid$(RttyShiftOut, 6, 1)
            Case "0"
                RttyShiftRadioButton1.Checked = True
            Case "1"
                RttyShiftRadioButton2.Checked = True
            Case "2"
                RttyShiftRadioButton3.Checked = True
            Case "3"
                RttyShiftRadioButton4.Checked = True
        End Select

    End Sub

End Class
