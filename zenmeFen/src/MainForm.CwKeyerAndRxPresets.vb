' Handles the CW keyer and receiver preset controls of the main form. Control changes become CAT
' command lines written to RS232, usually as a prefix string followed by the control's value. CW
' messages are kept in five banks: each Store button copies the five message boxes into a row of
' CwMemoryBank, saves them to My.Settings as one "~"-joined string, and sets CwBankInUse, which
' RecallCwMemoryBank reads later. Receiver setups are captured by GrabRxSetting as one
' comma-separated string per preset slot, stored in RxPreset and My.Settings, and restored through
' ProcessRxLoad.
Imports System.IO.Ports

Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    '-----------------------------------------------------------------------
    ' Variables
    '-----------------------------------------------------------------------

    ' Global variable declarations go here...
    ' ( variables that need to accessed from any module )
    
    ' CwMemoryBank is a 2D array
    ' First dimension is the page number 
    ' Second dimension is the text line number

    ''' <summary>
    ''' Set to 1 to 5 by the Store buttons. RecallCwMemoryBank reads whatever bank this names.
    ''' </summary>
    Dim CwBankInUse As Byte   ' Keep track of what data is loaded
    ''' <summary>
    ''' Prefix for the break-in command; the handler appends "0" for semi or "1" for full break-in.
    ''' </summary>
    Dim CatBkinType As String    ' Stores the break in mode
    ''' <summary>
    ''' Prefix for the contest number, which is sent after it as four zero-padded digits.
    ''' </summary>
    Dim CatContestNum As String                 ' Datalogging
    ''' <summary>
    ''' Prefixes for weight, QSK time and waveform; each scroll handler appends the raw track bar
    ''' value to its prefix.
    ''' </summary>
    Dim CatCwWeight As String
    Dim CatQskTime As String
    Dim CatCwWaveform As String

    ''' <summary>
    ''' Wired to CheckedChanged, so it also sends a command whenever code changes Checked. The
    ''' break-in time slider and its labels are usable only in semi break-in and are disabled or
    ''' hidden in full break-in.
    ''' </summary>
    Private Sub BkInTypeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BkInTypeButton.CheckedChanged
        If BkInTypeButton.Checked = False Then
            BkInTypeButton.Text = "Semi Break in"
            RS232.WriteLine(CatBkinType + "0")       ' Semi break in
            CwBreakinTimeTrackBar.Enabled = True
            BreakinTimeLabel.Visible = True
            CwLabel3.Enabled = True
        Else
            BkInTypeButton.Text = "Full Break in"
            RS232.WriteLine(CatBkinType + "1")       ' Full break in
            CwBreakinTimeTrackBar.Enabled = False
            BreakinTimeLabel.Visible = False
            CwLabel3.Enabled = False
        End If
    End Sub

    '----------------------------------------------------------------------
    ' Copies the stored text of the bank in use back into the message boxes
    '----------------------------------------------------------------------
    Sub RecallCwMemoryBank()
        ' Copy contents of RAM into the textboxes
        CwMessage1.Text = CwMemoryBank(CwBankInUse, 1)
        ' Reads columns 1 to 5 of the row named by CwBankInUse and overwrites whatever is in the
        ' boxes. While CwBankInUse still holds its Byte default of 0, row 0 is read.
        CwMessage2.Text = CwMemoryBank(CwBankInUse, 2)
        CwMessage3.Text = CwMemoryBank(CwBankInUse, 3)
        CwMessage4.Text = CwMemoryBank(CwBankInUse, 4)
        CwMessage5.Text = CwMemoryBank(CwBankInUse, 5)
    End Sub

    ''' <summary>
    ''' Sets the bank number first, so a later recall reads this same row. The five texts are joined
    ''' with "~", e.g. "CQ~TEST~~~" when only two boxes are filled. A "~" typed inside a message
    ''' cannot be told apart from a separator in the saved string.
    ''' </summary>
    Private Sub StoreAButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StoreAButton.Click
        CwBankInUse = 1
        CwMemoryBank(CwBankInUse, 1) = CwMessage1.Text
        CwMemoryBank(CwBankInUse, 2) = CwMessage2.Text
        CwMemoryBank(CwBankInUse, 3) = CwMessage3.Text
        CwMemoryBank(CwBankInUse, 4) = CwMessage4.Text
        CwMemoryBank(CwBankInUse, 5) = CwMessage5.Text
        ' Save them to MySettings
        My.Settings.Cw01 = CwMessage1.Text & "~" & CwMessage2.Text & "~" & CwMessage3.Text & "~" & CwMessage4.Text & "~" & CwMessage5.Text
        ' Turn off any radio buttons ( un-choose a button )
        RclCwBankSet.CheckedIndex = -1
    End Sub

    ''' <summary>
    ''' Same steps as Store A, using row 2 and Cw02; Store C to E below repeat them with rows 3 to 5
    ''' and Cw03 to Cw05.
    ''' </summary>
    Private Sub StoreBButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StoreBButton.Click
        CwBankInUse = 2
        CwMemoryBank(CwBankInUse, 1) = CwMessage1.Text
        CwMemoryBank(CwBankInUse, 2) = CwMessage2.Text
        CwMemoryBank(CwBankInUse, 3) = CwMessage3.Text
        CwMemoryBank(CwBankInUse, 4) = CwMessage4.Text
        CwMemoryBank(CwBankInUse, 5) = CwMessage5.Text
        ' Save them to MySettings
        My.Settings.Cw02 = CwMessage1.Text & "~" & CwMessage2.Text & "~" & CwMessage3.Text & "~" & CwMessage4.Text & "~" & CwMessage5.Text
        ' Clears the recall selection after storing, the same as the other Store buttons.
        RclCwBankSet.CheckedIndex = -1
    End Sub

    Private Sub StoreCButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StoreCButton.Click
        CwBankInUse = 3
        CwMemoryBank(CwBankInUse, 1) = CwMessage1.Text
        CwMemoryBank(CwBankInUse, 2) = CwMessage2.Text
        CwMemoryBank(CwBankInUse, 3) = CwMessage3.Text
        CwMemoryBank(CwBankInUse, 4) = CwMessage4.Text
        CwMemoryBank(CwBankInUse, 5) = CwMessage5.Text
        ' Save them to MySettings
        My.Settings.Cw03 = CwMessage1.Text & "~" & CwMessage2.Text & "~" & CwMessage3.Text & "~" & CwMessage4.Text & "~" & CwMessage5.Text
        RclCwBankSet.CheckedIndex = -1
    End Sub

    Private Sub StoreDButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StoreDButton.Click
        CwBankInUse = 4
        CwMemoryBank(CwBankInUse, 1) = CwMessage1.Text
        CwMemoryBank(CwBankInUse, 2) = CwMessage2.Text
        CwMemoryBank(CwBankInUse, 3) = CwMessage3.Text
        CwMemoryBank(CwBankInUse, 4) = CwMessage4.Text
        CwMemoryBank(CwBankInUse, 5) = CwMessage5.Text
        ' Save them to MySettings
        My.Settings.Cw04 = CwMessage1.Text & "~" & CwMessage2.Text & "~" & CwMessage3.Text & "~" & CwMessage4.Text & "~" & CwMessage5.Text
        RclCwBankSet.CheckedIndex = -1
    End Sub

    Private Sub StoreEButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StoreEButton.Click
        CwBankInUse = 5
        CwMemoryBank(CwBankInUse, 1) = CwMessage1.Text
        CwMemoryBank(CwBankInUse, 2) = CwMessage2.Text
        CwMemoryBank(CwBankInUse, 3) = CwMessage3.Text
        CwMemoryBank(CwBankInUse, 4) = CwMessage4.Text
        CwMemoryBank(CwBankInUse, 5) = CwMessage5.Text
        ' Save them to MySettings
        My.Settings.Cw05 = CwMessage1.Text & "~" & CwMessage2.Text & "~" & CwMessage3.Text & "~" & CwMessage4.Text & "~" & CwMessage5.Text
        RclCwBankSet.CheckedIndex = -1     ' Un-check the button
    End Sub
    ''' <summary>
    ''' Sends fixed commands rather than a prefix field: "CS1" when checked and "CS0" when
    ''' unchecked.
    ''' </summary>
    Private Sub CwSpotCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwSpotCheckBox.CheckedChanged
        If CwSpotCheckBox.Checked = True Then
            RS232.WriteLine("CS1")     ' Spot on
        Else
            RS232.WriteLine("CS0")     ' Spot off
        End If
    End Sub

    ''' <summary>
    ''' Sends the raw value, e.g. 35, but shows it as a ratio of value divided by 10, e.g. "1:3.5".
    ''' The decimal separator comes from the current culture.
    ''' </summary>
    Private Sub WeighthTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WeighthTrackBar.Scroll
        RS232.WriteLine(CatCwWeight & WeighthTrackBar.Value)
        WeightLabel.Text = "1:" & (WeighthTrackBar.Value / 10)
        ' Test for wholenumber
        If WeighthTrackBar.Value = 30 Or WeighthTrackBar.Value = 40 Then
            WeightLabel.Text = WeightLabel.Text & System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator & "0"
        End If
    End Sub

    ''' <summary>
    ''' Positions 0 to 3 map to 1, 2, 4 and 6 ms. Any other value is still sent, but the label keeps
    ''' its previous text.
    ''' </summary>
    Private Sub CarrierWaveShapeTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CarrierWaveShapeTrackBar.Scroll
        RS232.WriteLine(CatCwWaveform & CarrierWaveShapeTrackBar.Value)
        SELECT CASE CarrierWaveShapeTrackBar.Value
            CASE 0
                CarrierWaveLabel.Text = "1 ms"
            CASE 1
                CarrierWaveLabel.Text = "2 ms"
            CASE 2
                CarrierWaveLabel.Text = "4 ms"
            CASE 3
                CarrierWaveLabel.Text = "6 ms"
        END SELECT

    End Sub

    ''' <summary>
    ''' Positions 0 to 3 map to 15 to 30 ms in 5 ms steps. Other values are sent, but the label is
    ''' left unchanged.
    ''' </summary>
    Private Sub QskTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QskTrackBar.Scroll
        RS232.WriteLine(CatQskTime & QskTrackBar.Value)
        SELECT CASE QskTrackBar.Value
            CASE 0
                QskLabel.Text = "15 ms"
            CASE 1
                QskLabel.Text = "20 ms"
            CASE 2
                QskLabel.Text = "25 ms"
            CASE 3
                QskLabel.Text = "30 ms"
        END SELECT

    End Sub

    ''' <summary>
    ''' Re-reads the CW-related radio state by calling the six read routines in a fixed order:
    ''' general CW settings, contest number, break-in type, weight, waveform, then QSK time.
    ''' </summary>
    Private Sub CwAutoRefreshButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwAutoRefreshButton.Click
        ReadCurrentRtxCwSettings()
        ReadCurrentRtxContestNumber()
        ReadCurrentRtxBkinType()
        ReadCurrentRtxCwWeight()
        ReadCurrentRtxCarrierWaveShape()
        ReadCurrentRtxQskTime()
    End Sub

    ''' <summary>
    ''' TimerCw is stopped while the value is sent and is always restarted afterwards.
    ''' </summary>
    Private Sub CwNumUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwNumUpDown.ValueChanged
        TimerCw.Enabled = False
        ' Sends only when focus is inside the contest group box. Value changes made while focus is
        ' elsewhere, such as code setting the value, send nothing.
        If ContestGroupBox.ContainsFocus Then
            Dim TextIn As String
            ' Str puts a leading space before positive numbers, so Trim is needed before padding.
            ' For example, 7 becomes "0007", while numbers with more than four digits go out
            ' unshortened.
            TextIn = Trim(Str(CwNumUpDown.Value))
            RS232.WriteLine(CatContestNum & TextIn.PadLeft(4, "0"))
        End If
        TimerCw.Enabled = True
    End Sub

    Private Sub RfGainTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RfGainTrackBar.Scroll
        Dim tempstring As String
        ' In CAT the rf gain is sent as three digits. Therefore, we need to
        ' pad it with two zeros when it's an 1digit number, or one zero
        ' when it's two digits
        tempstring = RfGainTrackBar.Value
        If RfGainTrackBar.Value < 10 Then tempstring = "00" & RfGainTrackBar.Value
        If RfGainTrackBar.Value >= 10 And RfGainTrackBar.Value < 100 Then tempstring = "0" & RfGainTrackBar.Value
        ' Examples: a value of 5 sends "RG0005" and 42 sends "RG0042"; values of 100 or more are
        ' sent without padding.
        RS232.WriteLine("RG0" & tempstring)
    End Sub

    ''' <summary>
    ''' Fixed band step commands with no prefix field: "BU0" steps up and "BD0" steps down.
    ''' </summary>
    Private Sub BandUpButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BandUpButton.Click
        RS232.WriteLine("BU0")
    End Sub

    Private Sub BandDownButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BandDownButton.Click
        RS232.WriteLine("BD0")
    End Sub

    ''' <summary>
    ''' TimerRx is stopped while the snapshot is taken and saved, then restarted even if it was off
    ''' before. The same string goes into both RxPreset(1) and My.Settings.RxSetup1.
    ''' </summary>
    Private Sub RxStoreAButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RxStoreAButton.Click
        TimerRx.Enabled = False
        RxPreset(1) = GrabRxSetting()
        My.Settings.RxSetup1 = RxPreset(1)
        TimerRx.Enabled = True
    End Sub

    ''' <summary>
    ''' Same steps for slot 2; C and D use slots 3 and 4.
    ''' </summary>
    Private Sub RxStoreBButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RxStoreBButton.Click
        TimerRx.Enabled = False
        RxPreset(2) = GrabRxSetting()
        My.Settings.RxSetup2 = RxPreset(2)
        TimerRx.Enabled = True
    End Sub

    Private Sub RxStoreCButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RxStoreCButton.Click
        TimerRx.Enabled = False
        RxPreset(3) = GrabRxSetting()
        My.Settings.RxSetup3 = RxPreset(3)
        TimerRx.Enabled = True
    End Sub

    Private Sub RxStoreDButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RxStoreDButton.Click
        TimerRx.Enabled = False
        RxPreset(4) = GrabRxSetting()
        My.Settings.RxSetup4 = RxPreset(4)
        TimerRx.Enabled = True
    End Sub

    ''' <summary>
    ''' The Load buttons pass slot numbers 1 to 4, matching the RxPreset entries written by the
    ''' matching Store buttons.
    ''' </summary>
    Private Sub RxLoadAButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RxLoadAButton.Click

        ProcessRxLoad(1)
    End Sub

    Private Sub RxLoadBButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RxLoadBButton.Click
        ProcessRxLoad(2)
    End Sub

    Private Sub RxLoadCButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RxLoadCButton.Click
        ProcessRxLoad(3)
    End Sub

    Private Sub RxLoadDButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RxLoadDButton.Click
        ProcessRxLoad(4)
    End Sub

    ' This brings all the Rx settings into one place
    Function GrabRxSetting()
        ' Builds 31 comma-separated fields in a fixed order, from contour on/off through the IF
        ' narrow code. The fields are positional, so inserting or reordering one shifts every
        ' later field in presets that are already saved. Helpers return 0/1 flags or small codes,
        ' and track bars contribute their raw values.
        GrabRxSetting = ContourStatus() & "," & TrackBarContourFreq.Value & "," & TrackBarContourGain.Value & "," & TrackBarContourQ.Value & "," & AfTrackBar.Value & "," & CustomWidthInUse() & "," & BwWidthTrackBar.Value & "," & BwShiftTrackBar.Value & "," & LsbRxCarrierTrackBar.Value & "," & UsbRxCarrierTrackBar.Value & "," & RfGainTrackBar.Value & "," & SsbRxDsp1InUse() & "," & SsbRxDsp2InUse() & "," & DnrTrackBar.Value & "," & DnrStatus() & "," & NotchStatus() & "," & NotchTrackBar.Value & "," & NotchNarrow() & "," & NbStatus() & "," & NbTrackBar.Value & "," & NbNarrow() & "," & DnfStatus() & "," & AgcTypeStatus() & "," & AgcCurve() & "," & AgcDelayTrackBar.Value & "," & AgcPeakTrackBar.Value & "," & AmpStatus() & "," & AttStatus() & "," & AntStatus() & "," & RoofStatus() & "," & IfNarrowStatus()
    End Function

#Region "GrabRxSetting"
    Function ContourStatus()
        ' Returns 1 when contour is on and 0 when it is off.
        If ContourOnOffButton.Checked = True Then
            Return 1
        Else
            Return 0
        End If
    End Function

    Function SsbRxDsp1InUse()
        ' Returns 1 for Soft and 0 otherwise, which covers Sharp.
        If softButton.Checked = True Then
            Return 1        ' Soft button is selected
        Else
            Return 0        ' Sharp button is selected
        End If
    End Function

    Function SsbRxDsp2InUse()
        Dim Dsp2 As Byte
        ' Returns 0 when no button is checked, the same code as Steep. If several are checked, the
        ' last test wins.
        If SteepButton.Checked = True Then Dsp2 = 0
        If MediumButton.Checked = True Then Dsp2 = 1
        If GentleButton.Checked = True Then Dsp2 = 2
        Return Dsp2
    End Function

    Function DnrStatus()
        If DnrRadioButton.Checked Then
            Return 1
        Else
            Return 0
        End If
    End Function

    Function NotchStatus()
        If NotchRadioButton.Checked Then
            Return 1
        Else
            Return 0
        End If
    End Function

    Function NotchNarrow()
        ' Decided by the button's caption, not its Checked state: "WIDE" gives 0, and any other
        ' caption gives 1.
        If NotchWidthRadioButton.Text = "WIDE" Then
            Return 0
        Else
            Return 1
        End If
    End Function

    Function NbStatus()
        If NbRadioButton.Checked Then
            Return 1
        Else
            Return 0
        End If
    End Function

    Function NbNarrow()
        ' Same caption test as NotchNarrow, applied to the noise blanker width button.
        If NbWidthRadioButton.Text = "WIDE" Then
            Return 0
        Else
            Return 1
        End If
    End Function

    Function DnfStatus()
        ' Inverted compared with the other status helpers: returns 1 when the radio button is not
        ' checked.
        If DnfRadioButton.Checked = False Then
            Return 1
        Else
            Return 0        ' ??? DANGER 0 = on, in CAT
        End If
    End Function

    Function AgcTypeStatus()
        Dim AgcType As Byte
        ' Off or no button checked gives 0; Slow, Mid and Fast give 1 to 3. The last checked
        ' button tested wins.
        If OffAgcButton.Checked Then AgcType = 0
        If SlowAgcButton.Checked Then AgcType = 1
        If MidAgcButton.Checked Then AgcType = 2
        If FastAgcButton.Checked Then AgcType = 3
        Return AgcType
    End Function

    Function AgcCurve()
        If AgcCurveRadioButton.Text = "NORM" Then
            Return 0
        Else
            Return 1
        End If
    End Function

    Function AmpStatus()
        Dim Amp As Byte
        ' IPO or no button checked gives 0; Amp1 gives 1 and Amp2 gives 2.
        If IpoButton.Checked Then Amp = 0
        If Amp1Button.Checked Then Amp = 1
        If Amp2Button.Checked Then Amp = 2
        Return Amp
    End Function

    Function AntStatus()
        ' Messy. My HB9CV button is 0 - this matches FT-2000
        ' Everything else is + 1 from it.
        Dim Ant As Byte = AntennaSelectionSet.CheckedIndex + 1
        Return Ant
    End Function

    Function RoofStatus()
        Dim Roof As Byte
        ' The codes do not follow width order: 15 kHz gives 1, 6 kHz gives 2 and 3 kHz gives 3.
        ' Auto, or any unmatched caption, gives 0.
        Select Case RoofButton.Text
            Case "ROOF AUTO"
                Roof = 0
            Case "ROOF 3 KHz"
                Roof = 3
            Case "ROOF 6 KHz"
                Roof = 2
            Case "ROOF 15 KHz"
                Roof = 1
        End Select
        Return Roof
    End Function


    Function IfNarrowStatus()
        ' The normal IF gives 0. Otherwise the narrow filter index is offset by 100, e.g. index 2
        ' gives 102, which keeps it apart from 0; no selection (-1) gives 99.
        If NorNarIfSet.CheckedIndex = 0 Then
            Return 0
        Else
            Return NarrowFiltersSet.CheckedIndex + 100
        End If
    End Function

    Function CustomWidthInUse()
        ' Checks if the slider should be re-set to Auto on next refresh read from Rx
        ' Needed to stop annoying flicker when using the PCR1000
        ' There could be a bug here. If the slider is changed positions, then the
        ' narrfiltersset is set to the auto position, goes to -1
        ' THEREFORE, unlucky that the slider hasn't updated.
        Dim QR As String = "0"
        ' When the narrow filter group is disabled, -1 is stored; otherwise the selected index is
        ' used. QR is a String, so the field holds "-1" or the index digits.
        If NarFilterGroup.Enabled = False Then
            QR = -1
        Else                                            ' It is showing the correct position
            QR = NarrowFiltersSet.CheckedIndex
        End If
        Return QR
    End Function

    Function AttStatus()
        Dim Att As Byte
        ' Indexes 1 and 3 swap codes: index 1 gives 3 and index 3 gives 1, while 0 and 2 keep
        ' their own values. Any other index gives 0.
        Select Case RxAttSet.CheckedIndex
            Case 0
                Att = 0
            Case 3
                Att = 1
            Case 2
                Att = 2
            Case 1
                Att = 3
        End Select
        Return Att
    End Function
#End Region

    ''' <summary>
    ''' Sends three lines in order: frequency (fixed "CO01" prefix), then gain and Q using their
    ''' prefix fields. The values come from the Contour fields, not directly from the track bars.
    ''' </summary>
    Sub SendCurrentContour()
        ' Sends only the Contour Settings
        ' Goes back to the strings
        RS232.WriteLine("CO01" & ContourFreq)
        RS232.WriteLine(CatConGain & ContourGain)
        RS232.WriteLine(CatConBndw & ContourQ)
    End Sub

End Class
