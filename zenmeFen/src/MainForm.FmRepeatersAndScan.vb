' Controls a radio over the RS232 link from this form: it speaks the current mode, tunes fixed 29
' MHz FM repeater channels, tunes 6 m repeaters read from a region table, swaps a repeater's
' receive and transmit frequencies, and sweeps 29.500 to 29.690 MHz in a background scan. Each
' tuning path writes a command to RS232 and then rewrites the FmLabel1 to FmLabel8 readout.
' RptRevButton_Click later reads the frequency back out of FmLabel1 and FmLabel2, so those labels
' also serve as state. SixRepeaterRegion, set when a region is picked, selects the row that
' SetFm50Rpt reads. The scan runs on BKG_fmscan, changes the UI only through Invoke, and ends when
' StopScanFmButton requests cancellation.
Option Explicit On
Imports System.ComponentModel
Imports System.Math
Imports System.Threading
Imports System.Security.Permissions
Imports ZedGraph
Imports ComponentFactory.Krypton.Toolkit

Partial Public Class MainForm
    Inherits KryptonForm

    ''' <summary>
    ''' Asks the radio for its operating mode and speaks it. The prefix word comes from the
    ''' LanguageButton caption, which LanguageButton_Click toggles.
    ''' </summary>
    Private Sub SayModeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SayModeButton.Click

        RS232.WriteLine("MD0")
        Dim Modb As String
        Dim Mode As String
        ' If no reply arrives before the port's read timeout, the handler quits without speaking
        ' anything.
        Try
            Mode = RS232.ReadLine()
        Catch ex As TimeoutException
            Exit Sub
        End Try
        ' A reply that matches none of the cases leaves Modb empty, so only the prefix word, such
        ' as "Mode, ", is spoken.
        Modb = ""

        ' Each case compares the whole reply line, so "MD04" gives "F M".
        Select Case Mode
            Case "MD01"
                Modb = "L S B"
            Case "MD02"
                Modb = "U S B"
            Case "MD03"
                Modb = "C W"
            Case "MD04"
                Modb = "F M"
            Case "MD05"
                Modb = "A M"
            Case "MD06"
                Modb = "R T T Y  L S B"
            Case "MD07"
                Modb = "C W reverse"
            Case "MD08"
                Modb = "PACKET L S B"
            Case "MD09"
                Modb = "R T T Y  U S B"
            Case "MD0A"
                Modb = "PACKET F M"
            Case "MD0B"
                Modb = "F M narrow"
            Case "MD0C"
                Modb = "PACKET U S B"

        End Select

        ' Any caption other than exactly "English" selects the Italian prefix.
        If LanguageButton.Text = "English" Then
            vox.Speak("Mode, " + Modb)
        Else
            vox.Speak("Modo, " + Modb)
        End If

    End Sub

    ''' <summary>
    ''' The caption is both the visible label and the only record of the chosen language. Flipping
    ''' it changes which prefix SayModeButton_Click uses next.
    ''' </summary>
    Private Sub LanguageButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LanguageButton.Click

        If LanguageButton.Text = "English" Then
            LanguageButton.Text = "Italiano"
        Else
            LanguageButton.Text = "English"
        End If

    End Sub

    ''' <summary>
    ''' Tunes a fixed 10 m repeater. The FA command carries the receive frequency in Hz, 29620000
    ''' for 29.620 MHz, and then RptMinFm is called. The eight handlers through FmRptButton14a_Click
    ''' differ only in this frequency, from 29.620 to 29.690 MHz in 10 kHz steps, with TX always 100
    ''' kHz lower.
    ''' </summary>
    Private Sub FmRptButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmRptButton11.Click

        RS232.WriteLine("FA29620000") : RptMinFm()
        ' Keep the label layout "RX : 29.620 Mhz" fixed, because RptRevButton_Click slices the MHz
        ' and kHz digits from set character positions.
        FmLabel1.Text = "RX : 29.620 Mhz"
        FmLabel2.Text = "TX : 29.520 Mhz"
        FmLabel3.Text = "OFFSET : 100 Khz"
        FmLabel4.Text = "SHIFT : Normal (-)"
        ' If no tone is selected, SelectedItem is Nothing and the label reads just "TONE : ".
        FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
        ' If none of the three radio buttons is checked, FmLabel6 keeps its previous text.
        If ToneEncDecRadioButton.Checked = True Then FmLabel6.Text = "CTCSS : Enc On  - Dec On"
        If ToneEncRadioButton.Checked = True Then FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
        If ToneOffRadioButton.Checked = True Then FmLabel6.Text = "CTCSS : Enc Off - Dec Off"
        FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
        FmLabel8.Text = "SQL : " & SquelchTrackBar.Value

    End Sub

    Private Sub FmRptButton11a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmRptButton11a.Click

        RS232.WriteLine("FA29630000") : RptMinFm()
        FmLabel1.Text = "RX : 29.630 Mhz"
        FmLabel2.Text = "TX : 29.530 Mhz"
        FmLabel3.Text = "OFFSET : 100 Khz"
        FmLabel4.Text = "SHIFT : Normal (-)"
        FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
        If ToneEncDecRadioButton.Checked = True Then FmLabel6.Text = "CTCSS : Enc On  - Dec On"
        If ToneEncRadioButton.Checked = True Then FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
        If ToneOffRadioButton.Checked = True Then FmLabel6.Text = "CTCSS : Enc Off - Dec Off"
        FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
        FmLabel8.Text = "SQL : " & SquelchTrackBar.Value

    End Sub

    Private Sub FmRptButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmRptButton12.Click

        RS232.WriteLine("FA29640000") : RptMinFm()
        FmLabel1.Text = "RX : 29.640 Mhz"
        FmLabel2.Text = "TX : 29.540 Mhz"
        FmLabel3.Text = "OFFSET : 100 Khz"
        FmLabel4.Text = "SHIFT : Normal (-)"
        FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
        If ToneEncDecRadioButton.Checked = True Then FmLabel6.Text = "CTCSS : Enc On  - Dec On"
        If ToneEncRadioButton.Checked = True Then FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
        If ToneOffRadioButton.Checked = True Then FmLabel6.Text = "CTCSS : Enc Off - Dec Off"
        FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
        FmLabel8.Text = "SQL : " & SquelchTrackBar.Value

    End Sub

    Private Sub FmRptButton12a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmRptButton12a.Click

        RS232.WriteLine("FA29650000") : RptMinFm()
        FmLabel1.Text = "RX : 29.650 Mhz"
        FmLabel2.Text = "TX : 29.550 Mhz"
        FmLabel3.Text = "OFFSET : 100 Khz"
        FmLabel4.Text = "SHIFT : Normal (-)"
        FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
        If ToneEncDecRadioButton.Checked = True Then FmLabel6.Text = "CTCSS : Enc On  - Dec On"
        If ToneEncRadioButton.Checked = True Then FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
        If ToneOffRadioButton.Checked = True Then FmLabel6.Text = "CTCSS : Enc Off - Dec Off"
        FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
        FmLabel8.Text = "SQL : " & SquelchTrackBar.Value

    End Sub

    Private Sub FmRptButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmRptButton13.Click

        RS232.WriteLine("FA29660000") : RptMinFm()
        FmLabel1.Text = "RX : 29.660 Mhz"
        FmLabel2.Text = "TX : 29.560 Mhz"
        FmLabel3.Text = "OFFSET : 100 Khz"
        FmLabel4.Text = "SHIFT : Normal (-)"
        FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
        If ToneEncDecRadioButton.Checked = True Then FmLabel6.Text = "CTCSS : Enc On  - Dec On"
        If ToneEncRadioButton.Checked = True Then FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
        If ToneOffRadioButton.Checked = True Then FmLabel6.Text = "CTCSS : Enc Off - Dec Off"
        FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
        FmLabel8.Text = "SQL : " & SquelchTrackBar.Value

    End Sub

    Private Sub FmRptButton13a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmRptButton13a.Click

        RS232.WriteLine("FA29670000") : RptMinFm()
        FmLabel1.Text = "RX : 29.670 Mhz"
        FmLabel2.Text = "TX : 29.570 Mhz"
        FmLabel3.Text = "OFFSET : 100 Khz"
        FmLabel4.Text = "SHIFT : Normal (-)"
        FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
        If ToneEncDecRadioButton.Checked = True Then FmLabel6.Text = "CTCSS : Enc On  - Dec On"
        If ToneEncRadioButton.Checked = True Then FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
        If ToneOffRadioButton.Checked = True Then FmLabel6.Text = "CTCSS : Enc Off - Dec Off"
        FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
        FmLabel8.Text = "SQL : " & SquelchTrackBar.Value

    End Sub

    Private Sub FmRptButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmRptButton14.Click

        RS232.WriteLine("FA29680000") : RptMinFm()
        FmLabel1.Text = "RX : 29.680 Mhz"
        FmLabel2.Text = "TX : 29.580 Mhz"
        FmLabel3.Text = "OFFSET : 100 Khz"
        FmLabel4.Text = "SHIFT : Normal (-)"
        FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
        If ToneEncDecRadioButton.Checked = True Then FmLabel6.Text = "CTCSS : Enc On  - Dec On"
        If ToneEncRadioButton.Checked = True Then FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
        If ToneOffRadioButton.Checked = True Then FmLabel6.Text = "CTCSS : Enc Off - Dec Off"
        FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
        FmLabel8.Text = "SQL : " & SquelchTrackBar.Value

    End Sub

    Private Sub FmRptButton14a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmRptButton14a.Click

        RS232.WriteLine("FA29690000") : RptMinFm()
        FmLabel1.Text = "RX : 29.690 Mhz"
        FmLabel2.Text = "TX : 29.590 Mhz"
        FmLabel3.Text = "OFFSET : 100 Khz"
        FmLabel4.Text = "SHIFT : Normal (-)"
        FmLabel5.Text = "TONE : " & ToneListBox.SelectedItem
        If ToneEncDecRadioButton.Checked = True Then FmLabel6.Text = "CTCSS : Enc On  - Dec On"
        If ToneEncRadioButton.Checked = True Then FmLabel6.Text = "CTCSS : Enc On  - Dec Off"
        If ToneOffRadioButton.Checked = True Then FmLabel6.Text = "CTCSS : Enc Off - Dec Off"
        FmLabel7.Text = "DEV : " & FmDevTrackBar.Value
        FmLabel8.Text = "SQL : " & SquelchTrackBar.Value

    End Sub


    ''' <summary>
    ''' Tunes the 6 m repeater at row SixRepeaterRegion and column Button of SixRepeaterList, whose
    ''' entry has the form "kHz,signed offset", for example "51510,-500". Unlike the 10 m handlers,
    ''' it leaves FmLabel5 to FmLabel8 unchanged.
    ''' </summary>
    Public Sub SetFm50Rpt(ByVal Button)

        Dim Tstr As String
        Dim Str(2) As String
        ' Split replaces the declared three-element array, so the entry needs at least two fields
        ' or reading Str(1) fails.
        Str = SixRepeaterList(SixRepeaterRegion, Button).Split(",")
        ' Appending "000" turns kHz into Hz, so "51510" is sent as FA51510000.
        RS232.WriteLine("FA" & Str(0) & "000")
        ' The kHz figure must have five digits for the split into "51" and "510" to read as 51.510
        ' MHz.
        FmLabel1.Text = "RX : " + Mid(Str(0), 1, 2) + "." + Mid(Str(0), 3, 3) + " Mhz"
        ' TX is RX plus the signed offset: 51510 + -500 = 51010, shown as 51.010 MHz.
        ' Conversion.Str puts a leading space before positive numbers, and Trim removes it so Mid
        ' starts at the first digit.
        Tstr = Trim(Conversion.Str(Val(Str(0)) + Val(Str(1))))
        FmLabel2.Text = "TX : " + Mid(Tstr, 1, 2) + "." + Mid(Tstr, 3, 3) + " Mhz"
        ' Taking Mid from the second character drops the sign, so "-500" shows as 500 Khz.
        FmLabel3.Text = "OFFSET : " & Val(Mid(Str(1), 2, 4)) & " Khz"

        ' A leading "+" marks reverse shift and calls Rpt50PlusFm. Any other first character,
        ' including a digit, is treated as normal shift.
        If Mid(Str(1), 1, 1) = "+" Then
            FmLabel4.Text = "SHIFT : Reverse (+)" : Rpt50PlusFm()
        Else
            FmLabel4.Text = "SHIFT : Normal  (-)" : Rpt50MinFm()
        End If

    End Sub


    ''' <summary>
    ''' Each of the 24 buttons passes its own number as the column index into the current region's
    ''' row.
    ''' </summary>
    Private Sub Fm50Rpt1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fm50Rpt1.Click

        SetFm50Rpt(1)
    End Sub
    Private Sub Fm50Rpt2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fm50Rpt2.Click

        SetFm50Rpt(2)
    End Sub
    Private Sub Fm50Rpt3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fm50Rpt3.Click

        SetFm50Rpt(3)
    End Sub
    Private Sub Fm50Rpt4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fm50Rpt4.Click

        SetFm50Rpt(4)
    End Sub
    Private Sub Fm50Rpt5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fm50Rpt5.Click

        SetFm50Rpt(5)
    End Sub

    Private Sub Fm50Rpt6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fm50Rpt6.Click

        SetFm50Rpt(6)
    End Sub

    Private Sub Fm50Rpt7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fm50Rpt7.Click

        SetFm50Rpt(7)
    End Sub

    Private Sub Fm50Rpt8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fm50Rpt8.Click

        SetFm50Rpt(8)
    End Sub

    Private Sub Fm50Rpt9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fm50Rpt9.Click

        SetFm50Rpt(9)
    End Sub

    Private Sub Fm50Rpt10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fm50Rpt10.Click

        SetFm50Rpt(10)
    End Sub

    Private Sub Fm50Rpt11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fm50Rpt11.Click

        SetFm50Rpt(11)
    End Sub

    Private Sub Fm50Rpt12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fm50Rpt12.Click

        SetFm50Rpt(12)
    End Sub
    Private Sub Fm50Rpt13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fm50Rpt13.Click

        SetFm50Rpt(13)
    End Sub

    Private Sub Fm50Rpt14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fm50Rpt14.Click

        SetFm50Rpt(14)
    End Sub
    Private Sub Fm50Rpt15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fm50Rpt15.Click

        SetFm50Rpt(15)
    End Sub

    Private Sub Fm50Rpt16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fm50Rpt16.Click

        SetFm50Rpt(16)
    End Sub

    Private Sub Fm50Rpt17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fm50Rpt17.Click

        SetFm50Rpt(17)
    End Sub

    Private Sub Fm50Rpt18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fm50Rpt18.Click

        SetFm50Rpt(18)
    End Sub


    Private Sub Fm50Rpt19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fm50Rpt19.Click

        SetFm50Rpt(19)
    End Sub

    Private Sub Fm50Rpt20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fm50Rpt20.Click

        SetFm50Rpt(20)
    End Sub
    Private Sub Fm50Rpt21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fm50Rpt21.Click

        SetFm50Rpt(21)
    End Sub

    Private Sub Fm50Rpt22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fm50Rpt22.Click

        SetFm50Rpt(22)
    End Sub

    Private Sub Fm50Rpt23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fm50Rpt23.Click

        SetFm50Rpt(23)
    End Sub

    Private Sub Fm50Rpt24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fm50Rpt24.Click

        SetFm50Rpt(24)
    End Sub


    ''' <summary>
    ''' Maps CheckedIndex 0 to 4 onto SixRepeaterRegion 1 to 5. It then leaves enabled only as many
    ''' buttons as that region uses: 5 for ITA, 15 for UK, 19 for USA 1, 23 for USA 2 and 20 for USA
    ''' 3.
    ''' </summary>
    Private Sub SixRptReg_CheckedButtonChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SixRptReg.CheckedButtonChanged


        ' An index outside 0 to 4 matches no case and changes neither the region nor the buttons.
        Select Case SixRptReg.CheckedIndex
            Case 0
                SixGroup1.ValuesPrimary.Heading = "6 m Repeaters (ITA)"
                SixGroup2.ValuesPrimary.Heading = "6 m Repeaters (ITA)"
                ' EnableAllFm50 runs before the disables so that buttons turned off for a
                ' previously selected, shorter region come back.
                SixRepeaterRegion = 1 : EnableAllFm50()
                Fm50Rpt6.Enabled = False : Fm50Rpt7.Enabled = False
                Fm50Rpt8.Enabled = False : Fm50Rpt9.Enabled = False
                Fm50Rpt10.Enabled = False : Fm50Rpt11.Enabled = False
                Fm50Rpt12.Enabled = False : Fm50Rpt13.Enabled = False
                Fm50Rpt14.Enabled = False : Fm50Rpt15.Enabled = False
                Fm50Rpt16.Enabled = False : Fm50Rpt17.Enabled = False
                Fm50Rpt18.Enabled = False : Fm50Rpt19.Enabled = False
                Fm50Rpt20.Enabled = False : Fm50Rpt21.Enabled = False
                Fm50Rpt22.Enabled = False : Fm50Rpt23.Enabled = False
                Fm50Rpt24.Enabled = False
            Case 1
                SixGroup1.ValuesPrimary.Heading = "6 m Repeaters (UK)"
                SixGroup2.ValuesPrimary.Heading = "6 m Repeaters (UK)"
                SixRepeaterRegion = 2 : EnableAllFm50()
                Fm50Rpt16.Enabled = False : Fm50Rpt17.Enabled = False
                Fm50Rpt18.Enabled = False : Fm50Rpt19.Enabled = False
                Fm50Rpt20.Enabled = False : Fm50Rpt21.Enabled = False
                Fm50Rpt22.Enabled = False : Fm50Rpt23.Enabled = False
                Fm50Rpt24.Enabled = False
            Case 2
                SixGroup1.ValuesPrimary.Heading = "6 m Repeaters (USA 1)"
                SixGroup2.ValuesPrimary.Heading = "6 m Repeaters (USA 1)"
                SixRepeaterRegion = 3 : EnableAllFm50()
                Fm50Rpt20.Enabled = False : Fm50Rpt21.Enabled = False
                Fm50Rpt22.Enabled = False : Fm50Rpt23.Enabled = False
                Fm50Rpt24.Enabled = False
            Case 3
                SixGroup1.ValuesPrimary.Heading = "6 m Repeaters (USA 2)"
                SixGroup2.ValuesPrimary.Heading = "6 m Repeaters (USA 2)"
                SixRepeaterRegion = 4 : EnableAllFm50()
                Fm50Rpt24.Enabled = False
            Case 4
                SixGroup1.ValuesPrimary.Heading = "6 m Repeaters (USA 3)"
                SixGroup2.ValuesPrimary.Heading = "6 m Repeaters (USA 3)"
                SixRepeaterRegion = 5 : EnableAllFm50()
                Fm50Rpt21.Enabled = False : Fm50Rpt22.Enabled = False
                Fm50Rpt23.Enabled = False : Fm50Rpt24.Enabled = False

        End Select

    End Sub

    ''' <summary>
    ''' Sets all 24 6 m buttons to enabled. SixRptReg_CheckedButtonChanged then turns off the ones
    ''' past the region's count.
    ''' </summary>
    Public Sub EnableAllFm50()
        Fm50Rpt1.Enabled = True
        Fm50Rpt2.Enabled = True
        Fm50Rpt3.Enabled = True
        Fm50Rpt4.Enabled = True
        Fm50Rpt5.Enabled = True
        Fm50Rpt6.Enabled = True
        Fm50Rpt7.Enabled = True
        Fm50Rpt8.Enabled = True
        Fm50Rpt9.Enabled = True
        Fm50Rpt10.Enabled = True
        Fm50Rpt11.Enabled = True
        Fm50Rpt12.Enabled = True
        Fm50Rpt13.Enabled = True
        Fm50Rpt14.Enabled = True
        Fm50Rpt15.Enabled = True
        Fm50Rpt16.Enabled = True
        Fm50Rpt17.Enabled = True
        Fm50Rpt18.Enabled = True
        Fm50Rpt19.Enabled = True
        Fm50Rpt20.Enabled = True
        Fm50Rpt21.Enabled = True
        Fm50Rpt22.Enabled = True
        Fm50Rpt23.Enabled = True
        Fm50Rpt24.Enabled = True
    End Sub

    ''' <summary>
    ''' Swaps a repeater's RX and TX by exchanging the kHz digits of FmLabel1 and FmLabel2, then
    ''' retunes to the old TX figure. For example, RX 29.620 with TX 29.520 becomes RX 29.520 with
    ''' TX 29.620, and FA29520000 is sent.
    ''' </summary>
    Private Sub RptRevButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RptRevButton.Click
        Dim LoFreq As String
        Dim HiFreq As String
        Dim IniFreq As String

        ' Only the exact text "OFFSET : 0" stops the swap.
        If FmLabel3.Text = "OFFSET : 0" Then Exit Sub

        ' With the layout "TX : 29.520 Mhz", characters 9 to 11 give "520" and characters 6 to 7
        ' give "29". The MHz part comes from the RX label alone, so both labels are assumed to
        ' share it.
        HiFreq = Mid(FmLabel2.Text, 9, 3)
        LoFreq = Mid(FmLabel1.Text, 9, 3)
        IniFreq = Mid(FmLabel1.Text, 6, 2)
        FmLabel1.Text = "RX : " + IniFreq + "." + HiFreq + " Mhz"
        FmLabel2.Text = "TX : " + IniFreq + "." + LoFreq + " Mhz"

        ' NorShfCheckBox decides the direction. If it is checked, the shift flips to reverse and
        ' OS01 is sent; otherwise it flips to normal and OS02 is sent. The two boxes are always
        ' left opposite each other.
        If NorShfCheckBox.Checked = True Then
            FmLabel4.Text = "SHIFT : Reverse (+)"
            NorShfCheckBox.Checked = False
            RevShfCheckBox.Checked = True
            RS232.WriteLine("OS01")
        Else
            FmLabel4.Text = "SHIFT : Normal (-)"
            NorShfCheckBox.Checked = True
            RevShfCheckBox.Checked = False
            RS232.WriteLine("OS02")
        End If
        ' The FA command goes out after the shift command. It uses HiFreq, the digits taken from
        ' the old TX label, as the new receive frequency.
        RS232.WriteLine("FA" + IniFreq + HiFreq + "000")
    End Sub

    ''' <summary>
    ''' Locks the controls that could retune the radio and hides the window's control box, so the
    ''' form cannot be closed from its title bar during a scan. It then starts the background sweep.
    ''' </summary>
    Private Sub StartScanFmButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartScanFmButton.Click
        Me.ControlBox = False

        RptGroupBox.Enabled = False
        RptGroupBox2.Enabled = False
        ShiftGroupBox.Enabled = False
        RptDirGroup.Enabled = False

        FmCallingGroupBox.Enabled = False
        SimplexGroupBox.Enabled = False
        FmDevGroupBox.Enabled = False
        FmChGroupBox.Enabled = False

        StartScanFmButton.Enabled = False
        ' Stop is the only scan control left active, and StopScanFmButton_Click disables it again.
        StopScanFmButton.Enabled = True

        BKG_fmscan.RunWorkerAsync()

    End Sub

    ''' <summary>
    ''' Runs on a worker thread. Each pass steps the frequency, retunes, waits, and asks whether the
    ''' channel is busy; if it is, the scan holds for the chosen delay before moving on. Form
    ''' controls are changed only through Invoke with the two delegates.
    ''' </summary>
    Private Sub BKG_fmscan_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BKG_fmscan.DoWork
        Dim Sstr As String
        Dim Istr As Integer

        Dim Delegate2 As SetProgBarOnForm = AddressOf PositionProgBar
        Dim Delegate3 As SetFmFreqOnForm = AddressOf FmFreq


        ' NScan keeps its last value between passes and is 0 before the first hold.
        Dim NScan As Byte

        ' Cancellation is checked only here, so a stop request made during a hold takes effect
        ' only after the hold ends, up to 60 seconds later.
        Do While BKG_fmscan.CancellationPending = False


            ' Steps in 10 kHz and wraps from 700 back to 500, so a sweep starting at 500 sends
            ' 29.510 to 29.690 and then 29.500 onward; 700 itself is never sent. The wrap needs
            ' the value to land exactly on 700, so the start value must differ from 700 by a
            ' multiple of 10.
            FmStartFrequencyKHz = FmStartFrequencyKHz + 10
            If FmStartFrequencyKHz = 700 Then FmStartFrequencyKHz = 500  'reset to start

            ' Str adds a leading space that Trim removes, so 510 gives FA29510000. The three-digit
            ' kHz value fills the digits after "29".
            RS232.WriteLine("FA" + "29" + Trim(Str(FmStartFrequencyKHz)) + "000")

            ' The pause lets the radio settle on the new frequency before the busy query: 10 ms in
            ' fast scan, otherwise 200 ms.
            If FmFastScan.Checked = True Then
                System.Threading.Thread.Sleep(10)
            Else
                System.Threading.Thread.Sleep(200)
            End If


            ' Invoke blocks until the UI thread has run FmFreq, so the label matches the frequency
            ' just sent.
            Invoke(Delegate3, "RX : " + "29." + Trim(Str(FmStartFrequencyKHz)) + " Mhz")

            ' The third character of the reply is read as a digit. A 1 holds the scan; anything
            ' else moves on, including a non-digit, which Val turns into 0.
            RS232.WriteLine("BY")
            ' This read is not inside a Try, so an exception here ends the DoWork loop and with it
            ' the scan.
            Sstr = RS232.ReadLine()
            Istr = Val(Mid(Sstr, 3, 1))

            If Istr = 1 Then
                ' Hold lengths in seconds are 5 for index 0, 15 for 1, 30 for 2 and 60 for 3. Any
                ' other index reuses the previous NScan.
                Select Case FmDelayScanSet.CheckedIndex
                    Case 0
                        NScan = 05
                    Case 1
                        NScan = 15
                    Case 2
                        NScan = 30
                    Case 3
                        NScan = 60
                End Select

                ' The progress bar advances once per second, from 1 of NScan up to NScan of NScan.
                For i As Byte = 1 To NScan
                    Invoke(Delegate2, i, NScan)
                    System.Threading.Thread.Sleep(1000)

                Next

            Else
                If FmStartFrequencyKHz = 700 Then FmStartFrequencyKHz = 500  'reset to start
                ' On a quiet channel, Cycle is set to 0 and the progress bar is cleared to 0,
                ' keeping the last NScan as its maximum.
                Cycle = 0
                Invoke(Delegate2, Cycle, NScan)
            End If

        Loop

    End Sub

    ''' <summary>
    ''' Sets Maximum before Value so that Value is never assigned above the current maximum, which
    ''' the progress bar would reject. For example, after a quiet channel leaves Maximum at 0,
    ''' position 1 of a 5-second hold is only valid once Maximum is already 5.
    ''' </summary>
    Public Sub PositionProgBar(ByVal Pos As Byte, ByVal MaxScale As Byte)
        ScanProgressBar.Maximum = MaxScale
        ScanProgressBar.Value = Pos
    End Sub

    ''' <summary>
    ''' Called through Invoke from the scan worker, with the RX text already formatted by the
    ''' caller.
    ''' </summary>
    Public Sub FmFreq(ByVal Frq As String)

        ' During a scan the swept frequency is shown on the RX label, and the TX label is blanked
        ' and shown in red.
        FmLabel1.Text = Frq
        FmLabel2.Text = "TX : --.--- Mhz"
        FmLabel2.ForeColor = Color.Red

    End Sub

    ''' <summary>
    ''' Only requests cancellation. The worker ends at its next check of CancellationPending, which
    ''' during a hold can be many seconds later.
    ''' </summary>
    Private Sub StopScanFmButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopScanFmButton.Click


        BKG_fmscan.CancelAsync()
        StopScanFmButton.Enabled = False

    End Sub

End Class
