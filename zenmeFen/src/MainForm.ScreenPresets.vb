Option Strict Off
Option Explicit On

Imports ZedGraph
Imports System.Data.SqlClient
Imports ExtendedDotNET.Controls 'progress bar
Imports System.Runtime.InteropServices
Imports Microsoft.Win32 'registry access
Imports System.Media 'sounds
Imports Microsoft.VisualBasic.Interaction 'system parameters
Imports ComponentFactory.Krypton.Toolkit
Imports SpeechLib

Partial Public Class MainForm
	Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region "Frequency Limits for ITU regions"
	'I also don't understand how the ITU regions work, and certainly don't understand the different
	'legal limits.  I just borrowed existing code so the only issue might be different legal limits in different countries.

	Public Sub SetBandITU1()
		'region 1
		Band160low = "01810" 'khz Min edge of band  
		' Limits are kHz held as five-digit zero-padded strings, e.g. "01810" not "1810", so every
		' limit has the same width. Each region sub assigns the full set, so calling one replaces
		' every limit left by another.
		band160high = "01999"
		band80low = "03500"
		band80high = "03800"
		band40low = "07000"
		band40high = "07200"
		band30low = "10100"
		band30high = "10150"
		band20low = "14000"
		band20high = "14350"
		band17low = "18068"
		Band17high = "18168"
		band15low = "21000" 'khz min edge of band
		band15high = "21450"
		band12low = "24890"
		band12high = "24990"
		band10low = "28000" 'khz min edge of band
		band10high = "28999"
		' 10 metres is held as two adjacent ranges, 28000-28999 and 29000-29700, which together
		' cover 28000-29700 with no gap.
		band10blow = "29000"
		band10bhigh = "29700"
		band6low = "50000"
		band6high = "51000"
	End Sub
	''' <summary>
	''' Region 2 differs from region 1 only in the 160 m low edge (1800 vs 1810), the 80 m high edge
	''' (3999 vs 3800) and the 40 m high edge (7300 vs 7200).
	''' </summary>
	Public Sub SetBandITU2()
		'region2
		Band160low = "01800" 'khz Min edge of band  
		band160high = "01999"
		band80low = "03500"
		band80high = "03999"
		band40low = "07000"
		band40high = "07300"
		band30low = "10100"
		band30high = "10150"
		band20low = "14000"
		band20high = "14350"
		band17low = "18068"
		Band17high = "18168"
		band15low = "21000" 'khz min edge of band
		band15high = "21450"
		band12low = "24890"
		band12high = "24990"
		band10low = "28000" 'khz min edge of band
		band10high = "28999"
		band10blow = "29000"
		band10bhigh = "29700"
		band6low = "50000"
		band6high = "51000"
	End Sub
	''' <summary>
	''' Region 3 differs from region 2 only in the 160 m high edge (2000 vs 1999) and the 80 m high
	''' edge (3900 vs 3999).
	''' </summary>
	Public Sub SetBandITU3()
		'region3
		Band160low = "01800" 'khz Min edge of band  
		band160high = "02000"
		band80low = "03500"
		band80high = "03900"
		Band40low = "07000"
		band40high = "07300"
		band30low = "10100"
		band30high = "10150"
		band20low = "14000"
		band20high = "14350"
		band17low = "18068"
		Band17high = "18168"
		band15low = "21000" 'khz min edge of band
		band15high = "21450"
		band12low = "24890"
		band12high = "24990"
		band10low = "28000" 'khz min edge of band
		band10high = "28999"
		band10blow = "29000"
		band10bhigh = "29700"
		band6low = "50000"
		band6high = "51000"
	End Sub
#End Region

#Region "Screen Presets"
	''' <summary>
	''' Every preset sets the visibility of all four radio pictures so that exactly one shows; a
	''' picture for a new model has to be hidden in each of the other presets too.
	''' </summary>
	Public Sub PresetFormFT950()
		'calls to PresetFormFT950 are embedded in RadioSetup()
		'and in main program so the order of operations is important
		RigType = 1 'must come first always
		' Power and tuner button captions are not set in this preset, so they keep the text left
		' by the form designer or by whichever preset ran last.
		AgcPeakTrackBar.Enabled = False
		' AGC peak controls are greyed out only for the FT 950; all other presets enable them
		' again.
		AgcPeakLabel.Enabled = False
		AgcLabel2.Enabled = False
		MicEqTitleLabel.Text = "Master Commander for FT 950"
		PepLabel.Visible = False
		HandshakeOnRadioButton.Text = "Handshake ON" & vbCrLf & "(menu 28 on)"
		HandshakeOffRadioButton.Text = "Handshake OFF" & vbCrLf & "(menu 28 off)"
		BaudRateLabel2.Text = "(menu 26)"
		' Nine scale labels step 20 pixels down, from y=46 to y=206. Each text is padded to four
		' characters so the dash ticks line up, e.g. " 80-" under "100-".
		Plabel2.Text = "100-"
		Plabel2.Location = New Point(6, 46)
		Plabel3.Text = " 80-"
		Plabel3.Location = New Point(6, 66)
		Plabel4.Text = " 60-"
		Plabel4.Location = New Point(6, 86)
		Plabel5.Text = " 45-"
		Plabel5.Location = New Point(6, 106)
		Plabel6.Text = " 35-"
		Plabel6.Location = New Point(6, 126)
		Plabel7.Text = " 25-"
		Plabel7.Location = New Point(6, 146)
		Plabel8.Text = " 20-"
		Plabel8.Location = New Point(6, 166)
		Plabel9.Text = " 10-"
		Plabel9.Location = New Point(6, 186)
		Plabel10.Text = "  5-"
		Plabel10.Location = New Point(6, 206)
		RtxMeter0.Text = "CMP"
		RtxMeter1.Text = "ALC"
		' This meter slot has no caption on the FT 950 and is hidden below.
		RtxMeter2.Text = ""
		RtxMeter3.Text = "SWR"
		RtxMeter4.Text = "ID"
		RtxMeter5.Text = "VDD"
		RtxMeter0.Visible = True
		RtxMeter1.Visible = True
		RtxMeter2.Visible = False
		RtxMeter3.Visible = True
		RtxMeter4.Visible = True
		RtxMeter5.Visible = True
		FT9000Picture.Visible = False
		FT2000DPicture.Visible = False
		FT2000Picture.Visible = False
		FT950Picture.Visible = True
		B_0503000.Text = "100-3000"
		' The 0-3000 button is hidden and disabled only for this model; every other preset turns
		' it back on, so switching away restores it.
		B_0003000.Enabled = False
		B_0003000.Visible = False
		AntButton3.Enabled = False
		AntButton4.Enabled = False
		MikeRearButton.Enabled = False
	End Sub
	Public Sub PresetFormFT2000()
		'make changes to screen wording to match radio used
		RigType = 2 'must be first
		'FT 2000 hardware has an extra amp in D shaped box for vbw control
		AgcPeakTrackBar.Enabled = True
		AgcPeakLabel.Enabled = True
		AgcLabel2.Enabled = True
		MicEqTitleLabel.Text = "Master Commander for FT 2000"
		PepLabel.Visible = False
		HandshakeOnRadioButton.Text = "Handshake ON" & vbCrLf & "(menu 29 on)"
		HandshakeOffRadioButton.Text = "Handshake OFF" & vbCrLf & "(menu 29 off)"
		BaudRateLabel2.Text = "(menu 27)"
		'For menu 53 selection of power levels
		PowerButton1.Text = "10 Watt"
		PowerButton2.Text = "20 Watt"
		PowerButton3.Text = "50 Watt"
		PowerButton4.Text = "100 Watt"
		'For menu 54 selection of tuner power levels
		TunerButton1.Text = "10 Watt"
		TunerButton2.Text = "20 Watt"
		TunerButton3.Text = "50 Watt"
		TunerButton4.Text = "100 Watt"
		'make changes to VU meter scale values to match actual radio sold in USA
		Plabel2.Text = "100-"
		Plabel2.Location = New Point(6, 46)
		Plabel3.Text = " 80-"
		Plabel3.Location = New Point(6, 66)
		Plabel4.Text = " 60-"
		Plabel4.Location = New Point(6, 86)
		Plabel5.Text = " 45-"
		Plabel5.Location = New Point(6, 106)
		Plabel6.Text = " 35-"
		Plabel6.Location = New Point(6, 126)
		Plabel7.Text = " 25-"
		Plabel7.Location = New Point(6, 146)
		Plabel8.Text = " 20-"
		Plabel8.Location = New Point(6, 166)
		Plabel9.Text = " 10-"
		Plabel9.Location = New Point(6, 186)
		Plabel10.Text = "  5-"
		Plabel10.Location = New Point(6, 206)
		RtxMeter0.Text = "CMP"
		RtxMeter1.Text = "ALC"
		RtxMeter2.Text = "PO"
		RtxMeter3.Text = "SWR"
		RtxMeter4.Text = "ID"
		RtxMeter5.Text = "VDD"
		RtxMeter0.Visible = True
		RtxMeter1.Visible = True
		RtxMeter2.Visible = True
		RtxMeter3.Visible = True
		RtxMeter4.Visible = True
		RtxMeter5.Visible = True

		FT9000Picture.Visible = False
		FT2000DPicture.Visible = False
		FT2000Picture.Visible = True
		FT950Picture.Visible = False
		B_0503000.Text = "50-3000"
		B_0003000.Enabled = True
		B_0003000.Visible = True
		AntButton3.Enabled = False 'digital board used for US
		AntButton4.Enabled = False
		MikeRearButton.Enabled = False
		AntButton3.Enabled = False 'digital board used for US
		AntButton4.Enabled = False
		MikeRearButton.Enabled = False
	End Sub
	''' <summary>
	''' Same screen as PresetFormFT2000 except RigType 3, the shown PEP label, and handshake and
	''' baud menu numbers one higher (30 and 28 instead of 29 and 27).
	''' </summary>
	Public Sub PresetFormFT2000PEP()
		'make changes to screen wording to match radio used
		RigType = 3
		'FT 2000 hardware has an extra amp in D shaped box for vbw control
		AgcPeakTrackBar.Enabled = True
		AgcPeakLabel.Enabled = True
		AgcLabel2.Enabled = True
		MicEqTitleLabel.Text = "Master Commander for FT 2000"
		' PepLabel text is set only in the PEP and FT 9000 presets; the other presets just hide
		' it, so its old text stays behind the hidden label.
		PepLabel.Text = "P.E.P. firmware 1.50"
		PepLabel.Visible = True
		HandshakeOnRadioButton.Text = "Handshake ON" & vbCrLf & "(menu 30 on)"
		HandshakeOffRadioButton.Text = "Handshake OFF" & vbCrLf & "(menu 30 off)"
		BaudRateLabel2.Text = "(menu 28)"
		'For menu 53 selection of power levels
		PowerButton1.Text = "10 Watt"
		PowerButton2.Text = "20 Watt"
		PowerButton3.Text = "50 Watt"
		PowerButton4.Text = "100 Watt"
		'For menu 54 selection of tuner power levels
		TunerButton1.Text = "10 Watt"
		TunerButton2.Text = "20 Watt"
		TunerButton3.Text = "50 Watt"
		TunerButton4.Text = "100 Watt"
		'make changes to VU meter scale values to match actual radio sold in USA
		Plabel2.Text = "100-"
		Plabel2.Location = New Point(6, 46)
		Plabel3.Text = " 80-"
		Plabel3.Location = New Point(6, 66)
		Plabel4.Text = " 60-"
		Plabel4.Location = New Point(6, 86)
		Plabel5.Text = " 45-"
		Plabel5.Location = New Point(6, 106)
		Plabel6.Text = " 35-"
		Plabel6.Location = New Point(6, 126)
		Plabel7.Text = " 25-"
		Plabel7.Location = New Point(6, 146)
		Plabel8.Text = " 20-"
		Plabel8.Location = New Point(6, 166)
		Plabel9.Text = " 10-"
		Plabel9.Location = New Point(6, 186)
		Plabel10.Text = "  5-"
		Plabel10.Location = New Point(6, 206)
		RtxMeter0.Text = "CMP"
		RtxMeter1.Text = "ALC"
		RtxMeter2.Text = "PO"
		RtxMeter3.Text = "SWR"
		RtxMeter4.Text = "ID"
		RtxMeter5.Text = "VDD"
		RtxMeter0.Visible = True
		RtxMeter1.Visible = True
		RtxMeter2.Visible = True
		RtxMeter3.Visible = True
		RtxMeter4.Visible = True
		RtxMeter5.Visible = True

		FT9000Picture.Visible = False
		FT2000DPicture.Visible = False
		FT2000Picture.Visible = True
		FT950Picture.Visible = False
		B_0503000.Text = "50-3000"
		B_0003000.Enabled = True
		B_0003000.Visible = True
		AntButton3.Enabled = False 'digital board used for US
		AntButton4.Enabled = False
		MikeRearButton.Enabled = False

	End Sub
	Public Sub PresetFormFT2000D()
		'make changes to screen wording to match radio used
		RigType = 4
		AgcPeakTrackBar.Enabled = True
		AgcPeakLabel.Enabled = True
		AgcLabel2.Enabled = True
		MicEqTitleLabel.Text = "Master Commander for FT 2000D"
		PepLabel.Visible = False
		HandshakeOnRadioButton.Text = "Handshake ON" & vbCrLf & "(menu 29 on)"
		HandshakeOffRadioButton.Text = "Handshake OFF" & vbCrLf & "(menu 29 off)"
		BaudRateLabel2.Text = "(menu 27)"
		'For menu 53 selection of power levels
		PowerButton1.Text = "20 Watt"
		PowerButton2.Text = "50 Watt"
		PowerButton3.Text = "100 Watt"
		PowerButton4.Text = "200 Watt"
		'For menu 54 selection of tuner power levels
		TunerButton1.Text = "20 Watt"
		TunerButton2.Text = "50 Watt"
		TunerButton3.Text = "100 Watt"
		TunerButton4.Text = "200 Watt"
		'make changes to VU meter scale values to match actual radio sold in USA
		Plabel2.Text = "200-"
		Plabel2.Location = New Point(6, 46)
		Plabel3.Text = "140-"
		Plabel3.Location = New Point(6, 66)
		Plabel4.Text = "100-"
		Plabel4.Location = New Point(6, 86)
		Plabel5.Text = " 80-"
		Plabel5.Location = New Point(6, 106)
		Plabel6.Text = " 50-"
		Plabel6.Location = New Point(6, 126)
		Plabel7.Text = " 40-"
		Plabel7.Location = New Point(6, 146)
		Plabel8.Text = " 20-"
		Plabel8.Location = New Point(6, 166)
		Plabel9.Text = " 10-"
		Plabel9.Location = New Point(6, 186)
		Plabel10.Text = "  5-"
		Plabel10.Location = New Point(6, 206)
		RtxMeter0.Text = "CMP"
		RtxMeter1.Text = "ALC"
		RtxMeter2.Text = "PO"
		RtxMeter3.Text = "SWR"
		RtxMeter4.Text = "ID"
		RtxMeter5.Text = "VDD"
		RtxMeter0.Visible = True
		RtxMeter1.Visible = True
		RtxMeter2.Visible = True
		RtxMeter3.Visible = True
		RtxMeter4.Visible = True
		RtxMeter5.Visible = True
		FT9000Picture.Visible = False
		FT2000DPicture.Visible = True
		FT2000Picture.Visible = False
		FT950Picture.Visible = False
		B_0503000.Text = "50-3000"
		B_0003000.Enabled = True
		B_0003000.Visible = True
		AntButton3.Enabled = False
		AntButton4.Enabled = False
		MikeRearButton.Enabled = False

	End Sub
	Public Sub PresetFormFT2000DPEP()
		' Same screen as PresetFormFT2000D except RigType 5, the shown PEP label, and handshake
		' and baud menu numbers one higher (30 and 28 instead of 29 and 27).
		RigType = 5
		AgcPeakTrackBar.Enabled = True
		AgcPeakLabel.Enabled = True
		AgcLabel2.Enabled = True
		MicEqTitleLabel.Text = "Master Commander for FT 2000D"
		PepLabel.Text = "P.E.P. firmware 1.50"
		PepLabel.Visible = True
		HandshakeOnRadioButton.Text = "Handshake ON" & vbCrLf & "(menu 30 on)"
		HandshakeOffRadioButton.Text = "Handshake OFF" & vbCrLf & "(menu 30 off)"
		BaudRateLabel2.Text = "(menu 28)"


		'For menu 53 selection of power levels
		PowerButton1.Text = "20 Watt"
		PowerButton2.Text = "50 Watt"
		PowerButton3.Text = "100 Watt"
		PowerButton4.Text = "200 Watt"
		'For menu 54 selection of tuner power levels
		TunerButton1.Text = "20 Watt"
		TunerButton2.Text = "50 Watt"
		TunerButton3.Text = "100 Watt"
		TunerButton4.Text = "200 Watt"
		'make changes to VU meter scale values to match actual radio sold in USA
		Plabel2.Text = "200-"
		Plabel2.Location = New Point(6, 46)
		Plabel3.Text = "140-"
		Plabel3.Location = New Point(6, 66)
		Plabel4.Text = "100-"
		Plabel4.Location = New Point(6, 86)
		Plabel5.Text = " 80-"
		Plabel5.Location = New Point(6, 106)
		Plabel6.Text = " 50-"
		Plabel6.Location = New Point(6, 126)
		Plabel7.Text = " 40-"
		Plabel7.Location = New Point(6, 146)
		Plabel8.Text = " 20-"
		Plabel8.Location = New Point(6, 166)
		Plabel9.Text = " 10-"
		Plabel9.Location = New Point(6, 186)
		Plabel10.Text = "  5-"
		Plabel10.Location = New Point(6, 206)
		RtxMeter0.Text = "CMP"
		RtxMeter1.Text = "ALC"
		RtxMeter2.Text = "PO"
		RtxMeter3.Text = "SWR"
		RtxMeter4.Text = "ID"
		RtxMeter5.Text = "VDD"
		RtxMeter0.Visible = True
		RtxMeter1.Visible = True
		RtxMeter2.Visible = True
		RtxMeter3.Visible = True
		RtxMeter4.Visible = True
		RtxMeter5.Visible = True
		FT9000Picture.Visible = False
		FT2000DPicture.Visible = True
		FT2000Picture.Visible = False
		FT950Picture.Visible = False
		B_0503000.Text = "50-3000"
		B_0003000.Enabled = True
		B_0003000.Visible = True
		AntButton3.Enabled = False
		AntButton4.Enabled = False
		MikeRearButton.Enabled = False

	End Sub
	Public Sub PresetFormFT9000()
		'make changes to screen wording to match radio used
		'Set global variable to enable hardware specific code
		RigType = 6 'FT9000
		AgcPeakTrackBar.Enabled = True
		AgcPeakLabel.Enabled = True
		AgcLabel2.Enabled = True
		MicEqTitleLabel.Text = "Master Commander for FT 9000"
		PepLabel.Text = "P.E.P. (version 5.09 or later)"
		PepLabel.Visible = True
		HandshakeOnRadioButton.Text = "Handshake ON" & vbCrLf & "(menu 35 on)"
		HandshakeOffRadioButton.Text = "Handshake OFF" & vbCrLf & "(menu 35 off)"
		BaudRateLabel2.Text = "(menu 33)"
		'For menu 53 selection of power levels
		PowerButton1.Text = "20 Watt"
		PowerButton2.Text = "50 Watt"
		PowerButton3.Text = "100 Watt"
		PowerButton4.Text = "200 Watt"
		'For menu 54 selection of tuner power levels
		TunerButton1.Text = "20 Watt"
		TunerButton2.Text = "50 Watt"
		TunerButton3.Text = "100 Watt"
		TunerButton4.Text = "200 Watt"
		'make changes to VU meter scale values to match actual radio sold in USA
		Plabel2.Text = "200-"
		Plabel2.Location = New Point(6, 46)
		Plabel3.Text = "140-"
		Plabel3.Location = New Point(6, 66)
		Plabel4.Text = "100-"
		Plabel4.Location = New Point(6, 86)
		Plabel5.Text = " 80-"
		Plabel5.Location = New Point(6, 106)
		Plabel6.Text = " 50-"
		Plabel6.Location = New Point(6, 126)
		Plabel7.Text = " 40-"
		Plabel7.Location = New Point(6, 146)
		Plabel8.Text = " 20-"
		Plabel8.Location = New Point(6, 166)
		Plabel9.Text = " 10-"
		Plabel9.Location = New Point(6, 186)
		Plabel10.Text = "  5-"
		Plabel10.Location = New Point(6, 206)
		' Meter captions come in a different order for this radio. RtxMeter5 is blank and hidden
		' here, as RtxMeter2 is for the FT 950.
		RtxMeter0.Text = "PO"
		RtxMeter1.Text = "MIC"
		RtxMeter2.Text = "IDD"
		RtxMeter3.Text = "SWR"
		RtxMeter4.Text = "CMP"
		RtxMeter5.Text = ""
		RtxMeter0.Visible = True
		RtxMeter1.Visible = True
		RtxMeter2.Visible = True
		RtxMeter3.Visible = True
		RtxMeter4.Visible = True
		RtxMeter5.Visible = False
		FT9000Picture.Visible = True
		FT2000DPicture.Visible = False
		FT2000Picture.Visible = False
		FT950Picture.Visible = False
		B_0503000.Text = "50-3000"
		B_0003000.Enabled = True
		B_0003000.Visible = True

		' These two maximums are set only in this preset and no other preset resets them, so after
		' switching from the FT 9000 to another model they keep these values.
		DimDispTrackBar.Maximum = 15
		DataVoxGainTrackBar.Maximum = 255
		' These three are enabled only here; every other preset disables them, so they follow the
		' model chosen.
		AntButton3.Enabled = True
		AntButton4.Enabled = True
		MikeRearButton.Enabled = True

	End Sub
#End Region

End Class
