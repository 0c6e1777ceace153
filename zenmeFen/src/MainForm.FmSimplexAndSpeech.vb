' Drives the FM controls of the main form and its spoken read-outs, sending every radio command as
' text through RS232.WriteLine. Each channel button sends a frequency command and then calls a
' shift routine (SimplexFm or RptMinFm). That routine sends the mode and offset commands and syncs
' the shift check boxes and offset track bars, after which the button rebuilds the
' FmLabel1–FmLabel8 summary from the tone, CTCSS, deviation and squelch controls. The track bar
' and tone list handlers turn control values into fixed-width digit fields for the radio. The
' speech part uses the SpeechLib voice vox, picked by VoxOptions index and paced by the
' RateOfSpeech field, to speak a greeting, the frequency queried from the radio, or an S-meter
' reading, in English or Italian depending on LanguageButton.Text.
Imports System
Imports System.IO.Ports
Imports SpeechLib
Imports System.Windows.Forms
Imports System.Timers
Imports System.Math
Imports System.Security.Permissions
Imports Microsoft
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Strings
Imports Microsoft.VisualBasic.Devices
Imports Microsoft.Win32

Partial Public Class MainForm
	Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

	''' <summary>
	''' Tunes the first simplex channel: the "FA" command carries the same digits as the 29.520 MHz
	''' the label shows, and it goes out before SimplexFm sends its mode and offset commands. The
	''' labels are written from fixed text plus the current control values, not read back from the
	''' radio. The other simplex buttons differ only in these digits.
	''' </summary>
	Private Sub FmButton1_Click(sender As Object, e As EventArgs) Handles FmButton1.Click
		RS232.WriteLine("FA29520000")
		SimplexFm()
		FmLabel1.Text = "RX : 29.520 Mhz"
		FmLabel2.Text = "TX : 29.520 Mhz"
		FmLabel3.Text = "OFFSET : 0"
		FmLabel4.Text = "SHIFT : Simplex"
		' Concatenating a SelectedItem of Nothing with & yields just "TONE : ", so an empty tone
		' list selection does not throw here.
		FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
		' These three checks are independent; if none of the radio buttons is checked, FmLabel6
		' keeps whatever text it had before.
		If ToneEncDecRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec On"
		If ToneEncRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
		If ToneOffRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc Off - Dec Off"
		' Shows the raw track bar values, whereas SquelchTrackBar_Scroll later rewrites FmLabel8
		' as a percentage of the bar's Maximum.
		FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
		FmLabel8.Text = "SQL : " & SquelchTrackBar.Value
	End Sub

	Private Sub FmButton2_Click(sender As Object, e As EventArgs) Handles FmButton2.Click
		RS232.WriteLine("FA29530000")
		SimplexFm()
		FmLabel1.Text = "RX : 29.530 Mhz"
		FmLabel2.Text = "TX : 29.530 Mhz"
		FmLabel3.Text = "OFFSET : 0"
		FmLabel4.Text = "SHIFT : Simplex"
		FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
		If ToneEncDecRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec On"
		If ToneEncRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
		If ToneOffRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc Off - Dec Off"
		FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
		FmLabel8.Text = "SQL : " & SquelchTrackBar.Value
	End Sub

	Private Sub FmButton3_Click(sender As Object, e As EventArgs) Handles FmButton3.Click
		RS232.WriteLine("FA29540000")
		SimplexFm()
		FmLabel1.Text = "RX : 29.540 Mhz"
		FmLabel2.Text = "TX : 29.540 Mhz"
		FmLabel3.Text = "OFFSET : 0"
		FmLabel4.Text = "SHIFT : Simplex"
		FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
		If ToneEncDecRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec On"
		If ToneEncRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
		If ToneOffRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc Off - Dec Off"
		FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
		FmLabel8.Text = "SQL : " & SquelchTrackBar.Value
	End Sub

	Private Sub FmButton4_Click(sender As Object, e As EventArgs) Handles FmButton4.Click
		RS232.WriteLine("FA29550000")
		SimplexFm()
		FmLabel1.Text = "RX : 29.550 Mhz"
		FmLabel2.Text = "TX : 29.550 Mhz"
		FmLabel3.Text = "OFFSET : 0"
		FmLabel4.Text = "SHIFT : Simplex"
		FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
		If ToneEncDecRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec On"
		If ToneEncRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
		If ToneOffRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc Off - Dec Off"
		FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
		FmLabel8.Text = "SQL : " & SquelchTrackBar.Value
	End Sub

	Private Sub FmButton5_Click(sender As Object, e As EventArgs) Handles FmButton5.Click
		RS232.WriteLine("FA29610000")
		SimplexFm()
		FmLabel1.Text = "RX : 29.610 Mhz"
		FmLabel2.Text = "TX : 29.610 Mhz"
		FmLabel3.Text = "OFFSET : 0"
		FmLabel4.Text = "SHIFT : Simplex"
		FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
		If ToneEncDecRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec On"
		If ToneEncRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
		If ToneOffRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc Off - Dec Off"
		FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
		FmLabel8.Text = "SQL : " & SquelchTrackBar.Value
	End Sub

	Private Sub FmButton6_Click(sender As Object, e As EventArgs) Handles FmButton6.Click
		RS232.WriteLine("FA29620000")
		SimplexFm()
		FmLabel1.Text = "RX : 29.620 Mhz"
		FmLabel2.Text = "TX : 29.620 Mhz"
		FmLabel3.Text = "OFFSET : 0"
		FmLabel4.Text = "SHIFT : Simplex"
		FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
		If ToneEncDecRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec On"
		If ToneEncRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
		If ToneOffRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc Off - Dec Off"
		FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
		FmLabel8.Text = "SQL : " & SquelchTrackBar.Value
	End Sub

	Private Sub FmButton7_Click(sender As Object, e As EventArgs) Handles FmButton7.Click
		RS232.WriteLine("FA29630000")
		SimplexFm()
		FmLabel1.Text = "RX : 29.630 Mhz"
		FmLabel2.Text = "TX : 29.630 Mhz"
		FmLabel3.Text = "OFFSET : 0"
		FmLabel4.Text = "SHIFT : Simplex"
		FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
		If ToneEncDecRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec On"
		If ToneEncRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
		If ToneOffRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc Off - Dec Off"
		FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
		FmLabel8.Text = "SQL : " & SquelchTrackBar.Value
	End Sub

	Private Sub FmButton8_Click(sender As Object, e As EventArgs) Handles FmButton8.Click
		RS232.WriteLine("FA29640000")
		SimplexFm()
		FmLabel1.Text = "RX : 29.640 Mhz"
		FmLabel2.Text = "TX : 29.640 Mhz"
		FmLabel3.Text = "OFFSET : 0"
		FmLabel4.Text = "SHIFT : Simplex"
		FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
		If ToneEncDecRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec On"
		If ToneEncRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
		If ToneOffRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc Off - Dec Off"
		FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
		FmLabel8.Text = "SQL : " & SquelchTrackBar.Value
	End Sub

	Private Sub FmButton9_Click(sender As Object, e As EventArgs) Handles FmButton9.Click
		RS232.WriteLine("FA29650000")
		SimplexFm()
		FmLabel1.Text = "RX : 29.650 Mhz"
		FmLabel2.Text = "TX : 29.650 Mhz"
		FmLabel3.Text = "OFFSET : 0"
		FmLabel4.Text = "SHIFT : Simplex"
		FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
		If ToneEncDecRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec On"
		If ToneEncRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
		If ToneOffRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc Off - Dec Off"
		FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
		FmLabel8.Text = "SQL : " & SquelchTrackBar.Value
	End Sub

	''' <summary>
	''' FmButton0 maps to 29.600 MHz, which falls between FmButton4 (29.550) and FmButton5 (29.610),
	''' so button numbers do not follow frequency order.
	''' </summary>
	Private Sub FmButton0_Click(sender As Object, e As EventArgs) Handles FmButton0.Click
		RS232.WriteLine("FA29600000")
		SimplexFm()
		FmLabel1.Text = "RX : 29.600 Mhz"
		FmLabel2.Text = "TX : 29.600 Mhz"
		FmLabel3.Text = "OFFSET : 0"
		FmLabel4.Text = "SHIFT : Simplex"
		FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
		If ToneEncDecRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec On"
		If ToneEncRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
		If ToneOffRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc Off - Dec Off"
		FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
		FmLabel8.Text = "SQL : " & SquelchTrackBar.Value
	End Sub

	''' <summary>
	''' Puts the radio and the form into simplex: it sends the same MD04 command as every shift
	''' routine, then OS00. It ticks only SimShfCheckBox and disables both offset track bars and
	''' their labels, so no Scroll handler can send an offset while simplex is shown.
	''' </summary>
	Sub SimplexFm()
		RS232.WriteLine("MD04")
		RS232.WriteLine("OS00")
		SimShfCheckBox.Checked = True
		NorShfCheckBox.Checked = False
		RevShfCheckBox.Checked = False
		ShiftHzTrackBar.Enabled = False
		ShiftHzLabel.Enabled = False
		SixShiftHzTrackBar.Enabled = False
		SixShiftHzLabel.Enabled = False
	End Sub

	''' <summary>
	''' Negative-shift setup for the 28 MHz controls. Only NorShfCheckBox is ticked, and
	''' ShiftHzTrackBar_Scroll relies on that to prefix the offset with "-". Setting
	''' ShiftHzTrackBar.Value in code does not raise Scroll, so the default offset "0100" is written
	''' to the radio directly, matching a bar value of 10 (10 padded to "010" plus "0").
	''' </summary>
	Sub RptMinFm()
		RS232.WriteLine("MD04")
		RS232.WriteLine("OS02")
		SimShfCheckBox.Checked = False
		NorShfCheckBox.Checked = True
		RevShfCheckBox.Checked = False
		ShiftHzTrackBar.Enabled = True
		ShiftHzLabel.Enabled = True
		RS232.WriteLine(Cat28mhzShift & "0100")
		ShiftHzLabel.Text = "- 0100 Hz"
		ShiftHzTrackBar.Value = 10
	End Sub

	''' <summary>
	''' Same pattern as RptMinFm but for the 50 MHz controls, using Cat50mhzShift and
	''' SixShiftHzTrackBar. Its default is "0500", which matches a bar value of 50 through the same
	''' pad-and-append rule.
	''' </summary>
	Sub Rpt50MinFm()
		RS232.WriteLine("MD04")
		RS232.WriteLine("OS02")
		SimShfCheckBox.Checked = False
		NorShfCheckBox.Checked = True
		RevShfCheckBox.Checked = False
		SixShiftHzTrackBar.Enabled = True
		SixShiftHzLabel.Enabled = True
		RS232.WriteLine(Cat50mhzShift & "0500")
		SixShiftHzLabel.Text = "- 0500 Hz"
		SixShiftHzTrackBar.Value = 50
	End Sub

	''' <summary>
	''' Positive-shift twin of RptMinFm: it sends OS01 and ticks RevShfCheckBox instead of
	''' NorShfCheckBox. Because NorShfCheckBox is then unchecked, the Scroll handler labels later
	''' offsets with "+".
	''' </summary>
	Sub RptPlusFm()
		RS232.WriteLine("MD04")
		RS232.WriteLine("OS01")
		SimShfCheckBox.Checked = False
		NorShfCheckBox.Checked = False
		RevShfCheckBox.Checked = True
		ShiftHzTrackBar.Enabled = True
		ShiftHzLabel.Enabled = True
		RS232.WriteLine(Cat28mhzShift & "0100")
		ShiftHzLabel.Text = "+ 0100 Hz"
		ShiftHzTrackBar.Value = 10
	End Sub

	''' <summary>
	''' Positive-shift twin of Rpt50MinFm for the 50 MHz track bar, with the same "0500" default
	''' tied to a bar value of 50.
	''' </summary>
	Sub Rpt50PlusFm()
		RS232.WriteLine("MD04")
		RS232.WriteLine("OS01")
		SimShfCheckBox.Checked = False
		NorShfCheckBox.Checked = False
		RevShfCheckBox.Checked = True
		SixShiftHzTrackBar.Enabled = True
		SixShiftHzLabel.Enabled = True
		RS232.WriteLine(Cat50mhzShift & "0500")
		SixShiftHzLabel.Text = "+ 0500 Hz"
		SixShiftHzTrackBar.Value = 50
	End Sub

	''' <summary>
	''' Repeater channel: the RX label is the tuned frequency, and the TX label is written by hand
	''' as RX minus the 100 kHz offset that RptMinFm sets up (29.660 − 0.100 = 29.560).
	''' </summary>
	Private Sub FmPrpButton1_Click(sender As Object, e As EventArgs) Handles FmPrpButton1.Click
		RS232.WriteLine("FA29660000")
		RptMinFm()
		FmLabel1.Text = "RX : 29.660 Mhz"
		FmLabel2.Text = "TX : 29.560 Mhz"
		FmLabel3.Text = "OFFSET : 100 Khz"
		FmLabel4.Text = "SHIFT : Normal (-)"
		FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
		If ToneEncDecRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec On"
		If ToneEncRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
		If ToneOffRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc Off - Dec Off"
		FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
		FmLabel8.Text = "SQL : " & SquelchTrackBar.Value
	End Sub

	Private Sub FmPrpButton2_Click(sender As Object, e As EventArgs) Handles FmPrpButton2.Click
		RS232.WriteLine("FA29670000")
		RptMinFm()
		FmLabel1.Text = "RX : 29.670 Mhz"
		FmLabel2.Text = "TX : 29.570 Mhz"
		FmLabel3.Text = "OFFSET : 100 Khz"
		FmLabel4.Text = "SHIFT : Normal (-)"

		FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
		If ToneEncDecRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec On"
		If ToneEncRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
		If ToneOffRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc Off - Dec Off"
		FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
		FmLabel8.Text = "SQL : " & SquelchTrackBar.Value
	End Sub

	Private Sub FmPrpButton3_Click(sender As Object, e As EventArgs) Handles FmPrpButton3.Click
		RS232.WriteLine("FA29680000")
		RptMinFm()
		FmLabel1.Text = "RX : 29.680 Mhz"
		FmLabel2.Text = "TX : 29.580 Mhz"
		FmLabel3.Text = "OFFSET : 100 Khz"
		FmLabel4.Text = "SHIFT : Normal (-)"
		FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
		If ToneEncDecRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec On"
		If ToneEncRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
		If ToneOffRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc Off - Dec Off"
		FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
		FmLabel8.Text = "SQL : " & SquelchTrackBar.Value
	End Sub

	Private Sub FmPrpButton4_Click(sender As Object, e As EventArgs) Handles FmPrpButton4.Click
		RS232.WriteLine("FA29690000")
		RptMinFm()
		FmLabel1.Text = "RX : 29.690 Mhz"
		FmLabel2.Text = "TX : 29.590 Mhz"
		FmLabel3.Text = "OFFSET : 100 Khz"
		FmLabel4.Text = "SHIFT : Normal (-)"

		FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
		If ToneEncDecRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec On"
		If ToneEncRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
		If ToneOffRadioButton.Checked Then FmLabel6.Text = "CTCSS : Enc Off - Dec Off"
		FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
		FmLabel8.Text = "SQL : " & SquelchTrackBar.Value
	End Sub

	''' <summary>
	''' Converts the bar value to a four-digit offset field by padding to three digits and appending
	''' "0". For example, value 15 becomes "015", the command becomes Cat28mhzShift &amp; "0150",
	''' and the summary reads "OFFSET : 150 KHz". The sign comes only from NorShfCheckBox, so
	''' anything other than negative shift is shown as "+".
	''' </summary>
	Private Sub ShiftHzTrackBar_Scroll(sender As [Object], e As EventArgs) Handles ShiftHzTrackBar.Scroll
		Dim hzstring As String = ""
		hzstring = ShiftHzTrackBar.Value.ToString.PadLeft(3, "0"c)
		If NorShfCheckBox.Checked = True Then
			ShiftHzLabel.Text = "- " & hzstring & "0 KHz"
		Else
			ShiftHzLabel.Text = "+ " & hzstring & "0 KHz"
		End If
		RS232.WriteLine(Cat28mhzShift & hzstring & "0")
		FmLabel3.Text = "OFFSET : " & ShiftHzTrackBar.Value * 10 & " KHz"
	End Sub

	''' <summary>
	''' Same conversion as ShiftHzTrackBar_Scroll, but it writes through Cat50mhzShift. For example,
	''' value 50 gives "0500" and "OFFSET : 500 KHz".
	''' </summary>
	Private Sub SixShiftHzTrackBar_Scroll(sender As [Object], e As EventArgs) Handles SixShiftHzTrackBar.Scroll
		Dim hzstring As String = ""
		hzstring = SixShiftHzTrackBar.Value.ToString.PadLeft(3, "0"c)
		If NorShfCheckBox.Checked = True Then
			SixShiftHzLabel.Text = "- " & hzstring & "0 KHz"
		Else
			SixShiftHzLabel.Text = "+ " & hzstring & "0 KHz"
		End If
		RS232.WriteLine(Cat50mhzShift & hzstring & "0")
		FmLabel3.Text = "OFFSET : " & SixShiftHzTrackBar.Value * 10 & " KHz"
	End Sub

	''' <summary>
	''' Pads the squelch level to three digits after the "SQ0" prefix: 7 gives "SQ0007" and 45 gives
	''' "SQ0045", while 100 and above go out unpadded, e.g. "SQ0150".
	''' </summary>
	Private Sub SquelchTrackBar_Scroll(sender As [Object], e As EventArgs) Handles SquelchTrackBar.Scroll
		Dim sqlstring As String
		sqlstring = CStr(SquelchTrackBar.Value)
		If SquelchTrackBar.Value < 10 Then
			sqlstring = "00" & SquelchTrackBar.Value
		End If
		If SquelchTrackBar.Value >= 10 And SquelchTrackBar.Value < 100 Then
			sqlstring = "0" & SquelchTrackBar.Value
		End If

		RS232.WriteLine("SQ0" & sqlstring)
		' The label shows a truncated percentage of the bar's Maximum. For example, value 128 with
		' a Maximum of 255 gives 50.19…, which Int cuts to 50.
		FmLabel8.Text = "SQL : " & Int((SquelchTrackBar.Value / SquelchTrackBar.Maximum) * 100)
	End Sub

	''' <summary>
	''' The list index itself is the tone number sent to the radio, padded to three digits (index 7
	''' gives "CN007", index 23 gives "CN023"). The list order must therefore match the radio's tone
	''' numbering.
	''' </summary>
	Private Sub ToneListBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToneListBox.SelectedIndexChanged
		If ToneListBox.SelectedIndex < 10 Then
			RS232.WriteLine("CN00" & ToneListBox.SelectedIndex)
		Else
			RS232.WriteLine("CN0" & ToneListBox.SelectedIndex)
		End If
		FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
	End Sub

	''' <summary>
	''' Builds a four-digit field from the deviation bar: 5 gives "0005", 42 gives "0042" and 150
	''' gives "0150". The field is appended to CatFmMicGain.
	''' </summary>
	Private Sub FmDevTrackBar_Scroll(sender As Object, e As EventArgs) Handles FmDevTrackBar.Scroll
		Dim gainstring As String = ""
		If FmDevTrackBar.Value < 10 Then
			gainstring = "000" & FmDevTrackBar.Value
		End If
		If FmDevTrackBar.Value >= 10 And FmDevTrackBar.Value < 100 Then
			gainstring = "00" & FmDevTrackBar.Value
		End If
		If FmDevTrackBar.Value >= 100 Then
			gainstring = "0" & FmDevTrackBar.Value
		End If

		RS232.WriteLine(CatFmMicGain & gainstring)
		FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
	End Sub

	''' <summary>
	''' Speaks three sentences, a greeting, the date and the time, in the language chosen by
	''' LanguageButton.Text. Any text other than "English" selects Italian.
	''' </summary>
	Sub SayGreeting(strUser As String)
		' The voice is looked up by VoxOptions.SelectedIndex in the list returned by GetVoices, so
		' that combo box must list the voices in the same order.
		vox.Voice = vox.GetVoices("", "").Item(VoxOptions.SelectedIndex)
		Dim dtNow As DateTime = Now()
		'Set wanted reading speed so that tts does not speak too fast or too slowly
		vox.Rate = RateOfSpeech
		' tts needs to be quieted due to cmd bug, and restored after first use
		vox.Speak("", SpeechVoiceSpeakFlags.SVSFPurgeBeforeSpeak)
		If LanguageButton.Text = "English" Then
			' None of the Speak calls includes the async flag, so each sentence finishes before
			' the next starts and the UI thread waits until all three are spoken. Any speech error
			' is shown in a message box instead of propagating.
			Try
				vox.Speak(String.Concat("Greetings ", strUser, " from, Q, R, Z, Master Commander"), SpeechVoiceSpeakFlags.SVSFPurgeBeforeSpeak)
				vox.Speak(String.Concat("Today's Date is ", dtNow.ToShortDateString), SpeechVoiceSpeakFlags.SVSFPurgeBeforeSpeak)
				vox.Speak(String.Concat("The time is ", dtNow.ToShortTimeString), SpeechVoiceSpeakFlags.SVSFPurgeBeforeSpeak)
			Catch ex As Exception
				MsgBox(ex.ToString, vbExclamation, "I'm Speechless")
			End Try
		Else
			Try
				vox.Speak(String.Concat("Benvenuto ", strUser, " dal programma,  Q, R, Z, Master Commander"), SpeechVoiceSpeakFlags.SVSFPurgeBeforeSpeak)
				vox.Speak(String.Concat("La data odierna è ", dtNow.ToShortDateString), SpeechVoiceSpeakFlags.SVSFPurgeBeforeSpeak)
				vox.Speak(String.Concat("Sono le ore  ", dtNow.ToShortTimeString), SpeechVoiceSpeakFlags.SVSFPurgeBeforeSpeak)
			Catch ex As Exception
				MsgBox(ex.ToString, vbExclamation, "Senza gestione vocale")
			End Try
		End If
	End Sub

	''' <summary>
	''' Greets the current Windows account name, using the voice and rate currently selected.
	''' </summary>
	Private Sub SayTest_Click_1(sender As [Object], e As EventArgs) Handles SayTestButton.Click
		vox.Rate = RateOfSpeech 'loads last read value of rate of speech
		SayGreeting(Environment.UserName)
	End Sub

	''' <summary>
	''' Only stores the new rate; it takes effect the next time a speak method copies RateOfSpeech
	''' into vox.Rate.
	''' </summary>
	Private Sub RateOfSpeechBar_ValueChanged(sender As Object, value As Decimal) Handles RateOfSpeechBar.ValueChanged
		RateOfSpeech = RateOfSpeechBar.Value
	End Sub

	''' <summary>
	''' Applies the voice as soon as the selection changes, using the same index-to-GetVoices
	''' mapping as SayGreeting.
	''' </summary>
	Private Sub VoxOptions_SelectedIndexChanged(sender As Object, e As EventArgs) Handles VoxOptions.SelectedValueChanged
		vox.Voice = vox.GetVoices("", "").Item(VoxOptions.SelectedIndex)
	End Sub

	''' <summary>
	''' Queries the frequency with a bare "FA" and speaks seven characters of the reply, starting at
	''' the third character, which skips a two-character prefix. If the reply had the layout this
	''' file sends, "FA29520000", the spoken text would be "2952000". A reply shorter than three
	''' characters makes Mid return an empty string.
	''' </summary>
	Private Sub SayFreqButton_Click(sender As Object, e As EventArgs) Handles SayFreqButton.Click
		vox.Rate = RateOfSpeech
		RS232.WriteLine("FA")
		' ReadLine blocks until a NewLine arrives or ReadTimeout expires. A radio that does not
		' answer in time leaves nothing to speak.
		Dim freqstring As String
		Try
			freqstring = RS232.ReadLine()
		Catch ex As TimeoutException
			Exit Sub
		End Try
		If LanguageButton.Text = "English" Then
			vox.Speak("Frequency, " & Mid(freqstring, 3, 7), SpeechVoiceSpeakFlags.SVSFDefault)
		Else
			vox.Speak("Frequenza, " & Mid(freqstring, 3, 7), SpeechVoiceSpeakFlags.SVSFDefault)
		End If
	End Sub

	''' <summary>
	''' Reads the S-meter, shows it on SunitsProgressBar, and speaks it as an S-unit band.
	''' </summary>
	Private Sub SaySignalButton_Click(sender As Object, e As EventArgs) Handles SaySignalButton.Click
		vox.Rate = RateOfSpeech
		RS232.WriteLine("RM1") 'S-meter from 0 to 255
		Dim smeter As String
		Try
			smeter = RS232.ReadLine()
		Catch ex As TimeoutException
			Exit Sub
		End Try
		' Val reads the leading number from characters 4 to 6 and gives 0 for empty or non-numeric
		' text. Readings above 255 are treated as 0 on the bar.
		If Val(Mid(smeter, 4, 3)) > 255 Then
			SunitsProgressBar.Value = 0
		Else
			SunitsProgressBar.Value = CInt(Val(Mid(smeter, 4, 3))) 'the 4th, 5th, 6th char are the smeter values
		End If

		Dim SmeterVal As String
		' Maps the 0–255 reading to S-unit bands. For example, 120 falls in 113–130 and is spoken
		' as "S 9", while 140 gives "S 9+10". Any value outside the listed ranges becomes "S 0".
		Select Case SunitsProgressBar.Value
			Case 0 To 9
				SmeterVal = "S 1"
			Case 10 To 21
				SmeterVal = "S 2"
			Case 22 To 38
				SmeterVal = "S 3"
			Case 39 To 53
				SmeterVal = "S 4"
			Case 54 To 62
				SmeterVal = "S 5"
			Case 63 To 81
				SmeterVal = "S 6"
			Case 82 To 95
				SmeterVal = "S 7"
			Case 96 To 112
				SmeterVal = "S 8"
			Case 113 To 130
				SmeterVal = "S 9"
			Case 131 To 153
				SmeterVal = "S 9+10"
			Case 154 To 173
				SmeterVal = "S 9+20"
			Case 174 To 188
				SmeterVal = "S 9+30"
			Case 189 To 203
				SmeterVal = "S 9+40"
			Case 204 To 226
				SmeterVal = "S 9+50"
			Case 227 To 255
				SmeterVal = "S 9+60"
			Case Else
				SmeterVal = "S 0"
		End Select

		If LanguageButton.Text = "English" Then
			vox.Speak("Signal, " & SmeterVal, SpeechVoiceSpeakFlags.SVSFDefault)
		Else
			vox.Speak("Segnale, " & SmeterVal, SpeechVoiceSpeakFlags.SVSFDefault)
		End If
	End Sub

End Class
