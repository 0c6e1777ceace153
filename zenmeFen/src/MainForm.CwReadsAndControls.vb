' Reads CW keying, keyer-memory and related front-panel settings from a radio over the serial port
' RS232, shows them in the form's controls, and sends control changes back as text commands. Each
' read writes a short command line, blocks on ReadLine for the reply, then pulls fixed one-based
' character positions out of it with Mid and Val, so a request and its reply must stay paired for
' later parses to line up. ReadCwSettings runs the CW reads in order, loading the stored memory
' banks from My.Settings before the radio's own messages fill row 0 of the shared CwMemoryBank
' array. CurrentRtx gates the model-specific reads. The Scroll, Click and CheckedChanged handlers
' write commands without reading a reply, except the keyer handler, which first queries the mode.
Option Strict Off
Imports System
Imports System.IO.Ports
Imports System.Math
Imports System.Media

Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices

Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Reads the dimmer levels. Models matching the test below get a DS query for the dim button
    ''' colour and a DA reply holding two two-digit fields. Every other model gets only the meter
    ''' level, from characters 3-4 of DA. For a reply like "DA0812" the display bar gets 8 and the
    ''' meter bar gets 12.
    ''' </summary>
    Public Sub ReadCurrentRtxDim()
        Dim response As String
        ' IndexOf returns -1 when "2000" is absent and 0 when it opens the string, so only a match
        ' after the first character passes; Or evaluates both sides.
        If CurrentRtx.IndexOf("2000") > 0 Or CurrentRtx = "FT 9000" Then
            RS232.WriteLine("DS")
            response = RS232.ReadLine
            ' Option Strict Off lets the Double from Val be compared numerically with the string
            ' "1"; a non-digit or missing third character gives 0 and selects the white branch.
            If Val(Mid(response, 3, 1)) = "1" Then
                DimButton.BackColor = Color.LightBlue
            Else
                DimButton.BackColor = Color.White
            End If

            RS232.WriteLine("DA")
            response = RS232.ReadLine
            ' Assigning a TrackBar Value outside its Minimum..Maximum raises
            ' ArgumentOutOfRangeException, so an out-of-range reply stops the method here.
            DimDispTrackBar.Value = Val(Mid(response, 3, 2))
            DimMeterTrackBar.Value = Val(Mid(response, 5, 2))
        Else
            RS232.WriteLine("DA")
            response = RS232.ReadLine
            DimMeterTrackBar.Value = Val(Mid(response, 3, 2))
        End If
    End Sub

    ''' <summary>
    ''' Copies the third character of the LK reply onto LockButton: 1 checks it, and anything else,
    ''' including a short reply that Val turns into 0, clears it.
    ''' </summary>
    Public Sub ReadCurrentRtxLock()
        Dim response As String
        RS232.WriteLine("LK")
        response = RS232.ReadLine

        If Val(Mid(response, 3, 1)) = "1" Then
            LockButton.Checked = True
        Else
            LockButton.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Only the fifth character of the AC reply is used. A value of 0, or a non-digit, unchecks the
    ''' ATU button, disables TuneButton and whitens SwrAtuButton; any other digit does the opposite.
    ''' </summary>
    Public Sub ReadCurrentRtxAtu()
        Dim response As String
        RS232.WriteLine("AC")
        response = RS232.ReadLine
        If Val(Mid(response, 5, 1)) = "0" Then
            AtuCheckButton.Checked = False
            TuneButton.Enabled = False
            SwrAtuButton.BackColor = Color.White
        Else
            AtuCheckButton.Checked = True
            TuneButton.Enabled = True
            SwrAtuButton.BackColor = Color.LightBlue
        End If
    End Sub

    Public Sub ReadCurrentRtxMonitor()
        Dim response As String

        ' The on/off state comes from the sixth character of the ML0 reply. The level is queried
        ' with ML1 only when the monitor is on, so when it is off the track bar keeps its last
        ' value and is just disabled.
        RS232.WriteLine("ML0")
        response = RS232.ReadLine()

        If Val(Mid(response, 6, 1)) = "0" Then
            MonitorCheckButton.Checked = False
            MonitorTrackBar.Enabled = False
        Else
            MonitorCheckButton.Checked = True
            MonitorTrackBar.Enabled = True

            RS232.WriteLine("ML1")

            response = RS232.ReadLine
            ' The level is the three digits at positions 4-6; for example "ML1070" gives 70, and
            ' the label shows the bar's value without leading zeros.
            MonitorTrackBar.Value = Val(Mid(response, 4, 3))
            MonLvlValLabel.Text = MonitorTrackBar.Value
        End If
    End Sub
    ''' <summary>
    ''' Matches the whole MD0 reply exactly, so a reply with extra characters or an unlisted code
    ''' changes nothing. Codes 1, 2, 3 and 7 check a button, while the rest only paint a button
    ''' light blue; this method does not reset colours painted by an earlier call.
    ''' </summary>
    Public Sub ReadCurrenRtxMode()
        Dim response As String
        RS232.WriteLine("MD0")
        response = RS232.ReadLine

        Select Case response
            Case "MD01"
                LSBbutton.Checked = True
            Case "MD02"
                USBbutton.Checked = True
            Case "MD03"
                Cw1Button.Checked = True
            Case "MD04"
                FmButton.BackColor = Color.LightBlue
            Case "MD05"
                AmButton.BackColor = Color.LightBlue
            Case "MD06"
                RttylButton.BackColor = Color.LightBlue
            Case "MD07"
                Cw2Button.Checked = True
            Case "MD08"
                PktlButton.BackColor = Color.LightBlue
            Case "MD09"
                RttyuButton.BackColor = Color.LightBlue
            Case "MD0A"
                PktfButton.BackColor = Color.LightBlue
            Case "MD0B"
                FmnButton.BackColor = Color.LightBlue
            Case "MD0C"
                PktuButton.BackColor = Color.LightBlue
        End Select
    End Sub

    ''' <summary>
    ''' RF gain is the three digits at positions 4-6 of the RG0 reply; for example "RG0120" sets the
    ''' bar to 120.
    ''' </summary>
    Public Sub ReadCurrentRtxRfGain()
        Dim response As String
        RS232.WriteLine("RG0")
        response = RS232.ReadLine
        RfGainTrackBar.Value = Val(Mid(response, 4, 3))
    End Sub
    ''' <summary>
    ''' CatBeepLvl holds the query command. The bar gets the numeric value of characters 6-8, while
    ''' the label shows those three characters raw, so "050" appears as "050" but sets the bar to
    ''' 50.
    ''' </summary>
    Public Sub ReadCurrentRtxBeepLevel()
        Dim response As String
        RS232.WriteLine(CatBeepLvl)
        response = RS232.ReadLine
        BeepLevelTrackBar.Value = Val(Mid(response, 6, 3))
        BeepLvlLabel.Text = Mid(response, 6, 3)
    End Sub

    ''' <summary>
    ''' Each KM reply loses its three-character prefix and its last character: a reply of length 10
    ''' yields the 6 characters from position 4. A reply shorter than four characters gives Mid a
    ''' negative length, which raises ArgumentException. Row 0 of CwMemoryBank keeps the radio's
    ''' current text for messages 1-5.
    ''' </summary>
    Public Sub ReadCurrentRtxCwMessages()
        Dim response As String
        RS232.WriteLine("KM1")
        response = RS232.ReadLine

        CwMessage1.Text = Mid(response, 4, Len(response) - 4)
        CwMemoryBank(0, 1) = CwMessage1.Text

        RS232.WriteLine("KM2")
        response = RS232.ReadLine

        CwMessage2.Text = Mid(response, 4, Len(response) - 4)
        CwMemoryBank(0, 2) = CwMessage2.Text

        RS232.WriteLine("KM3")
        response = RS232.ReadLine

        CwMessage3.Text = Mid(response, 4, Len(response) - 4)
        CwMemoryBank(0, 3) = CwMessage3.Text

        RS232.WriteLine("KM4")
        response = RS232.ReadLine

        CwMessage4.Text = Mid(response, 4, Len(response) - 4)
        CwMemoryBank(0, 4) = CwMessage4.Text

        RS232.WriteLine("KM5")
        response = RS232.ReadLine

        CwMessage5.Text = Mid(response, 4, Len(response) - 4)
        CwMemoryBank(0, 5) = CwMessage5.Text

        ' Setting each message's Text raised TextChanged, which marks its store button red and
        ' thick as unsaved. These resets must come after all five assignments so that freshly read
        ' text is not shown as unsaved.
        CwStoreButton1.StateCommon.Border.Color1 = Color.Black
        CwStoreButton2.StateCommon.Border.Color1 = Color.Black
        CwStoreButton3.StateCommon.Border.Color1 = Color.Black
        CwStoreButton4.StateCommon.Border.Color1 = Color.Black
        CwStoreButton5.StateCommon.Border.Color1 = Color.Black

        CwStoreButton1.StateCommon.Border.Width = 1
        CwStoreButton2.StateCommon.Border.Width = 1
        CwStoreButton3.StateCommon.Border.Width = 1
        CwStoreButton4.StateCommon.Border.Width = 1
        CwStoreButton5.StateCommon.Border.Width = 1

    End Sub

    Public Sub ReadCurrentRtxCwSettings()
        Dim response As String

        RS232.WriteLine("KP")
        response = RS232.ReadLine
        ' The pitch index is two digits at positions 3-4 and maps to 300 Hz plus 50 Hz per step,
        ' so 4 gives 500 Hz. Values outside 0-15 leave the label unchanged. Three-digit labels
        ' carry a leading space here, unlike the labels set by the Scroll handler.
        CwPitchTrackBar.Value = Val(Mid(response, 3, 2))
        Select Case CwPitchTrackBar.Value
            Case 0
                CwPitchLabel.Text = " 300 Hz"
            Case 1
                CwPitchLabel.Text = " 350 Hz"
            Case 2
                CwPitchLabel.Text = " 400 Hz"
            Case 3
                CwPitchLabel.Text = " 450 Hz"
            Case 4
                CwPitchLabel.Text = " 500 Hz"
            Case 5
                CwPitchLabel.Text = " 550 Hz"
            Case 6
                CwPitchLabel.Text = " 600 Hz"
            Case 7
                CwPitchLabel.Text = " 650 Hz"
            Case 8
                CwPitchLabel.Text = " 700 Hz"
            Case 9
                CwPitchLabel.Text = " 750 Hz"
            Case 10
                CwPitchLabel.Text = " 800 Hz"
            Case 11
                CwPitchLabel.Text = " 850 Hz"
            Case 12
                CwPitchLabel.Text = " 900 Hz"
            Case 13
                CwPitchLabel.Text = " 950 Hz"
            Case 14
                CwPitchLabel.Text = "1000 Hz"
            Case 15
                CwPitchLabel.Text = "1050 Hz"
        End Select

        RS232.WriteLine("KS")
        response = RS232.ReadLine
        ' Speed is three digits at positions 3-5; for example "KS025" gives 25 Wpm.
        CwSpeedTrackBar.Value = Val(Mid(response, 3, 3))
        CwSpeedLabel.Text = CwSpeedTrackBar.Value & " Wpm"

        'BKIN Delay Starts
        RS232.WriteLine("SD")
        response = RS232.ReadLine
        ' The break-in delay is four digits at positions 3-6. A zero or unreadable value puts the
        ' bar at 1 and blanks the label instead of showing 0. A value of 300 shows as "300ms",
        ' while the Scroll handler shows the padded "0300 ms".
        If Val(Mid(response, 3, 4)) > 0 Then
            CwBreakinTimeTrackBar.Value = Val(Mid(response, 3, 4))
            BreakinTimeLabel.Text = CwBreakinTimeTrackBar.Value & "ms"
        Else
            CwBreakinTimeTrackBar.Value = 1
            BreakinTimeLabel.Text = ""
        End If
        'BKIN Delay Ends

        RS232.WriteLine("KR")
        response = RS232.ReadLine
        ' When this changes Checked, KeyerButton's CheckedChanged handler runs and sends commands
        ' back to the radio.
        If Val(Mid(response, 3, 1)) = 0 Then
            KeyerButton.Checked = False
        Else
            KeyerButton.Checked = True
        End If

        ' Each CatCwMem*Type command returns that memory's type in character 6: 0 means Type1 and
        ' any other value means Type2. The five blocks differ only in command and label.
        RS232.WriteLine(CatCwMem1Type)
        response = RS232.ReadLine

        If Val(Mid(response, 6, 1)) = 0 Then
            CwTypeMem1.Text = "Mem1 Type1"
        Else
            CwTypeMem1.Text = "Mem1 Type2"
        End If

        RS232.WriteLine(CatCwMem2Type)
        response = RS232.ReadLine

        If Val(Mid(response, 6, 1)) = 0 Then
            CwTypeMem2.Text = "Mem2 Type1"
        Else
            CwTypeMem2.Text = "Mem2 Type2"
        End If

        RS232.WriteLine(CatCwMem3Type)
        response = RS232.ReadLine

        If Val(Mid(response, 6, 1)) = 0 Then
            CwTypeMem3.Text = "Mem3 Type1"
        Else
            CwTypeMem3.Text = "Mem3 Type2"
        End If

        RS232.WriteLine(CatCwMem4Type)
        response = RS232.ReadLine

        If Val(Mid(response, 6, 1)) = 0 Then
            CwTypeMem4.Text = "Mem4 Type1"
        Else
            CwTypeMem4.Text = "Mem4 Type2"
        End If

        RS232.WriteLine(CatCwMem5Type)
        response = RS232.ReadLine

        If Val(Mid(response, 6, 1)) = 0 Then
            CwTypeMem5.Text = "Mem5 Type1"
        Else
            CwTypeMem5.Text = "Mem5 Type2"
        End If

        ' Runs after all five type labels hold the radio's values.
        CwTypeAvailableMem()

    End Sub
    
    Public Sub ReadCurrentRtxBkinType()
        Dim response As String
        RS232.WriteLine(CatBkinType)
        response = RS232.ReadLine

        ' Compares the raw sixth character as a string, so only "0" clears the button; a short
        ' reply gives an empty string and checks it.
        If Mid(response, 6, 1) = "0" Then
            BkInTypeButton.Checked = False
        Else
            BkInTypeButton.Checked = True
        End If
    End Sub
    
    ''' <summary>
    ''' The contest number is four digits at positions 6-9. NumericUpDown.Value raises
    ''' ArgumentOutOfRangeException if the number falls outside its Minimum..Maximum.
    ''' </summary>
    Public Sub ReadCurrentRtxContestNumber()
        Dim response As String
        RS232.WriteLine(CatContestNum)
        response = RS232.ReadLine
        CwNumUpDown.Value = Val(Mid(response, 6, 4))
    End Sub
    
    Public Sub ReadCurrentRtxCwWeight()
        Dim response As String
        RS232.WriteLine(CatCwWeight)
        response = RS232.ReadLine

        WeighthTrackBar.Value = Val(Mid(response, 6, 2))
        ' The weight is two digits in tenths, e.g. "35" gives 3.5 and the label "1:3.5". The
        ' Double is formatted in the current culture. Whole values 30 and 40 print as "1:3" and
        ' "1:4", so the culture's decimal separator and "0" are appended to keep one decimal.
        WeightLabel.Text = "1:" & (WeighthTrackBar.Value / 10)
        If WeighthTrackBar.Value = 30 Or WeighthTrackBar.Value = 40 Then
            WeightLabel.Text &= System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator & "0"
        End If
    End Sub

    Public Sub ReadCurrentRtxCarrierWaveShape()
        Dim response As String

        ' Uses the same model test as ReadCurrentRtxDim; other models send nothing and leave the
        ' shape controls unchanged.
        If CurrentRtx.IndexOf("2000") > 0 Or CurrentRtx = "FT 9000" Then
            RS232.WriteLine(CatCwWaveform)
            response = RS232.ReadLine
            ' Index 0-3 maps to 1, 2, 4 and 6 ms, which are not evenly spaced, hence the table.
            CarrierWaveShapeTrackBar.Value = Val(Mid(response, 6, 1))
            Select Case CarrierWaveShapeTrackBar.Value

                Case 0
                    CarrierWaveLabel.Text = "1 ms"
                Case 1
                    CarrierWaveLabel.Text = "2 ms"
                Case 2
                    CarrierWaveLabel.Text = "4 ms"
                Case 3
                    CarrierWaveLabel.Text = "6 ms"
            End Select
        End If
    End Sub
    Public Sub ReadCurrentRtxQskTime()

        Dim response As String
        RS232.WriteLine(CatQskTime)
        response = RS232.ReadLine
        ' Index 0-3 maps to 15 ms plus 5 ms per step, so 2 gives 25 ms.
        QskTrackBar.Value = Val(Mid(response, 6, 1))

        Select Case QskTrackBar.Value
            Case 0
                QskLabel.Text = "15 ms"
            Case 1
                QskLabel.Text = "20 ms"
            Case 2
                QskLabel.Text = "25 ms"
            Case 3
                QskLabel.Text = "30 ms"
        End Select

    End Sub
    Public Sub ReadCurrentRtxDispMode()
        Dim response As String
        RS232.WriteLine(CatCwDispFreq)
        response = RS232.ReadLine

        ' Sets the two display buttons as a complementary pair: "0" selects frequency display, and
        ' anything else selects pitch display.
        If Mid(response, 6, 1) = "0" Then
            CwFreqDispButton.Checked = True
            CwPitchDispButton.Checked = False
        Else
            CwFreqDispButton.Checked = False
            CwPitchDispButton.Checked = True
        End If
    End Sub

    Public Sub ReadCurrentRtxJacks()
        Dim response As String

        ' Each jack and wiring setting is one character at position 6, assigned as a String to
        ' CheckedIndex. Option Strict Off converts "1" to 1, while an empty or non-digit character
        ' raises InvalidCastException and skips the remaining reads.
        RS232.WriteLine(CatCwFrontJack)
        response = RS232.ReadLine
        FrontJackSet.CheckedIndex = Mid(response, 6, 1)

        RS232.WriteLine(CatCwFrontWire)
        response = RS232.ReadLine
        FrontNorRevSet.CheckedIndex = Mid(response, 6, 1)

        RS232.WriteLine(CatCwRearJack)
        response = RS232.ReadLine
        RearJackSet.CheckedIndex = Mid(response, 6, 1)

        RS232.WriteLine(CatCwRearWire)
        response = RS232.ReadLine
        RearNorRevSet.CheckedIndex = Mid(response, 6, 1)

    End Sub

    ''' <summary>
    ''' Each setting Cw01-Cw05 holds one bank of five messages joined by "~". Bank N goes to row N
    ''' and message Y to column Y, so "A~B~C~D~E" fills columns 1-5 with A to E. A setting with
    ''' fewer than four separators raises IndexOutOfRangeException, and a message containing "~"
    ''' shifts the ones after it.
    ''' </summary>
    Public Sub ReadStoredCwMemoryBank()
        Dim split As String()
        Dim M As String
        Dim X, Y As Byte

        M = My.Settings.Cw01
        split = M.Split("~")
        X = 1
        For Y = 1 To 5
            Me.CwMemoryBank(X, Y) = split(Y - 1)
        Next

        M = My.Settings.Cw02
        split = M.Split("~")
        X = 2
        For Y = 1 To 5
            Me.CwMemoryBank(X, Y) = split(Y - 1)
        Next

        M = My.Settings.Cw03
        split = M.Split("~")
        X = 3
        For Y = 1 To 5
            Me.CwMemoryBank(X, Y) = split(Y - 1)
        Next

        M = My.Settings.Cw04
        split = M.Split("~")
        X = 4
        For Y = 1 To 5
            Me.CwMemoryBank(X, Y) = split(Y - 1)
        Next

        M = My.Settings.Cw05
        split = M.Split("~")
        X = 5
        For Y = 1 To 5
            Me.CwMemoryBank(X, Y) = split(Y - 1)
        Next
    End Sub

    Public Sub ReadCurrentRtxCwDsp()
        Dim response As String
        ' The DSP reads are skipped only for the one model string tested. Each setting is the
        ' sixth reply character converted to CheckedIndex, as in ReadCurrentRtxJacks.
        If CurrentRtx <> "FT 950" Then

            ' DSP Setting Starts
            RS232.WriteLine(CatCwDspCaracter)


            response = RS232.ReadLine

            CwDspSet1.CheckedIndex = Mid(response, 6, 1)


            RS232.WriteLine(CatCwDspShape)
            response = RS232.ReadLine
            CwDspSet2.CheckedIndex = Mid(response, 6, 1)
            ' DSP Settings Ends
        End If
    End Sub

    Public Sub ReadCurrentRtxCwBfo()
        Dim response As String

        ' BFO SSB / Data Starts
        RS232.WriteLine(CatCwBfoSide)

        response = RS232.ReadLine

        ' The String is compared with Integer cases, so Option Strict Off converts it to a number.
        ' 0, 1 and 2 pick USB, LSB and Auto; other digits change nothing, and an empty or
        ' non-numeric character raises InvalidCastException.
        Select Case Mid(response, 6, 1)

            Case 0
                CwUsbBfoButton.Checked = True
            Case 1
                CwLsbBfoButton.Checked = True
            Case 2
                CwAutoBfoButton.Checked = True
        End Select
        ' BFO SSB / Data Ends
    End Sub
    
    Public Sub ReadCurrentRtxCwBeacon()
        Dim response As String

        ' CW Beacon Starts
        RS232.WriteLine(CatCwBeacon)
        response = RS232.ReadLine
        ' The three characters at positions 6-8 are converted to the NumericUpDown's Decimal
        ' value; a value outside its range raises ArgumentOutOfRangeException.
        CwBeaconSec.Value = Mid(response, 6, 3)
        ' CW Beacon Ends
    End Sub

    ''' <summary>
    ''' Runs the CW reads in sequence over the one serial port. The stored banks load first so that
    ''' the radio's messages fill row 0 afterwards. Because each read blocks on ReadLine, an
    ''' exception in one read stops every read after it.
    ''' </summary>
    Public Sub ReadCwSettings()

        ReadStoredCwMemoryBank()
        ReadCurrentRtxCwMessages()
        ReadCurrentRtxCwSettings()
        ReadCurrentRtxBkinType()
        ReadCurrentRtxCwWeight()
        ReadCurrentRtxContestNumber()
        ReadCurrentRtxCarrierWaveShape()
        ReadCurrentRtxQskTime()
        ReadCurrentRtxDispMode()
        ReadCurrentRtxJacks()
        ReadCurrentRtxCwDsp()
        ReadCurrentRtxCwBfo()
        ReadCurrentRtxCwBeacon()


    End Sub

    ''' <summary>
    ''' Maps the sixth reply character to a microphone source: "0" front, "1" data and "3" rear. "2"
    ''' and any other value leave all three buttons as they were.
    ''' </summary>
    Public Sub ReadCurentMicInput()
        Dim response As String
        RS232.WriteLine(CatSsbMicSource)
        response = RS232.ReadLine
        Select Case Mid(response, 6, 1)

            Case "0"
                MikeFrontButton.Checked = True
            Case "1"
                MikeDataButton.Checked = True
            Case "2"
            Case "3"
                MikeRearButton.Checked = True
        End Select
    End Sub
    ''' <summary>
    ''' Copies the four stored receive presets into RxPreset slots 1-4; slot 0 is not touched here.
    ''' </summary>
    Public Sub ReadContourPreset()
        RxPreset(1) = My.Settings.RxSetup1
        RxPreset(2) = My.Settings.RxSetup2
        RxPreset(3) = My.Settings.RxSetup3
        RxPreset(4) = My.Settings.RxSetup4

    End Sub
    ''' <summary>
    ''' Pads the speed to three digits, so 25 becomes "KS025". Scroll fires for each step while
    ''' dragging, so every step sends its own command.
    ''' </summary>
    Private Sub CwSpeedTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwSpeedTrackBar.Scroll

        Dim str As String
        str = CwSpeedTrackBar.Value.ToString.PadLeft(3, "0")
        RS232.WriteLine("KS" & str)
        CwSpeedLabel.Text = (CwSpeedTrackBar.Value & " Wpm")

    End Sub

    Private Sub CwPitchTrackBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles CwPitchTrackBar.Scroll

        Dim val As String
        ' The index is padded to two digits, so 7 becomes "KP07"; the label uses the same 300 Hz
        ' plus 50 Hz per step mapping as ReadCurrentRtxCwSettings.
        val = CwPitchTrackBar.Value.ToString.PadLeft(2, "0")

        RS232.WriteLine("KP" & val)


        RS232.WriteLine("KP" & val) ' I know this seems weird but its just to wait and let the pitch take effect first time
        ' Must be something with delay


        Select Case CwPitchTrackBar.Value

            Case 0
                CwPitchLabel.Text = "300 Hz"
            Case 1
                CwPitchLabel.Text = "350 Hz"
            Case 2
                CwPitchLabel.Text = "400 Hz"
            Case 3
                CwPitchLabel.Text = "450 Hz"
            Case 4
                CwPitchLabel.Text = "500 Hz"
            Case 5
                CwPitchLabel.Text = "550 Hz"
            Case 6
                CwPitchLabel.Text = "600 Hz"
            Case 7
                CwPitchLabel.Text = "650 Hz"
            Case 8
                CwPitchLabel.Text = "700 Hz"
            Case 9
                CwPitchLabel.Text = "750 Hz"
            Case 10
                CwPitchLabel.Text = "800 Hz"
            Case 11
                CwPitchLabel.Text = "850 Hz"
            Case 12
                CwPitchLabel.Text = "900 Hz"
            Case 13
                CwPitchLabel.Text = "950 Hz"
            Case 14
                CwPitchLabel.Text = "1000 Hz"
            Case 15
                CwPitchLabel.Text = "1050 Hz"
        End Select


    End Sub

    ''' <summary>
    ''' Handles CheckedChanged, so it runs both for user clicks and when ReadCurrentRtxCwSettings
    ''' sets Checked. The fourth character of the MD0 reply must be 3 or 7, the two codes
    ''' ReadCurrenRtxMode maps to the CW buttons. In any other mode the button keeps its new state
    ''' but nothing is sent, so the button and the radio can differ.
    ''' </summary>
    Private Sub KeyerButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyerButton.CheckedChanged
        RS232.WriteLine("MD0")            ' CW keyer can only be used in cw mode
        Dim response As String
        response = RS232.ReadLine
        If Mid(response, 4, 1) = "3" Or Mid(response, 4, 1) = "7" Then
            If KeyerButton.Checked Then
                RS232.WriteLine("KR" & "1")
            Else
                RS232.WriteLine("KR" & "0")
            End If
        End If


    End Sub
    ''' <summary>
    ''' Pads the delay to four digits, so 300 becomes "0300", which is used for both the label and
    ''' the command "SD0300".
    ''' </summary>
    Private Sub CwBreakinTimeTrackBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles CwBreakinTimeTrackBar.Scroll
        Dim str As String
        str = CwBreakinTimeTrackBar.Value.ToString.PadLeft(4, "0")
        BreakinTimeLabel.Text = str & " ms"
        RS232.WriteLine("SD" & str)
    End Sub

    ''' <summary>
    ''' Stores message 1 on the radio as KM1 followed by the text. An empty box is first replaced by
    ''' "}", which stays in the box. That assignment raises TextChanged, so the border reset must
    ''' follow it to clear the unsaved mark.
    ''' </summary>
    Private Sub CwStoreButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CwStoreButton1.Click
        If Len(CwMessage1.Text) = 0 Then
            CwMessage1.Text = "}"
            '0x7D = }
        End If
        RS232.WriteLine("KM1" & CwMessage1.Text)
        CwStoreButton1.StateCommon.Border.Color1 = Color.Black
        CwStoreButton1.StateCommon.Border.Width = 1
    End Sub

    ''' <summary>
    ''' Same steps as CwStoreButton1_Click for message 2; the five store handlers differ only in
    ''' their index.
    ''' </summary>
    Private Sub CwStoreButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CwStoreButton2.Click
        If Len(CwMessage2.Text) = 0 Then
            CwMessage2.Text = "}"
            '0x7D = }
        End If
        RS232.WriteLine("KM2" & CwMessage2.Text)
        CwStoreButton2.StateCommon.Border.Color1 = Color.Black
        CwStoreButton2.StateCommon.Border.Width = 1
    End Sub

    Private Sub CwStoreButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CwStoreButton3.Click
        If Len(CwMessage3.Text) = 0 Then
            CwMessage3.Text = "}"
            '0x7D = }
        End If
        RS232.WriteLine("KM3" & CwMessage3.Text)
        CwStoreButton3.StateCommon.Border.Color1 = Color.Black
        CwStoreButton3.StateCommon.Border.Width = 1
    End Sub

    Private Sub CwStoreButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CwStoreButton4.Click
        If Len(CwMessage4.Text) = 0 Then
            CwMessage4.Text = "}"
            '0x7D = }
        End If
        RS232.WriteLine("KM4" & CwMessage4.Text)
        CwStoreButton4.StateCommon.Border.Color1 = Color.Black
        CwStoreButton4.StateCommon.Border.Width = 1
    End Sub

    Private Sub CwStoreButton5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CwStoreButton5.Click
        If Len(CwMessage5.Text) = 0 Then
            CwMessage5.Text = "}"
            '0x7D = }
        End If
        RS232.WriteLine("KM5" & CwMessage5.Text)
        CwStoreButton5.StateCommon.Border.Color1 = Color.Black
        CwStoreButton5.StateCommon.Border.Width = 1
    End Sub

    ''' <summary>
    ''' Any edit, including text set by ReadCurrentRtxCwMessages, gives store button 1 a thick red
    ''' border until a store or a read resets it to black with width 1.
    ''' </summary>
    Private Sub CwMessage1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CwMessage1.TextChanged
        CwStoreButton1.StateCommon.Border.Color1 = Color.Red
        CwStoreButton1.StateCommon.Border.Width = 3
    End Sub

    Private Sub CwMessage2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CwMessage2.TextChanged
        CwStoreButton2.StateCommon.Border.Color1 = Color.Red
        CwStoreButton2.StateCommon.Border.Width = 3
    End Sub

    Private Sub CwMessage3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CwMessage3.TextChanged
        CwStoreButton3.StateCommon.Border.Color1 = Color.Red
        CwStoreButton3.StateCommon.Border.Width = 3
    End Sub

    Private Sub CwMessage4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CwMessage4.TextChanged
        CwStoreButton4.StateCommon.Border.Color1 = Color.Red
        CwStoreButton4.StateCommon.Border.Width = 3
    End Sub

    Private Sub CwMessage5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CwMessage5.TextChanged
        CwStoreButton5.StateCommon.Border.Color1 = Color.Red
        CwStoreButton5.StateCommon.Border.Width = 3
    End Sub

    ''' <summary>
    ''' Handles CheckedChanged, so setting Checked from code also sends BI1 or BI0 whenever the
    ''' value changes. Unlike the keyer handler, it makes no mode check.
    ''' </summary>
    Private Sub BreakInButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BreakInButton.CheckedChanged
        If BreakInButton.Checked Then
            RS232.WriteLine("BI" & "1")
        Else
            RS232.WriteLine("BI" & "0")
        End If
    End Sub
End Class
