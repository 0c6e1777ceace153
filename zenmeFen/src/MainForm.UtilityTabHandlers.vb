' Handles the utility-tab controls of the main form: the VFO display font and colour, two sliders
' that retune VFO A or B, the meter peak time, theme palettes, and switches that send short text
' commands over the RS232 serial port. Most handlers stand alone: each writes one command line
' with RS232.WriteLine, updates related controls, or stores a value in My.Settings.
' SampleFontLabel.ForeColor is shared state. The colour picker sets it and SetVfoFont copies it to
' every display, so a new colour shows only after Apply. The two tuning sliders work as a pair, a
' kHz value and a tens-of-Hz value, joined into one frequency command. Many group boxes share one
' MouseDown pattern that turns a left press into a caption drag.
Option Explicit On
Imports System.IO
Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Applies the selected face and the sample colour to the displays, then saves both as presets.
    ''' Disabling the button marks the current choice as applied; VfoColorButton_Click turns it back
    ''' on after a new colour is picked.
    ''' </summary>
    Private Sub ApplyFontButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplyFontButton.Click

        Dim FontName As String = CStr(FontListBox.SelectedItem)
        SetVfoFont(FontName)
        My.Settings.VfoFontPreset = FontName
        ' The colour is read from the sample label because that label holds the last colour chosen
        ' in the dialog.
        My.Settings.VfoColorPreset = SampleFontLabel.ForeColor
        ApplyFontButton.Enabled = False

    End Sub

    ''' <summary>
    ''' Builds three sizes of the given family: 34 pt for the main display, 30 pt for the sub
    ''' display, and one 24 pt Font object shared by the three extra main displays. All five
    ''' displays take the sample label's colour, so that label must be set before this is called.
    ''' </summary>
    Public Sub SetVfoFont(ByVal Ftype As String)

        Dim MainFont As New Font(Ftype, 34, FontStyle.Regular)
        MainVfoDisplay.Font = MainFont
        Dim SubFont As New Font(Ftype, 30, FontStyle.Regular)
        SubVfoDisplay.Font = SubFont
        Dim SmallFont As New Font(Ftype, 24, FontStyle.Regular)
        MainVfoDisplay2.Font = SmallFont
        MainVfoDisplay3.Font = SmallFont
        MainVfoDisplay4.Font = SmallFont
        SubVfoDisplay.ForeColor = SampleFontLabel.ForeColor
        MainVfoDisplay.ForeColor = SampleFontLabel.ForeColor
        MainVfoDisplay2.ForeColor = SampleFontLabel.ForeColor
        MainVfoDisplay3.ForeColor = SampleFontLabel.ForeColor
        MainVfoDisplay4.ForeColor = SampleFontLabel.ForeColor

    End Sub

    ''' <summary>
    ''' Fine-tuning slider: its value gives the tens-of-Hz digits, and TuneTrackBar holds the kHz.
    ''' Reaching either end carries into the kHz slider and moves the mouse pointer to the opposite
    ''' end of this slider, so a drag can go on past a kHz boundary. The pointer offsets (25 or 970
    ''' pixels right, 70 down) are added to the slider and form locations, so they depend on this
    ''' layout.
    ''' </summary>
    Private Sub TuningTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TuningTrackBar.Scroll

        Dim TensHzPart As String = ""
        Dim KhzPart As String = ""

        Select Case TuningTrackBar.Value
            Case TuningTrackBar.Maximum
                ' At the top end the pointer goes back near the left edge and one kHz is added.
                System.Windows.Forms.Cursor.Position = New Point(TuningTrackBar.Location.X + Me.Location.X + 25, TuningTrackBar.Location.Y + Me.Location.Y + 70)
                TuneTrackBar.Value = TuneTrackBar.Value + 1
            Case TuningTrackBar.Minimum
                ' At the bottom end the pointer goes near the right edge and one kHz is taken off.
                System.Windows.Forms.Cursor.Position = New Point(TuningTrackBar.Location.X + Me.Location.X + 970, TuningTrackBar.Location.Y + Me.Location.Y + 70)
                TuneTrackBar.Value = TuneTrackBar.Value - 1
        End Select

        ' Pads the kHz value to five digits only between 100 and 9999: 7074 becomes "07074", 350
        ' becomes "00350", and 14074 stays as it is. Values below 100 get no padding.
        If TuneTrackBar.Value >= 100 And TuneTrackBar.Value < 1000 Then
            KhzPart = "00" & TuneTrackBar.Value
        ElseIf TuneTrackBar.Value >= 1000 And TuneTrackBar.Value < 10000 Then
            KhzPart = "0" & TuneTrackBar.Value
        Else
            KhzPart = CStr(TuneTrackBar.Value)
        End If

        ' The tens-of-Hz part has a leading zero below 10 and is used as it is up to 99.
        ' From 100 up it is empty.
        If TuningTrackBar.Value < 10 Then
            TensHzPart = "0" & TuningTrackBar.Value
        End If
        If TuningTrackBar.Value >= 10 And TuningTrackBar.Value < 100 Then
            TensHzPart = CStr(TuningTrackBar.Value)
        End If

        ' Each checked VFO button gets its own command, so with both checked both VFOs are set.
        ' Example: kHz 7074 and fine value 5 give "07074" + "05" + "0", sent as FA07074050.
        If VfoAsliderButton.Checked Then
            RS232.WriteLine("FA" & KhzPart & TensHzPart & "0")
        End If
        If VfoBsliderButton.Checked Then
            RS232.WriteLine("FB" & KhzPart & TensHzPart & "0")
        End If

    End Sub

    ''' <summary>
    ''' Coarse slider: rebuilds the same frequency command from the new kHz value and the current
    ''' fine value. Here the trailing zero is already part of TensHzPart. Example: kHz 3573 and fine
    ''' 42 send FA03573420. A fine value of 100 or more leaves the part empty, so only the kHz
    ''' digits follow the prefix.
    ''' </summary>
    Private Sub TuneTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TuneTrackBar.Scroll

        Dim TensHzPart As String = ""

        If TuningTrackBar.Value < 10 Then
            TensHzPart = "0" & TuningTrackBar.Value & "0"
        End If
        If TuningTrackBar.Value >= 10 And TuningTrackBar.Value < 100 Then
            TensHzPart = TuningTrackBar.Value & "0"
        End If

        ' The kHz padding is repeated inline for each VFO with the same ranges as in
        ' TuningTrackBar_Scroll, so both sliders produce the same digit layout.
        If VfoAsliderButton.Checked Then
            If TuneTrackBar.Value >= 100 And TuneTrackBar.Value < 1000 Then
                RS232.WriteLine("FA00" & TuneTrackBar.Value & TensHzPart)
            ElseIf TuneTrackBar.Value >= 1000 And TuneTrackBar.Value < 10000 Then
                RS232.WriteLine("FA0" & TuneTrackBar.Value & TensHzPart)
            Else
                RS232.WriteLine("FA" & TuneTrackBar.Value & TensHzPart)
            End If
        End If

        If VfoBsliderButton.Checked Then
            If TuneTrackBar.Value >= 100 And TuneTrackBar.Value < 1000 Then
                RS232.WriteLine("FB00" & TuneTrackBar.Value & TensHzPart)
            ElseIf TuneTrackBar.Value >= 1000 And TuneTrackBar.Value < 10000 Then
                RS232.WriteLine("FB0" & TuneTrackBar.Value & TensHzPart)
            Else
                RS232.WriteLine("FB" & TuneTrackBar.Value & TensHzPart)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Applies the slider value to the meter's peak time at once and saves it, so the preset
    ''' follows every scroll step.
    ''' </summary>
    Private Sub PeakMsTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PeakMsTrackBar.Scroll

        AnalogMeter2.Peakms = PeakMsTrackBar.Value
        PeakMsLabel.Text = CStr(PeakMsTrackBar.Value)
        My.Settings.PeakmsPreset = PeakMsTrackBar.Value

    End Sub

    ''' <summary>
    ''' Only the sample label takes the new colour here; the displays change when Apply is pressed.
    ''' Cancelling the dialog leaves the sample and the Apply button as they were.
    ''' </summary>
    Private Sub VfoColorButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VfoColorButton.Click

        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            SampleFontLabel.ForeColor = ColorDialog1.Color
            ApplyFontButton.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Builds the on-screen equalizer editing instructions line by line, with CR-LF breaks and
    ''' blank lines between groups, and shows them in a modal box with only an OK button.
    ''' </summary>
    Private Sub Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Help.Click

        Dim HelpText As String = ""
        HelpText &= "On Screen Equalizer Editing"
        HelpText &= vbCrLf
        HelpText &= "---------------------------------------"
        HelpText &= vbCrLf
        HelpText &= "Left click on a curve (red, green or blue one) and hold it down"
        HelpText &= vbCrLf
        HelpText &= "The selected curve will change its color"
        HelpText &= vbCrLf & vbCrLf
        HelpText &= "Drag the mouse up : the equalizer will increase the gain"
        HelpText &= vbCrLf
        HelpText &= "Drag the mouse down : the equalizer will decrease the gain"
        HelpText &= vbCrLf & vbCrLf
        HelpText &= "Drag the mouse to the left : the equalizer will lower its center frequency"
        HelpText &= vbCrLf
        HelpText &= "Drag the mouse to the right : the equalizer will increase its center frequency"
        HelpText &= vbCrLf & vbCrLf
        HelpText &= "While the left mouse button is still pressed:"
        HelpText &= vbCrLf
        HelpText &= "Push and hold CONTROL key on the keyboard"
        HelpText &= vbCrLf
        HelpText &= "Drag the mouse to the left : the bandwidth will be wider"
        HelpText &= vbCrLf
        HelpText &= "Drag the mouse to the right : the bandwidth will be narrowed"
        HelpText &= vbCrLf & vbCrLf
        HelpText &= "Release the left mouse button, the curve will be sticky"
        HelpText &= vbCrLf
        HelpText &= "If needed, pcikup another curve and adjust the equalizer"
        HelpText &= vbCrLf
        MsgBox(HelpText, MsgBoxStyle.OkOnly)

    End Sub

    Private Sub ReleaseNotesButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReleaseNotesButton.Click

        ' Nothing happens when the notes file is absent. MyProgramDir is joined straight to the
        ' file name, so it has to end with a path separator.
        If File.Exists(MyProgramDir & "Release notes.txt") Then
            Dim NotesProcess As New Process
            ' Mono shell-executes only executable files, so the desktop's opener is given the notes.
            NotesProcess.StartInfo.FileName = "xdg-open"
            ' The full path is wrapped in double quotes so that the space in the file name reaches
            ' xdg-open as one argument.
            NotesProcess.StartInfo.Arguments = """" & Path.GetFullPath(MyProgramDir & "Release notes.txt") & """"
            NotesProcess.StartInfo.UseShellExecute = True
            NotesProcess.Start()
        End If

    End Sub

    ''' <summary>
    ''' Caption-drag pattern used by every group MouseDown handler in this class. On a left press
    ''' the group gives up mouse capture. A WM_NCLBUTTONDOWN message addressed to the group's handle
    ''' is then passed to the form's default window procedure. Its hit-test value 2 is the Win32
    ''' caption code, so the press is treated as a drag on a title bar. Other mouse buttons are
    ''' ignored.
    ''' </summary>
    Private Sub FrequencyReadoutGroup_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FrequencyReadoutGroup.MouseDown

        If e.Button = MouseButtons.Left Then
            ' Capture must be released first, or the group keeps receiving the mouse and the
            ' default procedure cannot take over the drag.
            FrequencyReadoutGroup.Capture = False
            Dim msg As Message = Message.Create(FrequencyReadoutGroup.Handle, WM_NCLBUTTONDOWN, New IntPtr(2), IntPtr.Zero)
            Me.DefWndProc(msg)
        End If
    End Sub

    Private Sub RestoreFactoryDefaultGroup_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RestoreFactoryDefaultGroup.MouseDown

        If e.Button = MouseButtons.Left Then
            RestoreFactoryDefaultGroup.Capture = False
            Dim msg As Message = Message.Create(RestoreFactoryDefaultGroup.Handle, WM_NCLBUTTONDOWN, New IntPtr(2), IntPtr.Zero)
            Me.DefWndProc(msg)
        End If
    End Sub

    Private Sub RtxBackupRestoreGroup_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RtxBackupRestoreGroup.MouseDown

        If e.Button = MouseButtons.Left Then
            RtxBackupRestoreGroup.Capture = False
            Dim msg As Message = Message.Create(RtxBackupRestoreGroup.Handle, WM_NCLBUTTONDOWN, New IntPtr(2), IntPtr.Zero)
            Me.DefWndProc(msg)
        End If
    End Sub

    ''' <summary>
    ''' Each skin button sets the Krypton global palette, which restyles every Krypton control at
    ''' once, and stores its own number in Theme. Skin1 to Skin8 map in order to the numbers 1 to 8,
    ''' so any code that reads Theme back has to use the same pairing.
    ''' </summary>
    Private Sub Skin1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Skin1.Click
        KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2007Black
        My.Settings.Theme = 1
    End Sub

    Private Sub Skin2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Skin2.Click
        KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2007Blue
        My.Settings.Theme = 2
    End Sub

    Private Sub Skin3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Skin3.Click
        KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2007Silver
        My.Settings.Theme = 3
    End Sub

    Private Sub Skin4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Skin4.Click
        KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.ProfessionalOffice2003
        My.Settings.Theme = 4
    End Sub

    Private Sub Skin5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Skin5.Click
        KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.ProfessionalSystem
        My.Settings.Theme = 5
    End Sub

    Private Sub Skin6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Skin6.Click
        KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.SparkleBlue
        My.Settings.Theme = 6
    End Sub

    Private Sub Skin7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Skin7.Click
        KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.SparkleOrange
        My.Settings.Theme = 7
    End Sub

    Private Sub Skin8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Skin8.Click
        KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.SparklePurple
        My.Settings.Theme = 8
    End Sub

    Private Sub EqualizerToDiskGroup_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles EqualizerToDiskGroup.MouseDown

        If e.Button = MouseButtons.Left Then
            EqualizerToDiskGroup.Capture = False
            Dim msg As Message = Message.Create(EqualizerToDiskGroup.Handle, WM_NCLBUTTONDOWN, New IntPtr(2), IntPtr.Zero)
            Me.DefWndProc(msg)
        End If
    End Sub

    Private Sub RxPresetToDiskGroup_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RxPresetToDiskGroup.MouseDown

        If e.Button = MouseButtons.Left Then
            RxPresetToDiskGroup.Capture = False
            Dim msg As Message = Message.Create(RxPresetToDiskGroup.Handle, WM_NCLBUTTONDOWN, New IntPtr(2), IntPtr.Zero)
            Me.DefWndProc(msg)
        End If
    End Sub

    Private Sub EqualizerToHrdGroup_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles EqualizerToHrdGroup.MouseDown

        If e.Button = MouseButtons.Left Then
            EqualizerToHrdGroup.Capture = False
            Dim msg As Message = Message.Create(EqualizerToHrdGroup.Handle, WM_NCLBUTTONDOWN, New IntPtr(2), IntPtr.Zero)
            Me.DefWndProc(msg)
        End If
    End Sub

    Private Sub ContourToHrdGroup_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ContourToHrdGroup.MouseDown

        If e.Button = MouseButtons.Left Then
            ContourToHrdGroup.Capture = False
            Dim msg As Message = Message.Create(ContourToHrdGroup.Handle, WM_NCLBUTTONDOWN, New IntPtr(2), IntPtr.Zero)
            Me.DefWndProc(msg)
        End If
    End Sub

    Private Sub EqualizerToEmailGroup_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles EqualizerToEmailGroup.MouseDown

        If e.Button = MouseButtons.Left Then
            EqualizerToEmailGroup.Capture = False
            Dim msg As Message = Message.Create(EqualizerToEmailGroup.Handle, WM_NCLBUTTONDOWN, New IntPtr(2), IntPtr.Zero)
            Me.DefWndProc(msg)
        End If
    End Sub

    Private Sub SkinGroup_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SkinGroup.MouseDown

        If e.Button = MouseButtons.Left Then
            SkinGroup.Capture = False
            Dim msg As Message = Message.Create(SkinGroup.Handle, WM_NCLBUTTONDOWN, New IntPtr(2), IntPtr.Zero)
            Me.DefWndProc(msg)
        End If
    End Sub

    Private Sub QuitGroup_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles QuitGroup.MouseDown

        If e.Button = MouseButtons.Left Then
            QuitGroup.Capture = False
            Dim msg As Message = Message.Create(QuitGroup.Handle, WM_NCLBUTTONDOWN, New IntPtr(2), IntPtr.Zero)
            Me.DefWndProc(msg)
        End If
    End Sub

    Private Sub ShortcutMemoGroup_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ShortcutMemoGroup.MouseDown

        If e.Button = MouseButtons.Left Then
            ShortcutMemoGroup.Capture = False
            Dim msg As Message = Message.Create(ShortcutMemoGroup.Handle, WM_NCLBUTTONDOWN, New IntPtr(2), IntPtr.Zero)
            Me.DefWndProc(msg)
        End If
    End Sub

    Private Sub RtxSettingGroup_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RtxSettingGroup.MouseDown

        If e.Button = MouseButtons.Left Then
            RtxSettingGroup.Capture = False
            Dim msg As Message = Message.Create(RtxSettingGroup.Handle, WM_NCLBUTTONDOWN, New IntPtr(2), IntPtr.Zero)
            Me.DefWndProc(msg)
        End If
    End Sub

    Private Sub RtxMemoriesGroup_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RtxMemoriesGroup.MouseDown

        If e.Button = MouseButtons.Left Then
            RtxMemoriesGroup.Capture = False
            Dim msg As Message = Message.Create(RtxMemoriesGroup.Handle, WM_NCLBUTTONDOWN, New IntPtr(2), IntPtr.Zero)
            Me.DefWndProc(msg)
        End If
    End Sub

    Private Sub RtxSnapshotGroup_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RtxSnapshotGroup.MouseDown

        If e.Button = MouseButtons.Left Then
            RtxSnapshotGroup.Capture = False
            Dim msg As Message = Message.Create(RtxSnapshotGroup.Handle, WM_NCLBUTTONDOWN, New IntPtr(2), IntPtr.Zero)
            Me.DefWndProc(msg)
        End If
    End Sub

    Private Sub SpeechEngineGroup_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SpeechEngineGroup.MouseDown

        If e.Button = MouseButtons.Left Then
            SpeechEngineGroup.Capture = False
            Dim msg As Message = Message.Create(SpeechEngineGroup.Handle, WM_NCLBUTTONDOWN, New IntPtr(2), IntPtr.Zero)
            Me.DefWndProc(msg)
        End If
    End Sub

    Private Sub GmtClockGroup_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GmtClockGroup.MouseDown

        If e.Button = MouseButtons.Left Then
            GmtClockGroup.Capture = False
            Dim msg As Message = Message.Create(GmtClockGroup.Handle, WM_NCLBUTTONDOWN, New IntPtr(2), IntPtr.Zero)
            Me.DefWndProc(msg)
        End If
    End Sub

    Private Sub SignalProcessingGroup_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SignalProcessingGroup.MouseDown

        If e.Button = MouseButtons.Left Then
            SignalProcessingGroup.Capture = False
            Dim msg As Message = Message.Create(SignalProcessingGroup.Handle, WM_NCLBUTTONDOWN, New IntPtr(2), IntPtr.Zero)
            Me.DefWndProc(msg)
        End If
    End Sub

    Private Sub McResetGroup_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles McResetGroup.MouseDown

        If e.Button = MouseButtons.Left Then
            McResetGroup.Capture = False
            Dim msg As Message = Message.Create(McResetGroup.Handle, WM_NCLBUTTONDOWN, New IntPtr(2), IntPtr.Zero)
            Me.DefWndProc(msg)
        End If
    End Sub

    Private Sub StackGroup_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles StackGroup.MouseDown

        If e.Button = MouseButtons.Left Then
            StackGroup.Capture = False
            Dim msg As Message = Message.Create(StackGroup.Handle, WM_NCLBUTTONDOWN, New IntPtr(2), IntPtr.Zero)
            Me.DefWndProc(msg)
        End If
    End Sub

    Private Sub CwBackupGroup_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CwBackupGroup.MouseDown

        If e.Button = MouseButtons.Left Then
            CwBackupGroup.Capture = False
            Dim msg As Message = Message.Create(CwBackupGroup.Handle, WM_NCLBUTTONDOWN, New IntPtr(2), IntPtr.Zero)
            Me.DefWndProc(msg)
        End If
    End Sub

    ''' <summary>
    ''' Turning the monitor off sends ML0000 and greys out the level slider and labels; turning it
    ''' on sends ML0001 and enables them. MonitorRadioButton2 is set to match, which can raise that
    ''' control's own change events.
    ''' </summary>
    Private Sub MonitorCheckButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonitorCheckButton.CheckedChanged

        Select Case MonitorCheckButton.Checked
            Case False
                RS232.WriteLine("ML0000")
                MonitorTrackBar.Enabled = False
                MonitorRadioButton2.Checked = False
                MonLvlValLabel.Enabled = False
                MonLvlLabel.Enabled = False
            Case True
                RS232.WriteLine("ML0001")
                MonitorTrackBar.Enabled = True
                MonitorRadioButton2.Checked = True
                MonLvlValLabel.Enabled = True
                MonLvlLabel.Enabled = True
        End Select

    End Sub

    ''' <summary>
    ''' Sends the slider value as three zero-padded digits, so 7 becomes MG007 and 150 becomes
    ''' MG150. The label shows the value as a whole percentage of the slider maximum, truncated by
    ''' Int: a value of 1 with a maximum of 3 gives 33.3, shown as "33 %". The raw value is also
    ''' kept in Memory(0, 10).
    ''' </summary>
    Private Sub MicGainCursor_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MicGainCursor.Scroll
        Dim MicGainDigits = MicGainCursor.Value.ToString.PadLeft(3, "0"c)

        MicLabel.Text = Int(MicGainCursor.Value / MicGainCursor.Maximum * 100) & " %"
        RS232.WriteLine("MG" & MicGainDigits)
        Memory(0, 10) = MicGainCursor.Value

    End Sub

    ''' <summary>
    ''' Checked positions 0 to 3 map to AN01 to AN04. Any other index, such as none checked, sends
    ''' nothing.
    ''' </summary>
    Private Sub AntennaSelectionSet_CheckedButtonChanged(sender As Object, e As System.EventArgs) Handles AntennaSelectionSet.CheckedButtonChanged
        Select Case AntennaSelectionSet.CheckedIndex
            Case 0
                RS232.WriteLine("AN01")
            Case 1
                RS232.WriteLine("AN02")
            Case 2
                RS232.WriteLine("AN03")
            Case 3
                RS232.WriteLine("AN04")
        End Select
    End Sub

    ''' <summary>
    ''' Sends AC001 or AC000 and enables or disables both tune buttons to match. SwrAtuButton is
    ''' mirrored only while it does not have focus, so a change the user is making on that button is
    ''' not overwritten here.
    ''' </summary>
    Private Sub AtuCheckButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AtuCheckButton.CheckedChanged


        If (AtuCheckButton.Checked) = True Then
            RS232.WriteLine("AC001")
            TuneButton.Enabled = True
            SwrTuneButton.Enabled = True
            If SwrAtuButton.Focused = False Then SwrAtuButton.Checked = True
        Else
            RS232.WriteLine("AC000")
            TuneButton.Enabled = False
            SwrTuneButton.Enabled = False
            If SwrAtuButton.Focused = False Then SwrAtuButton.Checked = False
        End If

    End Sub
    ''' <summary>
    ''' Sends AC002 whenever the button is clicked. The button is enabled only while the ATU switch
    ''' is on.
    ''' </summary>
    Private Sub TuneButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TuneButton.Click

        RS232.WriteLine("AC002")

    End Sub
    ''' <summary>
    ''' The command is sent only when the button has focus, that is when the user changed it.
    ''' Setting Checked from code sends nothing. The same AN05 line goes out on both check and
    ''' uncheck.
    ''' </summary>
    Private Sub AntButtonRx_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AntButtonRx.CheckedChanged

        If AntButtonRx.Focused = True Then
            RS232.WriteLine("AN05")
        End If

    End Sub

    ''' <summary>
    ''' Appends a digit to the CatSsbMicSource prefix: index 0 sends 0, index 1 sends 1, and index 2
    ''' sends 3, so the digit 2 is never used. With no button checked nothing is sent.
    ''' </summary>
    Private Sub MikeCheckSet_CheckedButtonChanged(sender As Object, e As System.EventArgs) Handles MikeCheckSet.CheckedButtonChanged


        Select Case MikeCheckSet.CheckedIndex
            Case 0
                RS232.WriteLine(CatSsbMicSource & "0")
            Case 1
                RS232.WriteLine(CatSsbMicSource & "1")
            Case 2
                RS232.WriteLine(CatSsbMicSource & "3")
        End Select

    End Sub

    ''' <summary>
    ''' Fills the existing grid row whose index is Row: the row number, the YAESUmenu fields for
    ''' that index, and the value text. The same Row indexes both the grid and YAESUmenu, so the row
    ''' must already exist in both. Mid drops the first five characters of Item, so "01234ABC"
    ''' becomes "ABC". Item needs at least five characters, otherwise the length passed to Mid is
    ''' negative.
    ''' </summary>
    Public Sub AddToTable(ByVal Row As Object, ByVal Item As Object)

        Dim DescripotionItemSectionOnly = Mid(Item, 6, Len(Item) - 5)

        DataGridView.Rows(Row).Cells(0).Value = Row
        DataGridView.Rows(Row).Cells(1).Value = YAESUmenu(Row).Type
        DataGridView.Rows(Row).Cells(2).Value = YAESUmenu(Row).MenuItem
        DataGridView.Rows(Row).Cells(3).Value = YAESUmenu(Row).Description
        DataGridView.Rows(Row).Cells(4).Value = YAESUmenu(Row).AvailableValue
        DataGridView.Rows(Row).Cells(5).Value = DescripotionItemSectionOnly
        DataGridView.Rows(Row).Cells(6).Value = YAESUmenu(Row).FactoryPreset

    End Sub
    ''' <summary>
    ''' Copies this slider into RfTrackBar and runs that slider's handler with Nothing for both
    ''' arguments, so the handler must not use sender or e. The value has to lie within RfTrackBar's
    ''' Minimum and Maximum, or the assignment throws.
    ''' </summary>
    Private Sub RfTrackBar2_Scroll(sender As Object, e As EventArgs) Handles RfTrackBar2.Scroll

        RfTrackBar.Value = RfTrackBar2.Value
        RfTrackBar_Scroll(Nothing, Nothing)

    End Sub
    ''' <summary>
    ''' Same caption-drag handling as the other group boxes.
    ''' </summary>
    Private Sub IaruGroupBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles IaruGroupBox.MouseDown

        If e.Button = MouseButtons.Left Then
            IaruGroupBox.Capture = False
            Dim msg As Message = Message.Create(IaruGroupBox.Handle, WM_NCLBUTTONDOWN, New IntPtr(2), IntPtr.Zero)
            Me.DefWndProc(msg)
        End If
    End Sub


#Region "ITU MEETING MENU"
    ''' <summary>
    ''' Each checked region index (0, 1 or 2) loads that region's band set, then updates ItuRegion
    ''' and the saved preset to 1, 2 or 3. The band setup runs before ItuRegion changes, so while it
    ''' runs ItuRegion still holds the previous region. Any other index leaves all three unchanged.
    ''' </summary>
    Private Sub ItuCheckSet_CheckedButtonChanged(sender As Object, e As System.EventArgs) Handles ItuCheckSet.CheckedButtonChanged


        Select Case ItuCheckSet.CheckedIndex
            Case 0
                SetBandITU1()
                ItuRegion = 1
                My.Settings.ITU_region = 1
            Case 1
                SetBandITU2()
                ItuRegion = 2
                My.Settings.ITU_region = 2
            Case 2
                SetBandITU3()
                ItuRegion = 3
                My.Settings.ITU_region = 3
        End Select

    End Sub

    ''' <summary>
    ''' Sends PR1 when the processor button is checked and PR0 when it is cleared, on every change,
    ''' including changes made from code.
    ''' </summary>
    Private Sub ProcOnOffButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProcOnOffButton.CheckedChanged

        If ProcOnOffButton.Checked = True Then
            RS232.WriteLine("PR1")
        Else
            RS232.WriteLine("PR0")
        End If
    End Sub


#End Region

End Class
