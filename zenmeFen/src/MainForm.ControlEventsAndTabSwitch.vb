' Drives a radio over the serial port RS232 from the main form's controls. Each WriteLine sends a
' command, and the port's NewLine of ";" ends it; ReadLine calls wait for a reply up to that
' terminator. Slider, radio-button and button handlers send a command as soon as the control
' changes. Other handlers copy menu settings and memory channels between the rig and text files
' that begin with a header line. Changing tabs first stops every polling timer, then runs a setup
' routine for the new tab and restarts only the timer that tab needs.
Imports ZedGraph
Imports ExtendedDotNET.Controls
Imports System.Threading
Imports KnobControl
Imports AnalogClock
Imports System.IO.Ports
Imports ComponentFactory.Krypton.Toolkit

Partial Public Class MainForm
    Inherits KryptonForm

#Region "Control Events..."


    ' AF GAIN
    '========
    Private Sub AfTrackBar2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AfTrackBar2.Scroll ' AF Gain

        Dim s As String


        ' PadLeft makes the value three digits, so 7 goes out as "AG0007;". The label shows a
        ' whole percentage of Maximum: Value 128 of 255 gives Int(50.19), which is "50 %".
        s = AfTrackBar2.Value.ToString.PadLeft(3, "0") 'Format the wanted value on 3 digit
        RS232.WriteLine("AG0" & s)
        AfLabel2.Text = Int(AfTrackBar2.Value / AfTrackBar2.Maximum * 100) & " %"
    End Sub

    Private Sub AfTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AfTrackBar.Scroll

        Dim s As String
        ' Sends the same AF gain command as AfTrackBar2_Scroll but leaves every label unchanged.
        s = AfTrackBar.Value.ToString.PadLeft(3, "0") 'Format the wanted value on 3 digit
        RS232.WriteLine("AG0" & s)



    End Sub

    Private Sub NbRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NbRadioButton.CheckedChanged ' Nois blanker On/OFF

        ' With the noise blanker off, NB00 is sent and the level slider is disabled. With it on,
        ' the width button picks NB01 (narrow) or NB02 (wide).
        If NbRadioButton.Checked = False Then
            RS232.WriteLine("NB00")
            NbTrackBar.Enabled = False
        Else
            NbTrackBar.Enabled = True
            If NbWidthRadioButton.Checked = False Then
                RS232.WriteLine("NB01")
            Else
                RS232.WriteLine("NB02")
            End If


        End If
    End Sub

    Private Sub NbWidthRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NbWidthRadioButton.CheckedChanged ' NB Width

        ' A width change is sent only while the blanker is on; the button text always follows the
        ' checked state, so the width is applied once the blanker is switched on.
        If NbWidthRadioButton.Checked = True Then
            If NbRadioButton.Checked = True Then
                RS232.WriteLine("NB02")
            End If
            NbWidthRadioButton.Text = "WIDE"
        Else


            If NbRadioButton.Checked = True Then
                RS232.WriteLine("NB01")
            End If
            NbWidthRadioButton.Text = "NAR"
        End If

    End Sub

    Private Sub NbTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NbTrackBar.Scroll

        Dim s As String
        ' The level goes out as a three-digit field, e.g. value 5 gives "NL0005;".
        s = NbTrackBar.Value.ToString.PadLeft(3, "0") 'Format the wanted value on 3 digit
        RS232.WriteLine("NL0" & s)


    End Sub

    Private Sub AfRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AfRadioButton.CheckedChanged ' AF Mute

        Dim s As String
        ' Muting saves the slider value in Volume before sending a gain of zero. Unmuting resends
        ' that saved value, e.g. 85 becomes "AG0085", so the earlier level comes back.
        If AfRadioButton.Checked = False Then
            s = Volume.ToString.PadLeft(3, "0")
            RS232.WriteLine("AG0" & s)
            AfRadioButton.Text = "AF Gain"
            AfTrackBar.Enabled = True
        Else
            Volume = AfTrackBar.Value
            RS232.WriteLine("AG0000")
            AfTrackBar.Enabled = False
            AfRadioButton.Text = "MUTED"
        End If
    End Sub

    ' VOICE KEYER
    '============
    Private Sub TimerVoiceRepeat_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerVoiceRepeat.Tick
        ' Cycle is Static, so its count carries across ticks. FoundEOM is a form field shared with
        ' whatever starts the playback.
        Dim Rcv As String
        Static Cycle As Byte

        ' Unchecking the repeat button stops the timer on its next tick and resets the count.
        If RepeatVoiceKeyerButton.Checked = False Then
            TimerVoiceRepeat.Enabled = False
            Cycle = 0
        Else
            If FoundEOM = False Then
                ' Until playback has ended, each tick polls with PB0. A 0 in the fourth character
                ' of the reply marks the end.
                RS232.WriteLine("PB0")
                Rcv = RS232.ReadLine()
                If Val(Mid(Rcv, 4, 1)) = 0 Then
                    FoundEOM = True
                End If
            End If

            If FoundEOM = True Then
                ' After playback ends, each tick adds one to Cycle and moves the progress bar.
                ' Once Cycle reaches VoiceDelay.Value, the selected slot is sent again with "PB0"
                ' plus the VoiceSelector value.
                Cycle = Cycle + 1
                VoiceProgressBar.Value = Cycle

                If Cycle = VoiceDelay.Value Then
                    ' The timer is stopped during the 500 ms pause and then re-enabled, which
                    ' restarts its interval before polling resumes.
                    TimerVoiceRepeat.Enabled = False
                    Cycle = 0
                    FoundEOM = False
                    VoiceProgressBar.Value = 0
                    RS232.WriteLine("PB0" & VoiceSelector.Value)
                    Thread.Sleep(500)
                    TimerVoiceRepeat.Enabled = True
                End If
            End If
        End If

    End Sub

#End Region

    Private Sub AbortRepeatButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AbortRepeatButton.Click

        ' Stops the repeat timer first so no further tick polls or replays. It then resends the
        ' playback command for the selected slot, unchecks repeat and re-enables the delay,
        ' selector and five memory buttons.
        TimerVoiceRepeat.Enabled = False
        RS232.WriteLine("PB0" & VoiceSelector.Value)
        RepeatVoiceKeyerButton.Checked = False
        VoiceDelay.Enabled = True
        VoiceSelector.Enabled = True
        VoiceProgressBar.Value = 0
        AbortRepeatButton.Visible = False
        DvMem1Button.Enabled = True
        DvMem2Button.Enabled = True
        DvMem3Button.Enabled = True
        DvMem4Button.Enabled = True
        DvMem5Button.Enabled = True

    End Sub

    Private Sub AgcDelayTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AgcDelayTrackBar.Scroll
        Dim s As String
        ' The slider value is floored to a multiple of 20 and padded to four digits. For example,
        ' 137 gives Int(6.85)*20 = 120, which is sent as "0120".
        s = (Int(AgcDelayTrackBar.Value / 20) * 20).ToString.PadLeft(4, "0") '4 character
        AgcDelayLabel.Text = s
        RS232.WriteLine(CatAgcDelay & s)
    End Sub

    Private Sub AgcPeakTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AgcPeakTrackBar.Scroll
        Dim s As String
        ' Uses the same step-of-20 rounding as the AGC delay, so a value of 59 is sent as "0040".
        s = (Int(AgcPeakTrackBar.Value / 20) * 20).ToString.PadLeft(4, "0") '4 character
        AgcPeakLabel.Text = s
        RS232.WriteLine(CatAgcPeak & s)
    End Sub

    Private Sub AgcCurveRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AgcCurveRadioButton.CheckedChanged

        ' Unchecked sends curve 0 and shows NORM; checked sends curve 1 and shows SLOP.
        If AgcCurveRadioButton.Checked = False Then
            RS232.WriteLine(CatAgcCurve & "0")
            AgcCurveRadioButton.Text = "NORM"
        Else
            RS232.WriteLine(CatAgcCurve & "1")
            AgcCurveRadioButton.Text = "SLOP"
        End If

    End Sub

    Private Sub RoofButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RoofButton.Click

        ' The button text holds the current state. Each click moves it AUTO → 3 → 6 → 15 kHz →
        ' AUTO and sends RF03, RF02, RF01 or RF00 to match. Any other text sends nothing.
        If RoofButton.Text = "ROOF AUTO" Then
            RoofButton.Text = "ROOF 3 KHz"
            RS232.WriteLine("RF03")
        ElseIf RoofButton.Text = "ROOF 3 KHz" Then
            RoofButton.Text = "ROOF 6 KHz"
            RS232.WriteLine("RF02")
        ElseIf RoofButton.Text = "ROOF 6 KHz" Then
            RoofButton.Text = "ROOF 15 KHz"
            RS232.WriteLine("RF01")
        ElseIf RoofButton.Text = "ROOF 15 KHz" Then
            RoofButton.Text = "ROOF AUTO"
            RS232.WriteLine("RF00")
        End If

    End Sub

    Private Sub VrfAddButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VrfAddButton.Click

        ' Steps the value up by one, then calls ReadCurrentRtxVrf after the command.
        RS232.WriteLine("VF01+1")
        ReadCurrentRtxVrf()

    End Sub

    Private Sub VrfSubButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VrfSubButton.Click

        ' Steps the value down by one, then calls ReadCurrentRtxVrf, like the add button.
        RS232.WriteLine("VF01-1")
        ReadCurrentRtxVrf()
    End Sub

    Private Sub MainVfoDisplay_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MainVfoDisplay.MouseWheel

        ' A positive wheel delta sends UP. Any other delta, including zero, sends DN.
        If e.Delta > 0 Then
            RS232.WriteLine("UP")
        Else
            RS232.WriteLine("DN")
        End If

    End Sub

    Private Sub PowerButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButton.Click

        Try
            ' The port is set to 8 data bits, no parity, one stop bit and no handshake. Reads and
            ' writes time out after 2 s, and ";" is the terminator that WriteLine adds and
            ' ReadLine waits for.
            With RS232
                .PortName = ComPortListBox.SelectedItem
                .BaudRate = BaudRateListBox.SelectedItem
                .Parity = IO.Ports.Parity.None
                .DataBits = 8
                .StopBits = IO.Ports.StopBits.One 'One
                .ReadTimeout = 2000
                .WriteTimeout = 2000
                .NewLine = ";"
                .Handshake = IO.Ports.Handshake.None
            End With

            RS232.Open()

            ' Stale bytes are discarded before AI0 is sent. The pauses give the rig time to act on
            ' AI0 and then on power-on before the port is closed again.
            RS232.DiscardInBuffer()
            RS232.DiscardOutBuffer()
            RS232.RtsEnable = True
            RS232.WriteLine("AI0")
            Thread.Sleep(1100)

            RS232.WriteLine("PS1") 'Power ON
            Thread.Sleep(500)

            RS232.WriteLine("PS")
            Thread.Sleep(500)

            ' The port is closed once power-on is done, so later handlers need it open again
            ' before they use RS232.
            RS232.DiscardInBuffer()
            RS232.DiscardOutBuffer()
            RS232.Close()

        Catch ex As Exception
            ' Any failure while setting up, opening or writing shows the message, closes the port
            ' and ends the application at once.
            MsgBox("Connection error, check Com port and Speed")
            RS232.Close()
            End
        End Try




    End Sub

    Private Sub OffButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OffButton.Click
        ' Stops four timers so none can use the port during shutdown. It then saves the settings,
        ' sends AI0, waits, sends PS0, closes the port and ends the application.
        TimerRx.Enabled = False
        TimerVoiceRepeat.Enabled = False
        TimerMeters.Enabled = False
        TimerDial.Enabled = False

        My.Settings.Save()

        RS232.DiscardInBuffer()
        RS232.DiscardOutBuffer()
        RS232.WriteLine("AI0")
        Thread.Sleep(1400)

        RS232.WriteLine("PS0") 'Power OFF
        Thread.Sleep(500)
        RS232.DiscardInBuffer()
        RS232.DiscardOutBuffer()
        RS232.Close()
        End

    End Sub

    Private Sub DownloadButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadButton.Click

        Dim i As Byte
        ' The array holds SettingMaxMenu + 1 entries: index 0 is the header and 1..SettingMaxMenu
        ' are menu replies. The Byte counter means the bound must fit in a Byte.
        Dim Setting(SettingMaxMenu) As String
        Dim SettingFileName As String
        Dim CatCommand As String = ""
        Dim CatResult As String

        MenuProgressBar.Maximum = SettingMaxMenu
        ' The 19-character prefix "#ZenmeFen 40 SET : " is what UploadButton_Click checks for
        ' before it accepts a file.
        Setting(0) = "#ZenmeFen 40 SET : " & CurrentRtx & " setting of " & Now
        For i = 1 To SettingMaxMenu
            MenuProgressBar.Value = i
            ' Each menu is read by number, e.g. 12 becomes "EX012". Its whole reply is stored as
            ' that menu's line.
            CatCommand = "EX" & i.ToString.PadLeft(3, "0")
            RS232.WriteLine(CatCommand)
            CatResult = RS232.ReadLine()
            Setting(i) = CatResult
            Thread.Sleep(10)
        Next

        ' Open the file via a stream writer  

        Dim FileSaveDialog As New SaveFileDialog()
        SettingFileName = "ZenmeFen_Setting"
        FileSaveDialog.Filter = "Setting file (*.txt)|*.txt|all files (*.*)|*.*"
        FileSaveDialog.FilterIndex = 1
        FileSaveDialog.AddExtension = True
        FileSaveDialog.DefaultExt = "txt"
        FileSaveDialog.FileName = SettingFileName
        FileSaveDialog.Title = "Save RTX settings"
        FileSaveDialog.RestoreDirectory = True

        ' The rig is read before the dialog opens, so cancelling the dialog drops the readings.
        ' Every line is written with CRLF.
        If FileSaveDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

            SettingFileName = FileSaveDialog.FileName

            Dim sw As New IO.StreamWriter(SettingFileName)

            For i = 0 To SettingMaxMenu
                sw.Write(Setting(i))
                sw.Write(vbCrLf)
            Next
            sw.Close()

            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)

        End If

        MenuProgressBar.Value = 0
    End Sub

    Private Sub UploadButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UploadButton.Click

        Dim i As Byte
        Dim SettingFileName As String
        Dim IsOld As Boolean = False
        Dim ToConvert As Boolean = False
        ' The progress bar maximum is set before any file is chosen, because it tracks the menu
        ' number being sent.
        MenuProgressBar.Maximum = SettingMaxMenu
        Dim Setting(SettingMaxMenu) As String

        Dim FileOpenDialog As New System.Windows.Forms.OpenFileDialog()

        FileOpenDialog.Filter = "Setting files (*.txt)|*.txt|All files (*.*)|*.*"
        FileOpenDialog.FilterIndex = 1
        FileOpenDialog.RestoreDirectory = True
        FileOpenDialog.Title = "Open RTX setting file"

        If FileOpenDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            SettingFileName = FileOpenDialog.FileName


            Dim sr As New IO.StreamReader(SettingFileName)

            ' Read the first line
            Setting(0) = sr.ReadLine()
            ' A file is accepted only if its first line starts with the 19-character set header.
            ' Otherwise it is closed and rejected, and nothing is sent.
            If Mid(Setting(0), 1, 19) = "#ZenmeFen 40 SET : " Then 'Check version to compare to the current one
                For i = 1 To SettingMaxMenu
                    MenuProgressBar.Value = i
                    Setting(i) = sr.ReadLine()
                Next
                Dim CatCommand As String
                sr.Close()
                ' Removes the 19-character prefix, leaving only the rig name and date text for the
                ' prompts.
                Setting(0) = Mid(Setting(0), 20, Len(Setting(0)) - 19)

                ' Pre PEP version conversion code
                If CurrentRtx.IndexOf("2000") > 0 And CurrentRtx.IndexOf("PEP") > 0 And Setting(0).IndexOf("PEP") <= 0 Then
                    IsOld = True
                    If MsgBox("This file is of a pre PEP version. Would you convert it on the fly for your new PEP rig ?", MsgBoxStyle.YesNo, "OLD FILE") = vbYes Then
                        ToConvert = True
                    End If

                End If

                If Not IsOld Then
                    If MsgBox("Send " & Setting(0) & " to RTX ?", MsgBoxStyle.YesNo, "UPLOAD to RTX") = vbYes Then

                        ' Each stored line is sent unchanged, with a 10 ms pause between lines.
                        ' Menus from PreCatParameters+1 to PostCatParameters-1 are not sent.
                        For i = 1 To PreCatParameters
                            MenuProgressBar.Value = i
                            RS232.WriteLine(Setting(i))
                            Thread.Sleep(10)
                        Next
                        For i = PostCatParameters To SettingMaxMenu
                            MenuProgressBar.Value = i
                            RS232.WriteLine(Setting(i))
                            Thread.Sleep(10)
                        Next

                    End If
                End If

                ' Pre PEP code continuation
                If IsOld Then
                    If ToConvert Then
                        If MsgBox("Send a converted " & Setting(0) & " to RTX ?", MsgBoxStyle.YesNo, "UPLOAD to RTX") = vbYes Then


                            ' Menus 1 to 14 keep their numbers. Each later line keeps its value
                            ' from character 6 on, after the five-character "EXnnn", and is sent
                            ' under a new number.
                            For i = 1 To 14
                                MenuProgressBar.Value = i
                                RS232.WriteLine(Setting(i))
                                Thread.Sleep(10)
                            Next

                            ' Menus 15 to 26 shift up by one, so 15 goes out as "EX016". File
                            ' menus 27 to 29 are not sent in this path.
                            For i = 15 To 26

                                MenuProgressBar.Value = i
                                CatCommand = "EX" & "0" & i + 1 & Mid(Setting(i), 6, Len(Setting(i)) - 5)
                                RS232.WriteLine(CatCommand)
                                Thread.Sleep(10)
                            Next

                            ' Menus 30 to 99 shift up by two, with padding: 30 becomes "EX032" and
                            ' 99 becomes "EX101".
                            For i = 30 To 99

                                MenuProgressBar.Value = i
                                CatCommand = "EX" & (i + 2).ToString.PadLeft(3, "0") & Mid(Setting(i), 6, Len(Setting(i)) - 5)
                                RS232.WriteLine(CatCommand)
                                Thread.Sleep(10)
                            Next
                            ' Menus 100 to 147 shift up by two without padding, because they
                            ' already have three digits: 100 becomes "EX102".
                            For i = 100 To 147

                                MenuProgressBar.Value = i
                                CatCommand = "EX" & i + 2 & Mid(Setting(i), 6, Len(Setting(i)) - 5)
                                RS232.WriteLine(CatCommand)
                                Thread.Sleep(10)
                            Next
                        End If
                    Else
                        ' Shown when the user declined the conversion, so an old file is never
                        ' sent unconverted.
                        MsgBox("ABORTED by User Request (Rig and setting uncompatible)")
                    End If
                End If

                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Else
                sr.Close()
                MsgBox("Wrong source setting file")
            End If
            MenuProgressBar.Value = 0
        End If

    End Sub

    Private Sub MemReadButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MemReadButton.Click

        Dim i As Byte
        ' Index 0 holds the header and 1 to 99 hold the channel replies. The array has one more
        ' slot than is used.
        Dim Memory(100) As String
        Dim MemoryFileName As String
        Dim CatCommand As String = ""
        Dim CatResult As String

        Memory(0) = "#ZenmeFen 40 MEM : " & CurrentRtx & " memories of " & Now
        For i = 1 To 99
            MemProgressBar.Value = i
            CatCommand = "MR" & i.ToString.PadLeft(3, "0")
            RS232.WriteLine(CatCommand)
            CatResult = RS232.ReadLine()
            ' A "?" reply is stored as it is. Any other reply has its first characters overwritten
            ' with the "MRnnn" command text, so every saved line begins with its channel number.
            If CatResult <> "?" Then
                Mid(CatResult, 1, 6) = CatCommand
            End If
            Memory(i) = CatResult

        Next

        ' Open the file via a stream writer  

        Dim FileSaveDialog As New SaveFileDialog()
        MemoryFileName = "ZenmeFen_Memory"
        FileSaveDialog.Filter = "Memory file (*.txt)|*.txt|all files (*.*)|*.*"
        FileSaveDialog.FilterIndex = 1
        FileSaveDialog.AddExtension = True
        FileSaveDialog.DefaultExt = "txt"
        FileSaveDialog.FileName = MemoryFileName
        FileSaveDialog.Title = "Save RTX memories"
        FileSaveDialog.RestoreDirectory = True

        If FileSaveDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

            MemoryFileName = FileSaveDialog.FileName

            ' Writes the header and 99 channel lines, each ending in CRLF.
            Dim sw As New IO.StreamWriter(MemoryFileName)

            For i = 0 To 99
                sw.Write(Memory(i))
                sw.Write(vbCrLf)
            Next
            sw.Close()

            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
        End If

        MemProgressBar.Value = 0
    End Sub

    Private Sub MemWriteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MemWriteButton.Click
        Dim i As Byte
        Dim Memory(100) As String
        Dim MemoryFileName As String

        Dim FileDialog As New System.Windows.Forms.OpenFileDialog()

        FileDialog.Filter = "Memory files (*.txt)|*.txt|All files (*.*)|*.*"
        FileDialog.FilterIndex = 1
        FileDialog.RestoreDirectory = True
        FileDialog.Title = "Open RTX memories file"

        If FileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            MemoryFileName = FileDialog.FileName


            Dim sr As New IO.StreamReader(MemoryFileName)

            ' Read the first line
            Memory(0) = sr.ReadLine()
            ' The header prefix "#ZenmeFen 40 MEM : " is the one MemReadButton_Click writes. Any
            ' other first line rejects the file.
            If Mid(Memory(0), 1, 19) = "#ZenmeFen 40 MEM : " Then
                For i = 1 To 99
                    MemProgressBar.Value = i
                    Memory(i) = sr.ReadLine()
                Next
                sr.Close()

                Memory(0) = Mid(Memory(0), 20, Len(Memory(0)) - 19)

                If MsgBox("Send " & Memory(0) & " to RTX ?", MsgBoxStyle.YesNo, "UPLOAD to RTX") = vbYes Then

                    For i = 1 To 99
                        MemProgressBar.Value = i
                        ' Skips "?" lines. Each other line has its "MR" prefix changed to "MW", so
                        ' it is sent as a write for the same channel, with a 50 ms pause between
                        ' channels.
                        If Memory(i) <> "?" Then
                            Mid(Memory(i), 1, 2) = "MW"
                            Mid(Memory(i), 22, 1) = "0" ' Replace digit 22 from 1 to 0 , props of TTime map file only
                            RS232.WriteLine(Memory(i))
                            Thread.Sleep(50)
                        End If ' Thus avoid errors with alpha field empty
                    Next
                End If
            Else
                sr.Close()
                MsgBox("Wrong source setting file")
            End If
            ' VM is sent whether the file was accepted or rejected, as long as a file was chosen.
            RS232.WriteLine("VM")
            MemProgressBar.Value = 0
        End If

    End Sub
#Region "TAB Control"
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles A_TabControl.SelectedIndexChanged
        ' Turns off the CAT terminal and stops all nine timers first. This way only the timer the
        ' new tab enables will poll the port.
        If EnableCatTerminalButton.Checked = True Then
            EnableCatTerminalButton.Checked = False
        End If


        TimerRx.Enabled = False
        TimerTx.Enabled = False
        TimerMeters.Enabled = False
        TimerDial.Enabled = False
        TimerVoiceRepeat.Enabled = False
        TimerClock.Enabled = False
        TimerCw.Enabled = False
        TimerRot.Enabled = False
        TimerToPosition.Enabled = False

        Dim MainVfo As String
        Dim SubVfo As String

        Dim TabSel As String
        Dim Vfo As String
        ' The zero-based index is turned into a one-based string, so the first tab matches Case
        ' "1".
        TabSel = (A_TabControl.SelectedIndex + 1).ToString


        'Main VFO TAB
        Select Case TabSel

            Case "1" 'VFO MAIN  TAB
                RS232.WriteLine("FA")
                ' For a reply such as "FA014250000", characters 3-4, 5-7 and 8-9 show as
                ' "14.250.00".
                MainVfo = RS232.ReadLine()
                MainVfoDisplay.Text = Mid(MainVfo, 3, 2) & "." & Mid(MainVfo, 5, 3) & "." & Mid(MainVfo, 8, 2)
                MainVfoDisplay.SelectionAlignment = HorizontalAlignment.Center
                TimerDial.Enabled = True

            Case "2"

                RS232.WriteLine("FA")
                Vfo = RS232.ReadLine()
                MainVfoDisplay4.Text = Mid(Vfo, 3, 2) & "." & Mid(Vfo, 5, 3) & "." & Mid(Vfo, 8, 2)
                MainVfoDisplay4.SelectionAlignment = HorizontalAlignment.Center
                TimerTx.Enabled = True

            Case "3" 'VFO SUB  TAB

                RS232.WriteLine("FA")
                SubVfo = RS232.ReadLine()
                MainVfoDisplay2.Text = Mid(SubVfo, 3, 2) & "." & Mid(SubVfo, 5, 3) & "." & Mid(SubVfo, 8, 2)
                MainVfoDisplay2.SelectionAlignment = HorizontalAlignment.Center
                TimerRx.Enabled = True

            Case "4" 'CW
                TimerCw.Enabled = True

            Case "5" 'GA Smeter
                ' The button text picks which frequency to read: FA for "Main RX" and FB for
                ' anything else.
                If MainSubSignalButton.Text = "Main RX" Then
                    RS232.WriteLine("FA")
                Else
                    RS232.WriteLine("FB")
                End If

                Vfo = RS232.ReadLine()
                MainVfoDisplay3.Text = Mid(Vfo, 3, 2) & "." & Mid(Vfo, 5, 3) & "." & Mid(Vfo, 8, 2)
                MainVfoDisplay3.SelectionAlignment = HorizontalAlignment.Center

                MainVfoDisplay3.Refresh()
                TimerMeters.Enabled = True

            Case "6" 'GA Wheel

                ' StoreOnFly(0) runs before PresetPanoramicBand, which reads its band from
                ' FtOnFly(0).
                StoreOnFly(0) 'wheel mode default store 0
                PresetPanoramicBand()


            Case "7" 'GA Signal


            Case "8" 'GA VU meter


            Case "9" '10M FM
                PresetTab10mFm()

            Case "10" 'SWR
                ' Sets the SWR scan to the 14 MHz band with limits from 0 to 350.
                Band = "14"
                BandStartScan = "00000"
                BandLowerLimitSwr = 0
                BandHigerLimitSwr = 350
                SwrBandLabel.Text = "14 MHz"

            Case "11" 'EX
                Refresh()
                ' Main VFO form and Setting
                If AutoDownload.Checked = True Then

                    ' If auto-download is on, the menu download runs as soon as the tab opens. It
                    ' is called directly with Nothing for both arguments.
                    DownloadMenuButton_Click(Nothing, Nothing)

                End If

                DataGridView.Focus()

            Case "12" 'Clock
                TimerClock.Enabled = True
                ' The clock is started at the current UTC time.
                AnalogClock1.Time = Date.UtcNow

            Case "13" 'WX


            Case "14" 'ANT


            Case "15" 'Dual view

        End Select

    End Sub

#End Region

    Sub PresetPanoramicBand()

        ' The band is taken from characters 3-4 of the stored frequency and shown before a scan
        ' button is checked. For example, "07" checks the 40 m button. Any code not listed falls
        ' to the custom band button.
        Band = Mid(FtOnFly(0).FtFreq, 3, 2)
        BandSelLabel.Text = Band
        CustBandMhz.Text = Band

        Select Case Band
            Case "01"
                ScanBand160.Checked = True
            Case "03"
                ScanBand80.Checked = True
            Case "07"
                ScanBand40.Checked = True
            Case "10"
                ScanBand30.Checked = True
            Case "14"
                ScanBand20.Checked = True
            Case "18"
                ScanBand17.Checked = True
            Case "21"
                ScanBand15.Checked = True
            Case "24"
                ScanBand12.Checked = True
            Case "28"
                ScanBand10a.Checked = True
            Case "29"
                ScanBand10c.Checked = True
            Case "50"
                ScanBand6.Checked = True
            Case Else
                ScanBandCust.Checked = True
        End Select


    End Sub

    Sub InitContourDisplay()

        ReadCurrenRtxMode()

    End Sub

End Class
