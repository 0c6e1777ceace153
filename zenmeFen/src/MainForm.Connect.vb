' Handles the Connect button. It configures and opens the serial port from the form's choices,
' then runs a fixed sequence of rig commands and reads that load the rig's current state into the
' controls, into row 0 of Memory and into My.Settings. Before each stage it sets RecValue, so the
' single Catch at the end can name where a failure happened, release the port and show the Connect
' button again. All rig traffic is line based with ';' as the terminator, and each ReadLine blocks
' until a reply or the one-second timeout. On success the setup panels are hidden, the VFO
' displays are filled, the main tab control is shown and TimerDial is started.
#Region " Libraries "

Imports System
Imports System.IO.Ports
Imports System.Timers
Imports System.threading
Imports Microsoft.VisualBasic
Imports System.Math
Imports System.Drawing
Imports System.Object
Imports ZedGraph
Imports System.Runtime.InteropServices
Imports System.Runtime.InteropServices.Marshal
Imports System.Windows.forms
Imports System.Data.OleDb
Imports System.String
Imports System.Text.RegularExpressions

#End Region



Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Everything runs on the UI thread, so the form stays unresponsive until the sequence ends.
    ''' ComPortListBox and BaudRateListBox need a selection, because both items go straight into the
    ''' port settings.
    ''' </summary>
    Private Sub A_Connect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles A_Connect.Click

        ' Stage marker that only the Catch reads. It stays 0 until the port is configured, so a
        ' failure in the With block gives an empty location in the error message.
        Dim RecValue As Byte
        Dim MonRecString As String
        ' Location text for the error message. It is filled only in the Catch and is cleared again
        ' there.
        Dim MsgLoc As String
        ' End stops the whole application, not just this handler, so nothing below runs for this
        ' preset.
        If My.Settings.Rtx_preset = "FT 950" Then
            MsgBox("SORRY, this Beta version doesn't support FT-950. Will be implemented soon. Thank you")
            End
        End If

        ' Only the three slower rates show a warning, and only as advice. 38400 or any other item
        ' passes without a message, and the chosen rate is still used.
        Select Case BaudRateListBox.SelectedItem 'esegue string scelta

            Case "4800"
                MsgBox("Note : your selected baud rate is 4800." & vbNewLine _
                 & "With this very slow communication speed, the performance will be highly degraded and some function may hang." & vbNewLine _
                 & "Please consider to increase to 38400", , "Port Setup : Baud rate") 'codice che viene eseguito se...
            Case "9600"
                MsgBox("Note : your selected baud rate is 9600." & vbNewLine _
                & "With this slow communication speed, the performance will be degraded." & vbNewLine _
                & "Please consider to increase to 38400", , "Port Setup : Baud rate")
            Case "19200"
                MsgBox("Note : your selected baud rate is 19200." & vbNewLine _
                & "With this communication speed, performance will not be at the best, specially with meters tab or panoramic tab." & vbNewLine _
                & "Please consider to increase to 38400", , "Port Setup : Baud rate")
        End Select

        MsgLoc = ""
        InitGroupBox.Visible = True   ' Open Textbox which display info during startup in the init group
        LogRichTextBox.AppendText("Initializing Serial Port " & ComPortListBox.SelectedItem & vbNewLine)
        LogRichTextBox.AppendText("Baud rate  " & BaudRateListBox.SelectedItem & vbNewLine)
        LogDisplayUpdate()

        Try

            With RS232

                .PortName = ComPortListBox.SelectedItem
                ' The selected item is a string and is converted implicitly. A non-numeric item
                ' throws here and reaches the Catch while RecValue is still 0.
                .BaudRate = BaudRateListBox.SelectedItem
                .Parity = IO.Ports.Parity.None
                .DataBits = 8
                ' The frame is 8 data bits, no parity and two stop bits. A rig set to different
                ' framing will return garbage or nothing, and the ID check below catches that.
                .StopBits = IO.Ports.StopBits.Two
                ' With 1000 ms timeouts, a rig that never answers makes ReadLine or WriteLine
                ' throw after about a second instead of hanging, and the Catch handles it.
                .ReadTimeout = 1000
                .WriteTimeout = 1000
                ' With ';' as NewLine, each WriteLine("XX") sends "XX;" and each ReadLine returns
                ' the text before the next ';' with the ';' removed. Every command and reply parse
                ' below depends on this.
                .NewLine = ";"
                'define hardware handshake
                If HandshakeOnRadioButton.Checked Then
                    ' RTS/CTS hardware flow control. When it is off, the checkboxes below can
                    ' force the RTS and DTR lines high instead.
                    .Handshake = IO.Ports.Handshake.RequestToSend
                Else
                    .Handshake = IO.Ports.Handshake.None
                End If

            End With

            RecValue = 1
            ' A port left open by an earlier attempt is closed first, so that the Open below does
            ' not fail on an already open port.
            If RS232.IsOpen = True Then

                LogRichTextBox.AppendText("Warning : port already open" & vbNewLine)
                LogDisplayUpdate()

                MsgBox("Attention :" & ComPortListBox.SelectedItem & " seems to be already open. Will try to free it.", MsgBoxStyle.Critical, "COM ERROR")

                RS232.Close()

            End If

            LogRichTextBox.AppendText("Opening Com port" & vbNewLine)
            LogDisplayUpdate()

            RS232.Open()

            LogRichTextBox.AppendText("Com Port opened" & vbNewLine)
            LogDisplayUpdate()

            ' The forced RTS/DTR lines apply only when handshake is off, because with
            ' RequestToSend the port itself drives RTS.
            If RS232.Handshake = IO.Ports.Handshake.None Then
                LogRichTextBox.AppendText("Hardware handshake disabled" & vbNewLine)
                LogDisplayUpdate()
                If RtsAlwaysOnCheckBox.Checked = True Then
                    RS232.RtsEnable = True
                    LogRichTextBox.AppendText("Set RTS forced on" & vbNewLine)
                    LogDisplayUpdate()
                End If
                If DtrAlwaysOnCheckBox.Checked = True Then
                    RS232.DtrEnable = True
                    LogRichTextBox.AppendText("Set DTR forced on" & vbNewLine)
                    LogDisplayUpdate()
                End If
            Else
                LogRichTextBox.AppendText("Enabling Hardware Handshake" & vbNewLine)
                LogDisplayUpdate()
            End If

            RecValue = 2

            LogRichTextBox.AppendText("Clearing Com buffers" & vbNewLine)
            LogDisplayUpdate()

            ' Stale bytes from before the connection are dropped so they cannot be read as the
            ' reply to the first command. The 400 ms pause gives the line time to settle.
            RS232.DiscardInBuffer()
            RS232.DiscardOutBuffer()
            Threading.Thread.Sleep(400)
            RecValue = 3
            LogRichTextBox.AppendText("Port comunication successfully established" & vbNewLine)
            LogDisplayUpdate()

            A_Connect.Visible = False
            LoadingLabel.Visible = True

            ' Forces a repaint now, because the long blocking sequence below would otherwise leave
            ' the button swap and loading label undrawn.
            Me.Refresh()

            ' start : Seqeunze of setting while connection
            ApplicationStartTime = Now()
            LogRichTextBox.AppendText("Loading menus" & vbNewLine)
            LogDisplayUpdate()

            LogRichTextBox.AppendText("Disabling RTX Auto Information" & vbNewLine)
            LogDisplayUpdate()
            ' Sends "AI0;" to turn off the rig's auto information, as the log line says, so the
            ' ReadLine calls that follow receive replies to requests and not unsolicited lines.
            RS232.WriteLine("AI0")
            System.Threading.Thread.Sleep(100)

            RecValue = 4
            LogRichTextBox.AppendText("Rig type set for " & My.Settings.Rtx_preset & vbNewLine)
            LogDisplayUpdate()

            ' CurrentRtx is set only for a listed preset string. Any other value leaves CurrentRtx
            ' unchanged, and then none of the later Select Case blocks on CurrentRtx match.
            Select Case My.Settings.Rtx_preset
                Case "FT 9000"
                    CurrentRtx = "FT 9000"
                Case "FT 2000D"
                    CurrentRtx = "FT 2000D"
                Case "FT 2000D PEP"
                    CurrentRtx = "FT 2000D PEP"
                Case "FT 2000"
                    CurrentRtx = "FT 2000"
                Case "FT 2000 PEP"
                    CurrentRtx = "FT 2000 PEP"

                Case "FT 950"
                    CurrentRtx = "FT 950"
            End Select

            LogRichTextBox.AppendText("Requesting ID to RTX" & vbNewLine)
            LogDisplayUpdate()
            RS232.WriteLine("ID")
            RecValue = 5
            ' Blocks until the rig answers "ID;" or the read timeout throws. In that case RecValue
            ' is 5, so the message says the error happened after sending ID.
            MonRecString = RS232.ReadLine
            LogRichTextBox.AppendText("Rig ID answer is " & MonRecString & vbNewLine)
            LogDisplayUpdate()
            ' Six ID replies are accepted as is. Any other reply asks the user: No ends the
            ' application, Yes continues with the chosen preset regardless of the reply.
            If (MonRecString <> "ID0101") And (MonRecString <> "ID0102") And (MonRecString <> "ID0103") And (MonRecString <> "ID0251") And (MonRecString <> "ID0252") And (MonRecString <> "ID0310") Then
                If MsgBox("Your Rig seems to not respondig with this setting. We can try to go on but Master Commander may crash." & vbCr & "Try to conenct anyway ? ", MsgBoxStyle.YesNo, "WARNING : ") = MsgBoxResult.No Then
                    End
                End If
            End If


            RecValue = 6
            ' Three rising beeps confirm that the rig answered.
            Console.Beep(300, 60)
            Console.Beep(400, 60)
            Console.Beep(500, 50)

            ' Each preset gets its menu loader and the same Y range on both equalizer graphs.
            ' Presets with PEP and the third listed preset get an asymmetric -425 to 300 range,
            ' and the rest get a symmetric -225 to 225 range.
            Select Case CurrentRtx
                Case "FT 2000", "FT 2000D"

                    LoadFt2kMenu()
                    Dim EqPane As GraphPane = EqGraph.GraphPane
                    EqPane.YAxis.Scale.Min = -225
                    EqPane.YAxis.Scale.Max = 225
                    Dim EqSmallPane As GraphPane = EqGraphSmall.GraphPane
                    EqSmallPane.YAxis.Scale.Min = -225
                    EqSmallPane.YAxis.Scale.Max = 225


                Case "FT 2000 PEP", "FT 2000D PEP"

                    LoadFt2kPepMenu()
                    Dim EqPane As GraphPane = EqGraph.GraphPane
                    EqPane.YAxis.Scale.Min = -425
                    EqPane.YAxis.Scale.Max = 300
                    Dim EqSmallPane As GraphPane = EqGraphSmall.GraphPane
                    EqSmallPane.YAxis.Scale.Min = -425
                    EqSmallPane.YAxis.Scale.Max = 300


                Case "FT 9000"

                    LoadFt9kMenu()
                    Dim EqPane As GraphPane = EqGraph.GraphPane
                    EqPane.YAxis.Scale.Min = -425
                    EqPane.YAxis.Scale.Max = 300
                    Dim EqSmallPane As GraphPane = EqGraphSmall.GraphPane
                    EqSmallPane.YAxis.Scale.Min = -425
                    EqSmallPane.YAxis.Scale.Max = 300


                Case "FT 950"

                    LoadFt2kMenu()
                    Dim EqPane As GraphPane = EqGraph.GraphPane
                    EqPane.YAxis.Scale.Min = -225
                    EqPane.YAxis.Scale.Max = 225
                    Dim EqSmallPane As GraphPane = EqGraphSmall.GraphPane
                    EqSmallPane.YAxis.Scale.Min = -225
                    EqSmallPane.YAxis.Scale.Max = 225

            End Select

            ' IndexOf is greater than 0 because "PEP" never starts a preset string. For "FT 2000
            ' PEP" it returns 8. For presets without it, -1 leaves the gain track bar minimums
            ' unchanged. If MaxAmplitude were 10, the minimum would become -20.
            If CurrentRtx.IndexOf("PEP") > 0 Then
                TrackBarGainLow.Minimum = -MaxAmplitude * 2
                TrackBarGainMid.Minimum = -MaxAmplitude * 2
                TrackBarGainHigh.Minimum = -MaxAmplitude * 2
            End If


            LogRichTextBox.AppendText("Setting CAT processor commands" & vbNewLine)
            LogDisplayUpdate()

            ' Selects the CAT command set for the processor equalizer before the read of the
            ' processor equalizer that follows.
            Select Case CurrentRtx

                Case "FT 9000"
                    SetCatConstantProcFt9000()
                Case "FT 2000D"
                    SetCatConstantProcFt2000()
                Case "FT 2000D PEP"
                    SetCatConstantProcFt2000PEP()
                Case "FT 2000"
                    SetCatConstantProcFt2000()
                Case "FT 2000 PEP"
                    SetCatConstantProcFt2000PEP()
                Case "FT 950"
                    SetCatConstantProcFt950()
            End Select

            RecValue = 7


            LogRichTextBox.AppendText("Loading current RTX processor equalizer setting" & vbNewLine)
            LogDisplayUpdate()

            ' The read leaves its results in the Display* labels. The block below copies them into
            ' Memory right away, because the later normal-equalizer read writes the same labels.
            ReadCurrentRtxProcEq()


            ' Row 0 of Memory is the current, volatile set read from the rig. The processor
            ' equalizer goes into columns 13 to 21.
            Memory(0, 13) = DisplayLowFreq.Text   ' update current setting
            Memory(0, 14) = DisplayMidFreq.Text
            Memory(0, 15) = DisplayHighFreq.Text
            Memory(0, 16) = DisplayLowGain.Text
            Memory(0, 17) = DisplayMidGain.Text
            Memory(0, 18) = DisplayHighGain.Text
            Memory(0, 19) = DisplayLowQ.Text
            Memory(0, 20) = DisplayMidQ.Text
            Memory(0, 21) = DisplayHighQ.Text


            RecValue = 8
            LogRichTextBox.AppendText("Setting CAT equalizer commands" & vbNewLine)
            LogDisplayUpdate()

            ' The same preset-to-procedure mapping as above, here for the normal equalizer
            ' commands.
            Select Case CurrentRtx

                Case "FT 9000"
                    SetCatConstantEquFt9000()
                Case "FT 2000D"
                    SetCatConstantEquFt2000()
                Case "FT 2000D PEP"
                    SetCatConstantEquFt2000PEP()
                Case "FT 2000"
                    SetCatConstantEquFt2000()
                Case "FT 2000 PEP"
                    SetCatConstantEquFt2000PEP()
                Case "FT 950"
                    SetCatConstantEquFt950()
            End Select


            RecValue = 9


            LogRichTextBox.AppendText("Loading current RTX normal equalizer setting" & vbNewLine)
            LogDisplayUpdate()

            ' This read overwrites the Display* labels, so the processor values must already be
            ' stored in columns 13 to 21.
            ReadCurrentRtxEq()

            RecValue = 10
            ' Columns 1 to 9 of row 0 hold the normal equalizer in the same low/mid/high order of
            ' frequency, gain and Q as columns 13 to 21.
            Memory(0, 1) = DisplayLowFreq.Text   ' update current setting
            Memory(0, 2) = DisplayMidFreq.Text
            Memory(0, 3) = DisplayHighFreq.Text
            Memory(0, 4) = DisplayLowGain.Text
            Memory(0, 5) = DisplayMidGain.Text
            Memory(0, 6) = DisplayHighGain.Text
            Memory(0, 7) = DisplayLowQ.Text
            Memory(0, 8) = DisplayMidQ.Text
            Memory(0, 9) = DisplayHighQ.Text

            LogRichTextBox.AppendText("Adjust setting for rig" & vbNewLine)
            LogDisplayUpdate()

            ' Per-preset control limits. Only two presets change anything here, and the others
            ' keep the designer defaults.
            Select Case CurrentRtx

                Case "FT 9000"

                    VoicePlaybackGroup.Visible = False
                    VoicePlaybackGroup.Enabled = False

                    DataLevelOutTrackBar.Enabled = False
                    OuLvlLbl.Enabled = False
                    DataOutLabel.Enabled = False
                    RttyLevelOutTrackBar.Enabled = False

                    RttyOutLabel.Enabled = False
                    RttyFskLvlLbl.Enabled = False
                    PktOffsetCarrierGroupBox.Visible = False

                    VoxAntiTrackBar.Enabled = False
                    VoxAntiLabel.Enabled = False
                    AntitripLbl.Enabled = False

                Case "FT 950"
                    ' These new Maximum and Minimum values apply only to this preset. A track bar
                    ' whose current Value falls outside them will throw, and the Catch handles it
                    ' with an empty location, because RecValue is 10.
                    TrackBarContourFreq.Maximum = 30
                    RfTrackBar.Maximum = 100
                    RfTrackBar.Minimum = 5
                    NotchTrackBar.Maximum = 300
                    NotchWidthRadioButton.Visible = False
                    AgcCurveRadioButton.Visible = False
                    SSBrxDsp.Visible = False
                    AgcPeakTrackBar.Visible = False
                    AgcLabel2.Visible = False
                    AgcPeakLabel.Visible = False
                    VrfGroupBox.Visible = False
                    DimButton.Visible = False
                    DimLabel1.Text = "Brightness"
                    DimDispTrackBar.Enabled = False
                    DimLabel2.Visible = False
                    CarrierWaveShapeTrackBar.Enabled = False
                    MicSelGroupBox.Visible = False
                    VoxDelayTrackBar.Maximum = 300
                    VoxDelayTrackBar.Minimum = 3
                    VoxGainTrackBar.Maximum = 100
                    HeadPhonesGroupBox.Visible = False
                    MaxOutPwrGroupBox.Visible = False
                    TunerMaxPwrGroupBox.Visible = False
                    RestoreFactoryDefaultGroup.Visible = False
                    RtxSnapshotGroup.Visible = False
                    TrackSubRadioButton.Visible = False
                    ScanB.Visible = False
                    AfTrackBar3.Enabled = False
                    AfLabel3.Enabled = False

            End Select


            RecValue = 11
            LogRichTextBox.AppendText("Reading current RTX status" & vbNewLine)
            LogDisplayUpdate()

            ' Status, mode, CW and contour reads follow one another on the shared port, each after
            ' its own stage number, so a failed read is reported with an empty location.
            ReadRtxStatus()

            RecValue = 12
            LogRichTextBox.AppendText("Reading current RTX modes" & vbNewLine)
            LogDisplayUpdate()

            ReadCurrenRtxMode()

            RecValue = 13
            LogRichTextBox.AppendText("Reading current RTX CW messages" & vbNewLine)
            LogDisplayUpdate()

            ReadCwSettings()

            RecValue = 14
            LogRichTextBox.AppendText("Reading current RTX Countour setting" & vbNewLine)
            LogDisplayUpdate()

            ReadContourPreset()

            RecValue = 15

            ' Matches both presets containing "2000", where it is found at index 3. Only those
            ' read the mic input and enable the extra output groups.
            If CurrentRtx.IndexOf("2000") > 0 Then
                ReadCurentMicInput()
                BfOutGroupBox.Visible = True
                RttyOutGroupBox.Visible = True
                Ft2kcomContainer.Enabled = True

            End If

            RecValue = 16
            LogRichTextBox.AppendText("Initialize memories" & vbNewLine)
            LogDisplayUpdate()

            ' Columns 10 to 12 complete row 0 with mic gain, processor level and pass band, so row
            ' 0 now holds columns 1 to 21 as read from the rig.
            Memory(0, 10) = MicGainCursor.Value      ' initialize current volatile memory
            Memory(0, 11) = ProcLevelCursor.Value
            RecValue = 17
            Memory(0, 12) = MyPassBand

            RecValue = 18
            LogRichTextBox.AppendText("Initialize window" & vbNewLine)
            LogDisplayUpdate()
            ' Stores the current frequency track bar positions in Xa, Xb and Xc.
            Xa = TrackBarFreqLow.Value
            Xb = TrackBarFreqMid.Value
            Xc = TrackBarFreqHigh.Value

            MicEqualizerEngage.Checked = True  'enable mic processor restore settings after connection
            RealTimeOFFRadioButton.Checked = True

            ' Connection choices are stored only once every read has succeeded, so a failed
            ' attempt never replaces the saved defaults. They are written to disk by
            ' My.Settings.Save below.
            My.Settings.HandShake_preset = HandshakeOnRadioButton.Checked
            My.Settings.RTS_preset = RtsAlwaysOnCheckBox.Checked
            My.Settings.DTR_preset = DtrAlwaysOnCheckBox.Checked
            My.Settings.ComPreset = ComPortListBox.SelectedIndex
            My.Settings.SpeedPreset = BaudRateListBox.SelectedIndex
            LogRichTextBox.AppendText("Saving preset default" & vbNewLine)
            LogDisplayUpdate()

            LogRichTextBox.AppendText("Draw graphics" & vbNewLine)
            LogDisplayUpdate()

            PlotMyGraph()

            ' Together with the grey name box and the disabled save and load controls, marks the
            ' shown set as the one read from the rig and not a stored memory.
            MemoryNameTextBox.Text = "** current from RTX **"
            MemoryNameTextBox.BackColor = Color.LightGray

            UpDown1.Value = 0
            SaveButton.Enabled = False
            LoadButton.Enabled = False
            AutoLoadCheckBox.Enabled = False
            AutoSendCheckBox.Enabled = False

            ' Calls the scroll handler directly to apply the current bandwidth setting, so the
            ' handler must accept Nothing for both arguments.
            BwWidthTrackBar_Scroll(Nothing, Nothing)

            ' Refresh intervals in ms scale with the line speed. A rate not listed here leaves the
            ' three timer values as they were.
            Select Case BaudRateListBox.SelectedItem
                Case "4800"
                    TimerSignalFast = 250  ' ms imer fast resfresh
                    TimerSignalMid = 400
                    TimerSignalSlow = 500
                Case "9600"
                    TimerSignalFast = 90  ' ms imer fast resfresh
                    TimerSignalMid = 120
                    TimerSignalSlow = 210
                Case "19200"
                    TimerSignalFast = 60
                    TimerSignalMid = 90
                    TimerSignalSlow = 180
                Case "38400"
                    TimerSignalFast = 30
                    TimerSignalMid = 80
                    TimerSignalSlow = 180
            End Select
            TimebaseMidButton.Checked = True

            ' SettingMaxMenu is the number of menu items for the preset, and it bounds the backup
            ' loop below. An unknown preset leaves all three values unchanged.
            Select Case CurrentRtx

                Case "FT 2000", "FT 2000D"
                    SettingMaxMenu = 147
                    PreCatParameters = 26
                    PostCatParameters = 30

                Case "FT 2000 PEP", "FT 2000D PEP"
                    SettingMaxMenu = 149
                    PreCatParameters = 27
                    PostCatParameters = 31

                Case "FT 9000"
                    SettingMaxMenu = 176
                    PreCatParameters = 32
                    PostCatParameters = 36

                Case "FT 950"
                    SettingMaxMenu = 118
                    PreCatParameters = 25
                    PostCatParameters = 29

            End Select

            ' The safe-setting backup reads every menu item from 1 to SettingMaxMenu, one command
            ' and one reply each. The progress bar maximum grows by that count plus 10 to cover
            ' the extra steps.
            If SafeSettingCheckBox.Checked = True Then ' save setting safe
                My.Settings.SafeSettingPreset = True
                Dim cmd As String = ""
                Dim val As Byte
                ConnectProgressBar.Maximum = ConnectProgressBar.Maximum + SettingMaxMenu + 10
                LogRichTextBox.AppendText("Saving current RTX setting" & vbNewLine)
                LogDisplayUpdate()
                ' The menu number is padded to three digits, e.g. 7 sends "EX007;". The raw reply
                ' is kept in SettingMenu under the same menu number.
                For val = 1 To SettingMaxMenu
                    LogRichTextBox.AppendText(val & " ")
                    LogDisplayUpdate()
                    ' The three ranges cover every value in turn. For example, 45 becomes "045"
                    ' and 120 stays "120". A Byte is large enough because the largest
                    ' SettingMaxMenu here is 176.
                    If val < 10 Then

                        cmd = "00" & val

                    End If
                    If val >= 10 And val < 100 Then
                        cmd = "0" & val

                    End If
                    If val >= 100 Then

                        cmd = val

                    End If
                    cmd = "EX" & cmd ' load menu record
                    RS232.WriteLine(cmd)
                    MonRecString = RS232.ReadLine

                    ' SettingMenu is indexed by menu number from 1, so element 0 is not written
                    ' here. A read timeout in this loop reaches the Catch with RecValue at 18.
                    SettingMenu(val) = MonRecString

                Next val
                LogRichTextBox.AppendText(vbNewLine)
                LogDisplayUpdate()

            Else
                My.Settings.SafeSettingPreset = False
            End If

            LogRichTextBox.AppendText("All done" & vbNewLine)
            LogDisplayUpdate()

            ' Saves the connection choices and the safe-setting flag together.
            My.Settings.Save()

            ' Hides the setup screen now that the rig is connected.
            MicEqTitleLabel.Visible = False
            PepLabel.Visible = False
            ZenmeFenVersionLabel.Visible = False
            AboutButton.Visible = False

            SerialProtocolGroup.Visible = False
            PortSetupGroup.Visible = False
            FT9000Picture.Visible = False
            FT2000DPicture.Visible = False
            FT2000Picture.Visible = False
            FT950Picture.Visible = False
            ExitButton3.Visible = False
            IntroLabel.Visible = False
            UserGuideButton.Visible = False
            LoadingLabel.Visible = False
            SafeSettingGroupBox.Visible = False
            InitGroupBox.Visible = False
            RtxSelectionGroup.Visible = False
            PowerRtxGroup.Visible = False

            RS232.WriteLine("FA")

            MonRecString = RS232.ReadLine

            ' A valid reply is "FA" followed by 8 digits. For "FA14250000" the display shows
            ' "14.250.00". Characters 3–4, 5–7 and 8–9 are joined with dots, and the last digit is
            ' dropped.
            If Len(MonRecString) = 10 And Mid(MonRecString, 1, 2) = "FA" Then
                MainVfoDisplay.Text = Mid(MonRecString, 3, 2) & "." & Mid(MonRecString, 5, 3) & "." & Mid(MonRecString, 8, 2)
                MainVfoDisplay.SelectionAlignment = HorizontalAlignment.Center

            End If

            RS232.WriteLine("FB")

            MonRecString = RS232.ReadLine

            ' Same parse for the second VFO. A reply of any other length leaves the display as it
            ' was.
            If Len(MonRecString) = 10 And Mid(MonRecString, 1, 2) = "FB" Then
                SubVfoDisplay.Text = Mid(MonRecString, 3, 2) & "." & Mid(MonRecString, 5, 3) & "." & Mid(MonRecString, 8, 2)
                SubVfoDisplay.SelectionAlignment = HorizontalAlignment.Center
            End If

            ' MsgLoc is set only in the Catch, so on this path it is still empty and the tab
            ' control is shown.
            If MsgLoc = "" Then ' if no error open main window
                A_TabControl.Visible = True
            End If

            ' The analog clock gets the UTC time, while the date label shows the local date.
            AnalogClock1.Time = Date.UtcNow
            CurrentDateLabel.Text = Date.Today

            WriteLogToDisk("Application running.")
            System.Threading.Thread.Sleep(200)
            ' TimerDial starts last, after the port, Memory and controls are ready, and the 200 ms
            ' pause lets the last reply finish first.
            TimerDial.Enabled = True

        Catch ex As Exception

            MsgLoc = ""
            ' RecValue holds the last stage reached before the exception. For example, a timeout
            ' while reading the ID reply happens with RecValue at 5 and is reported as "after
            ' sending ID". Values 8 and 11 to 18 fall to Case Else and give no location text.
            Select Case RecValue

                Case 1
                    MsgLoc = "Error before open com port with  " & CurrentRtx

                Case 2

                    MsgLoc = "Error after open com port with " & CurrentRtx
                Case 3
                    MsgLoc = "Error after clearing com port buffer with " & CurrentRtx

                Case 4
                    MsgLoc = "Error after Auto Information send to " & CurrentRtx
                Case 5
                    MsgLoc = "Error after sending ID with " & CurrentRtx
                Case 6
                    MsgLoc = "Error trying to read ID from " & CurrentRtx
                Case 7
                    MsgLoc = "Error after reading proc eq for " & CurrentRtx
                Case 9
                    MsgLoc = "Error before reading mic eq from " & CurrentRtx
                Case 10
                    MsgLoc = "Error after reading mic eq from " & CurrentRtx

                Case Else
                    MsgLoc = ""

            End Select

            MsgBox("RS232 connection error - Port " & ComPortListBox.SelectedItem & " Speed " & BaudRateListBox.SelectedItem & " - " & MsgLoc & vbNewLine)
            ' The full exception text, with its stack trace, goes to the disk log, while the user
            ' only sees the short message.
            WriteLogToDisk(ex.ToString)


            ' A port that failed before or while opening has no buffers to clear.
            If RS232.IsOpen Then
                RS232.DiscardInBuffer()
                RS232.DiscardOutBuffer()
            End If
            ' Releases the port so that a retry can open it again with new settings.
            RS232.Dispose()
            RS232.Close()
            ' Resets the visible state so the user can change port, rate or handshake and press
            ' Connect again.
            A_Connect.Visible = True
            MsgLoc = ""
            RecValue = 0
            ConnectProgressBar.Value = 0
            LoadingLabel.Visible = False
            LogRichTextBox.AppendText(vbNewLine)
            LogRichTextBox.AppendText("-------------------------------------------" + vbNewLine)
            LogRichTextBox.AppendText("ERROR" + vbNewLine)
            LogRichTextBox.AppendText("Select a new Com Port, Baud Rate, Handshake" + vbNewLine)
            LogRichTextBox.AppendText("Try to CONNECT again or" + vbNewLine)
            LogRichTextBox.AppendText("Close and reopen the application" + vbNewLine)
            LogRichTextBox.AppendText("-------------------------------------------" + vbNewLine)
            LogDisplayUpdate()
            ConnectProgressBar.Value = 0

            ' Leaves without showing the tab control or starting TimerDial, so nothing polls the
            ' closed port.
            Exit Sub


        End Try

    End Sub


End Class
