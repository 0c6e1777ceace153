' Reads the nine equalizer settings (frequency, gain and bandwidth for the low, mid and high
' bands) from a device on the RS232 port and copies them into the form's labels and track bars.
' Each reading follows the same path: the command string in a Cat* field is written, one reply
' line is read back, and a fixed slice starting at the sixth character becomes a label text and a
' slider position. The SetCatConstant subs only fill those nine Cat* fields with a block of
' consecutive EX-numbered codes. One of them must run before either read method, or the wrong
' items are queried. The two read methods differ only in how an unmatched frequency code is
' handled.
Partial Public Class MainForm
	Inherits ComponentFactory.Krypton.Toolkit.KryptonForm
	
	
	''' <summary>
	''' Queries the nine settings in a fixed order: low, mid, then high, each as frequency, gain,
	''' then bandwidth. Every WriteLine is followed at once by its ReadLine, so each reply stays
	''' paired with its command. A frequency code not listed in a table leaves that band's label and
	''' slider as they were.
	''' </summary>
	Public Sub ReadCurrentRtxEq()
		RS232.WriteLine(CatFreqLow)
	    Dim showTmp As String = RS232.ReadLine
		' Mid is 1-based, so this takes characters 6 and 7 of the reply. If the reply is shorter
		' than six characters, Mid returns an empty string, which matches no case below.
		Dim CurrentValue As String = Mid(showTmp,6,2)


		' Maps the two-digit code to a display value and a slider position on a hand-set, uneven
		' scale. For example, "03" shows 300 and moves the slider to -12, while "00" shows 0 and
		' puts the slider at -50.
		Select Case CurrentValue
			Case "00"
				DisplayLowFreq.Text = 0
				TrackBarFreqLow.Value = -50
			Case "01"
				DisplayLowFreq.Text = 100
				TrackBarFreqLow.Value = -42
			Case "02"
				DisplayLowFreq.Text = 200
				TrackBarFreqLow.Value = -26
			Case "03"
				DisplayLowFreq.Text = 300
				TrackBarFreqLow.Value = -12
			Case "04"
				DisplayLowFreq.Text = 400
				TrackBarFreqLow.Value = 1
			Case "05"
				DisplayLowFreq.Text = 500
				TrackBarFreqLow.Value = 15
			Case "06"
				DisplayLowFreq.Text = 600
				TrackBarFreqLow.Value = 29
			Case "07"
				DisplayLowFreq.Text = 700
				TrackBarFreqLow.Value = 43
        End Select

		RS232.WriteLine(CatGainLow)
		showTmp = RS232.ReadLine
		' Gain takes three characters instead of two, so a sign or third character in positions 6
		' to 8 is kept.
		CurrentValue = Mid(showTmp,6,3)

		' Val parses the leading number, and an empty or non-numeric slice gives 0. The result is
		' scaled so that a reading of 10 lands on MaxAmplitude. A slice of "-05" gives -5, so the
		' slider goes to -0.5 times MaxAmplitude while the label shows -5.
		TrackBarGainLow.Value = Val(CurrentValue) * (MaxAmplitude / 10)
		DisplayLowGain.Text = Val(CurrentValue)

		RS232.WriteLine(CatBndwLow)
		showTmp = RS232.ReadLine
		CurrentValue = Mid(showTmp,6,2)


		' The bandwidth reading is scaled by 5 for the slider only. A slice of "10" gives a slider
		' value of 50 and a label of 10.
		TrackBarQlow.Value = Val(CurrentValue) * 5
		DisplayLowQ.Text = Val(CurrentValue)

        RS232.WriteLine(CatFreqMid)
		showTmp = RS232.ReadLine
		CurrentValue = Mid(showTmp,6,2)

		' The mid table runs from 700 for "01" up to 1500 for "09" in steps of 100, and "05"
		' (1100) sits at slider 0.
		Select Case CurrentValue
			Case "00"
				DisplayMidFreq.Text = 0
				TrackBarFreqMid.Value = -50
			Case "01"
				DisplayMidFreq.Text = 700
				TrackBarFreqMid.Value = -43
			Case "02"
				DisplayMidFreq.Text = 800
				TrackBarFreqMid.Value = -33
			Case "03"
				DisplayMidFreq.Text = 900
				TrackBarFreqMid.Value = -22
			Case "04"
				DisplayMidFreq.Text = 1000
				TrackBarFreqMid.Value = -10
			Case "05"
				DisplayMidFreq.Text = 1100
				TrackBarFreqMid.Value = 0
			Case "06"
				DisplayMidFreq.Text = 1200
				TrackBarFreqMid.Value = 10
			Case "07"
				DisplayMidFreq.Text = 1300
				TrackBarFreqMid.Value = 22
			Case "08"
				DisplayMidFreq.Text = 1400
				TrackBarFreqMid.Value = 33
			Case "09"
				DisplayMidFreq.Text = 1500
				TrackBarFreqMid.Value = 43
		End Select

		RS232.WriteLine(CatGainMid)
		showTmp = RS232.ReadLine
		CurrentValue = Mid(showTmp,6,3)

		TrackBarGainMid.Value = Val(CurrentValue) * (MaxAmplitude / 10)
		DisplayMidGain.Text = Val(CurrentValue)

        RS232.WriteLine(CatBndwMid)
		showTmp = RS232.ReadLine
		CurrentValue = Mid(showTmp,6,2)


		TrackBarQmid.Value = Val(CurrentValue) * 5
		DisplayMidQ.Text = Val(CurrentValue)

	    RS232.WriteLine(CatFreqHig)
		showTmp = RS232.ReadLine
		CurrentValue = Mid(showTmp,6,2)

		' The high table accepts codes up to "18", running from 1500 to 3200 in steps of 100. The
		' slider positions are 5 or 6 apart, so "10" gives 2400 at slider 1.
		Select Case CurrentValue
			Case "00"
				DisplayHighFreq.Text = 0
				TrackBarFreqHigh.Value = -50
			Case "01"
				DisplayHighFreq.Text = 1500
				TrackBarFreqHigh.Value = -48
			Case "02"
				DisplayHighFreq.Text = 1600
				TrackBarFreqHigh.Value = -43
			Case "03"
				DisplayHighFreq.Text = 1700
				TrackBarFreqHigh.Value = -38
			Case "04"
				DisplayHighFreq.Text = 1800
				TrackBarFreqHigh.Value = -32
			Case "05"
				DisplayHighFreq.Text = 1900
				TrackBarFreqHigh.Value = -27
			Case "06"
				DisplayHighFreq.Text = 2000
				TrackBarFreqHigh.Value = -21
			Case "07"
				DisplayHighFreq.Text = 2100
				TrackBarFreqHigh.Value = -15
			Case "08"
				DisplayHighFreq.Text = 2200
                TrackBarFreqHigh.Value = -10
			Case "09"
				DisplayHighFreq.Text = 2300
				TrackBarFreqHigh.Value = -4
			Case "10"
				DisplayHighFreq.Text = 2400
				TrackBarFreqHigh.Value = 1
			Case "11"
				DisplayHighFreq.Text = 2500
                TrackBarFreqHigh.Value = 7
			Case "12"
				DisplayHighFreq.Text = 2600
                TrackBarFreqHigh.Value = 13
			Case "13"
				DisplayHighFreq.Text = 2700
				TrackBarFreqHigh.Value = 18
			Case "14"
				DisplayHighFreq.Text = 2800
				TrackBarFreqHigh.Value = 24
			Case "15"
				DisplayHighFreq.Text = 2900
				TrackBarFreqHigh.Value = 30
			Case "16"
				DisplayHighFreq.Text = 3000
				TrackBarFreqHigh.Value = 36
			Case "17"
				DisplayHighFreq.Text = 3100
				TrackBarFreqHigh.Value = 42
			Case "18"
				DisplayHighFreq.Text = 3200
                TrackBarFreqHigh.Value = 48
		End Select

		' The high band's gain and bandwidth use the same scaling as the other bands. A change to
		' the MaxAmplitude / 10 factor or the factor of 5 has to be repeated in all three bands
		' and again in ReadCurrentRtxProcEq.
		RS232.WriteLine(CatGainHig)
		showTmp = RS232.ReadLine
		CurrentValue = Mid(showTmp,6,3)

		TrackBarGainHigh.Value = Val(CurrentValue) * (MaxAmplitude / 10)
		DisplayHighGain.Text = Val(CurrentValue)

        RS232.WriteLine(CatBndwHig)
		showTmp = RS232.ReadLine
		CurrentValue = Mid(showTmp,6,2)


		TrackBarQhigh.Value = Val(CurrentValue) * 5
		DisplayHighQ.Text = Val(CurrentValue)

	End Sub
	
	''' <summary>
	''' Uses the same command sequence, slicing and scaling as ReadCurrentRtxEq, and which device
	''' items it reads depends only on what the Cat* fields hold at call time. The Case Else
	''' branches are the only difference: they reset a band to 0 and slider -50 when the code is not
	''' in the table.
	''' </summary>
	Public Sub ReadCurrentRtxProcEq()
		RS232.WriteLine(CatFreqLow)
	    Dim showTmp As String = RS232.ReadLine
		Dim CurrentValue As String = Mid(showTmp,6,2)


		Select Case CurrentValue
			Case "00"
				DisplayLowFreq.Text = 0
				TrackBarFreqLow.Value = -50
			Case "01"
				DisplayLowFreq.Text = 100
				TrackBarFreqLow.Value = -42
			Case "02"
				DisplayLowFreq.Text = 200
				TrackBarFreqLow.Value = -26
			Case "03"
				DisplayLowFreq.Text = 300
				TrackBarFreqLow.Value = -12
			Case "04"
				DisplayLowFreq.Text = 400
				TrackBarFreqLow.Value = 1
			Case "05"
				DisplayLowFreq.Text = 500
				TrackBarFreqLow.Value = 15
			Case "06"
				DisplayLowFreq.Text = 600
				TrackBarFreqLow.Value = 29
			Case "07"
				DisplayLowFreq.Text = 700
				TrackBarFreqLow.Value = 43
        	' An unmatched code, including the empty string from a reply shorter than six
        	' characters, falls back to the same state as "00". The controls therefore never keep
        	' a value from an earlier read.
        	Case Else
				DisplayLowFreq.Text = 0
				TrackBarFreqLow.Value = -50
		End Select

		RS232.WriteLine(CatGainLow)
		showTmp = RS232.ReadLine
		CurrentValue = Mid(showTmp,6,3)

		TrackBarGainLow.Value = Val(CurrentValue) * (MaxAmplitude / 10)
		DisplayLowGain.Text = Val(CurrentValue)

		RS232.WriteLine(CatBndwLow)
		showTmp = RS232.ReadLine
		CurrentValue = Mid(showTmp,6,2)


		TrackBarQlow.Value = Val(CurrentValue) * 5
		DisplayLowQ.Text = Val(CurrentValue)

	    RS232.WriteLine(CatFreqMid)
		showTmp = RS232.ReadLine
		CurrentValue = Mid(showTmp,6,2)

		Select Case CurrentValue
			Case "00"
				DisplayMidFreq.Text = 0
				TrackBarFreqMid.Value = -50
			Case "01"
				DisplayMidFreq.Text = 700
				TrackBarFreqMid.Value = -43
			Case "02"
				DisplayMidFreq.Text = 800
				TrackBarFreqMid.Value = -33
			Case "03"
				DisplayMidFreq.Text = 900
				TrackBarFreqMid.Value = -22
			Case "04"
				DisplayMidFreq.Text = 1000
				TrackBarFreqMid.Value = -10
			Case "05"
				DisplayMidFreq.Text = 1100
				TrackBarFreqMid.Value = 0
			Case "06"
				DisplayMidFreq.Text = 1200
				TrackBarFreqMid.Value = 10
			Case "07"
				DisplayMidFreq.Text = 1300
				TrackBarFreqMid.Value = 22
			Case "08"
				DisplayMidFreq.Text = 1400
				TrackBarFreqMid.Value = 33
			Case "09"
				DisplayMidFreq.Text = 1500
				TrackBarFreqMid.Value = 43
			Case Else
				DisplayMidFreq.Text = 0
				TrackBarFreqMid.Value = -50
		End Select

		RS232.WriteLine(CatGainMid)
		showTmp = RS232.ReadLine
		CurrentValue = Mid(showTmp,6,3)

		TrackBarGainMid.Value = Val(CurrentValue) * (MaxAmplitude / 10)
		DisplayMidGain.Text = Val(CurrentValue)

        RS232.WriteLine(CatBndwMid)
		showTmp = RS232.ReadLine
		CurrentValue = Mid(showTmp,6,2)


		TrackBarQmid.Value = Val(CurrentValue) * 5
		DisplayMidQ.Text = Val(CurrentValue)

        RS232.WriteLine(CatFreqHig)
		showTmp = RS232.ReadLine
		CurrentValue = Mid(showTmp,6,2)

		Select Case CurrentValue
			Case "00"
				DisplayHighFreq.Text = 0
				TrackBarFreqHigh.Value = -50
			Case "01"
				DisplayHighFreq.Text = 1500
				TrackBarFreqHigh.Value = -48
			Case "02"
				DisplayHighFreq.Text = 1600
				TrackBarFreqHigh.Value = -43
			Case "03"
				DisplayHighFreq.Text = 1700
				TrackBarFreqHigh.Value = -38
			Case "04"
				DisplayHighFreq.Text = 1800
				TrackBarFreqHigh.Value = -32
			Case "05"
				DisplayHighFreq.Text = 1900
				TrackBarFreqHigh.Value = -27
			Case "06"
				DisplayHighFreq.Text = 2000
				TrackBarFreqHigh.Value = -21
			Case "07"
				DisplayHighFreq.Text = 2100
				TrackBarFreqHigh.Value = -15
			Case "08"
				DisplayHighFreq.Text = 2200
                TrackBarFreqHigh.Value = -10
			Case "09"
				DisplayHighFreq.Text = 2300
				TrackBarFreqHigh.Value = -4
			Case "10"
				DisplayHighFreq.Text = 2400
				TrackBarFreqHigh.Value = 1
			Case "11"
				DisplayHighFreq.Text = 2500
                TrackBarFreqHigh.Value = 7
			Case "12"
				DisplayHighFreq.Text = 2600
                TrackBarFreqHigh.Value = 13
			Case "13"
				DisplayHighFreq.Text = 2700
				TrackBarFreqHigh.Value = 18
			Case "14"
				DisplayHighFreq.Text = 2800
				TrackBarFreqHigh.Value = 24
			Case "15"
				DisplayHighFreq.Text = 2900
				TrackBarFreqHigh.Value = 30
			Case "16"
				DisplayHighFreq.Text = 3000
				TrackBarFreqHigh.Value = 36
			Case "17"
				DisplayHighFreq.Text = 3100
				TrackBarFreqHigh.Value = 42
			Case "18"
				DisplayHighFreq.Text = 3200
                TrackBarFreqHigh.Value = 48
			' As in the low and mid bands, a code above "18" or a malformed reply resets the high
			' band to its bottom position.
			Case Else
				DisplayHighFreq.Text = 0
				TrackBarFreqHigh.Value = -50
		End Select

		RS232.WriteLine(CatGainHig)
		showTmp = RS232.ReadLine
		CurrentValue = Mid(showTmp,6,3)

		TrackBarGainHigh.Value = Val(CurrentValue) * (MaxAmplitude / 10)
		DisplayHighGain.Text = Val(CurrentValue)

        RS232.WriteLine(CatBndwHig)
		showTmp = RS232.ReadLine
		CurrentValue = Mid(showTmp,6,2)


		TrackBarQhigh.Value = Val(CurrentValue) * 5
		DisplayHighQ.Text = Val(CurrentValue)

	End Sub
	
	''' <summary>
	''' Shows the about form through its My.Forms default instance, so repeated clicks reuse that
	''' single instance instead of creating new forms.
	''' </summary>
	Private Sub AboutButton_Click(sender As Object, e As EventArgs) Handles AboutButton.Click
		My.Forms.AboutBox1.Show()
	End Sub
	
	''' <summary>
	''' Each SetCatConstant sub overwrites all nine Cat* fields with consecutive EX codes, in the
	''' order low/mid/high by frequency, gain, bandwidth. A new variant must keep that order,
	''' because the read methods rely only on the field names. This block runs from EX143 to EX151.
	''' </summary>
	Public Sub SetCatConstantEquFt9000()
		CatFreqLow = "EX143"
		CatGainLow = "EX144"
		CatBndwLow = "EX145"
		CatFreqMid = "EX146"
		CatGainMid = "EX147"
		CatBndwMid = "EX148"
		CatFreqHig = "EX149"
		CatGainHig = "EX150"
	    CatBndwHig = "EX151"
	End Sub
	
	''' <summary>
	''' Uses the block EX123 to EX131, which overlaps the blocks in the PEP and Proc subs below. The
	''' sub called last therefore decides which items the read methods query.
	''' </summary>
	Public Sub SetCatConstantEquFt2000()

		CatFreqLow = "EX123"
		CatGainLow = "EX124"
		CatBndwLow = "EX125"
		CatFreqMid = "EX126"
		CatGainMid = "EX127"
		CatBndwMid = "EX128"
		CatFreqHig = "EX129"
		CatGainHig = "EX130"
	    CatBndwHig = "EX131"
	End Sub
	
	''' <summary>
	''' Shifted two codes up from SetCatConstantEquFt2000, running from EX125 to EX133.
	''' </summary>
	Public Sub SetCatConstantEquFt2000PEP()

		CatFreqLow = "EX125"
		CatGainLow = "EX126"
		CatBndwLow = "EX127"
		CatFreqMid = "EX128"
		CatGainMid = "EX129"
		CatBndwMid = "EX130"
		CatFreqHig = "EX131"
		CatGainHig = "EX132"
	    CatBndwHig = "EX133"
	End Sub
	
	''' <summary>
	''' Block EX161 to EX169, which follows the EX143 to EX151 block set by SetCatConstantEquFt9000.
	''' </summary>
	Public Sub SetCatConstantProcFt9000()

		CatFreqLow = "EX161"
		CatGainLow = "EX162"
		CatBndwLow = "EX163"
		CatFreqMid = "EX164"
		CatGainMid = "EX165"
		CatBndwMid = "EX166"
		CatFreqHig = "EX167"
		CatGainHig = "EX168"
	    CatBndwHig = "EX169"
	End Sub
	
	''' <summary>
	''' Block EX132 to EX140, starting right after the EX123 to EX131 block of
	''' SetCatConstantEquFt2000.
	''' </summary>
	Public Sub SetCatConstantProcFt2000()

		CatFreqLow = "EX132"
		CatGainLow = "EX133"
		CatBndwLow = "EX134"
		CatFreqMid = "EX135"
		CatGainMid = "EX136"
		CatBndwMid = "EX137"
		CatFreqHig = "EX138"
		CatGainHig = "EX139"
		CatBndwHig = "EX140"
	End Sub
	
	''' <summary>
	''' Block EX134 to EX142, two codes above SetCatConstantProcFt2000, matching the shift between
	''' the two Equ variants.
	''' </summary>
	Public Sub SetCatConstantProcFt2000PEP()

 		CatFreqLow = "EX134"
 		CatGainLow = "EX135"
 		CatBndwLow = "EX136"
 		CatFreqMid = "EX137"
 		CatGainMid = "EX138"
 		CatBndwMid = "EX139"
 		CatFreqHig = "EX140"
 		CatGainHig = "EX141"
        CatBndwHig = "EX142"
	End Sub
	
	''' <summary>
	''' Block EX091 to EX099. The leading zero keeps every code five characters long, like the codes
	''' in the other subs.
	''' </summary>
	Public Sub SetCatConstantEquFt950()

		CatFreqLow = "EX091"
		CatGainLow = "EX092"
		CatBndwLow = "EX093"
		CatFreqMid = "EX094"
		CatGainMid = "EX095"
		CatBndwMid = "EX096"
		CatFreqHig = "EX097"
		CatGainHig = "EX098"
	    CatBndwHig = "EX099"
	End Sub
	
	''' <summary>
	''' Block EX100 to EX108, directly following the EX091 to EX099 block of SetCatConstantEquFt950.
	''' </summary>
	Public Sub SetCatConstantProcFt950()


		CatFreqLow = "EX100"
		CatGainLow = "EX101"
		CatBndwLow = "EX102"
		CatFreqMid = "EX103"
		CatGainMid = "EX104"
		CatBndwMid = "EX105"
		CatFreqHig = "EX106"
		CatGainHig = "EX107"
		CatBndwHig = "EX108"
	End Sub
	
End Class
