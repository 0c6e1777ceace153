' Adds rig control to the main form, talking to a transceiver over the RS232 serial port with
' short text commands and reading replies by fixed character positions. Two buttons pick one of
' two VFO/memory states: they read the IF reply and send VM until its 22nd character shows the
' wanted value. Memory buttons recall a channel, or copy its frequency and mode to VFO A or B. A
' timer handler polls frequencies, mode, transmit state and meter level, and maps the frequency
' onto band limits held in string fields for the tuning trackbar. Each query is a WriteLine
' followed at once by a blocking ReadLine, so replies are matched to requests only by their order.
Imports System.Runtime.InteropServices
Imports ComponentFactory.Krypton.Toolkit
Imports System.Drawing.Drawing2D
Imports System.IO.Ports



Partial Public Class MainForm
    Inherits KryptonForm

    ''' <summary>
    ''' Band edges for TuneTrackBar, stored as text and turned into numbers with Val then CInt in
    ''' TimerDial_Tick. Val reads only leading digits, so text like "14000 kHz" becomes 14000 and
    ''' text with no leading digits becomes 0. Each low/high pair is chosen by the four-digit
    ''' frequency key read from the rig.
    ''' </summary>
    Dim Band30low As String
    Dim Band30high As String
    Dim Band20low As String
    Dim Band20high As String
    Dim Band17low As String
    Dim Band17high As String
    Dim Band15low As String
    Dim Band15high As String
    Dim Band12low As String
    Dim Band12high As String
    Dim Band10low As String
    Dim Band10high As String
    Dim Band10blow As String
    Dim Band10bhigh As String
    Dim Band6low As String
    Dim Band6high As String

    ''' <summary>
    ''' Counts completed poll passes. It climbs from 0 to 10, and the pass that finds 10 resets it
    ''' and rereads AF gain, so gain is read once in every 11 passes that get that far without an
    ''' exception.
    ''' </summary>
    Dim DialRefresh As Byte 'Smeter ditherer

    ''' <summary>
    ''' Drives the rig toward "0" in the 22nd character of the IF reply by sending VM as often as
    ''' the current value needs, then highlights this button. A "2" gets two VM commands with no
    ''' recheck. A "3" or "4" gets one VM, a fresh IF query, and a second VM only if the value is
    ''' still not "0". A reply shorter than 22 characters gives an empty Mid result and falls to
    ''' Case Else, so nothing is sent and no colours change.
    ''' </summary>
    Private Sub VMbutton1_Click( _
      ByVal sender As System.Object, _
      ByVal e As System.EventArgs) Handles VMbutton1.Click
        RS232.WriteLine("IF")
        Dim VMvalue As String = RS232.ReadLine()
        Select Case Mid(VMvalue, 22, 1)
            Case "0"
                VMbutton1.BackColor = Color.LightBlue
                VMbutton2.BackColor = Color.White
            Case "1"
                RS232.WriteLine("VM")
                VMbutton1.BackColor = Color.LightBlue
                VMbutton2.BackColor = Color.White
            Case "2"
                RS232.WriteLine("VM")
                RS232.WriteLine("VM")
                VMbutton1.BackColor = Color.LightBlue
                VMbutton2.BackColor = Color.White
            Case "3"
                RS232.WriteLine("VM")
                VMbutton1.BackColor = Color.LightBlue
                VMbutton2.BackColor = Color.White
                RS232.WriteLine("IF")
                VMvalue = RS232.ReadLine()
                If (Mid(VMvalue, 22, 1) <> "0") Then
                    RS232.WriteLine("VM")
                End If
            Case "4"
                RS232.WriteLine("VM")
                VMbutton1.BackColor = Color.LightBlue
                VMbutton2.BackColor = Color.White
                RS232.WriteLine("IF")
                VMvalue = RS232.ReadLine()
                If (Mid(VMvalue, 22, 1) <> "0") Then
                    RS232.WriteLine("VM")
                End If
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Mirror of VMbutton1_Click aimed at "1": "0" and "2" get one VM and "1" gets none. A "3" or
    ''' "4" gets one VM, an IF recheck, and another VM unless the value now reads "1". Values
    ''' outside 0–4 leave the rig and the colours unchanged.
    ''' </summary>
    Private Sub VMbutton2_Click( _
      ByVal sender As System.Object, _
      ByVal e As System.EventArgs) Handles VMbutton2.Click
        RS232.WriteLine("IF")
        Dim VMvalue As String = RS232.ReadLine()
        Select Case Mid(VMvalue, 22, 1)
            Case "0"
                RS232.WriteLine("VM")
                VMbutton1.BackColor = Color.White
                VMbutton2.BackColor = Color.LightBlue
            Case "1"
                VMbutton1.BackColor = Color.White
                VMbutton2.BackColor = Color.LightBlue
            Case "2"
                RS232.WriteLine("VM")
                VMbutton1.BackColor = Color.White
                VMbutton2.BackColor = Color.LightBlue
            Case "3"
                RS232.WriteLine("VM")
                VMbutton1.BackColor = Color.White
                VMbutton2.BackColor = Color.LightBlue
                RS232.WriteLine("IF")
                VMvalue = RS232.ReadLine()
                If (Mid(VMvalue, 22, 1) <> "1") Then
                    RS232.WriteLine("VM")
                End If
            Case "4"
                RS232.WriteLine("VM")
                VMbutton1.BackColor = Color.White
                VMbutton2.BackColor = Color.LightBlue
                RS232.WriteLine("IF")
                VMvalue = RS232.ReadLine()
                If (Mid(VMvalue, 22, 1) <> "1") Then
                    RS232.WriteLine("VM")
                End If
            Case Else
        End Select

    End Sub

#Region "MemoryGroup for Reading and Copy to"

    Private Sub MemoryReadButton_Click(ByVal sender As System.Object, _
     ByVal e As System.EventArgs) Handles MemoryReadButton.Click
        ' The channel number is zero-padded to three digits, so channel 5 is sent as "MC005". No
        ' reply is read here.
        RS232.WriteLine("MC" + MemoryChannel.Value.ToString.PadLeft(3, "0"c))
    End Sub

    Private Sub MemCopyToAButton_Click(ByVal sender As System.Object, _
     ByVal e As System.EventArgs) Handles MemCopyToAButton.Click
        Dim MemchannelA As String
        ' The copy below sends characters 6–13 of this reply after FA and character 21 after
        ' "MD0". For example, a reply whose characters 6–13 are "14250000" leads to "FA14250000".
        RS232.WriteLine("MR" + MemoryChannel.Value.ToString.PadLeft(3, "0"c))
        MemchannelA = RS232.ReadLine()
        RS232.WriteLine("FA" + Mid(MemchannelA, 6, 8))
        RS232.WriteLine("MD0" + Mid(MemchannelA, 21, 1))
    End Sub

    Private Sub MemCopyToBButton_Click(ByVal sender As System.Object, _
     ByVal e As System.EventArgs) Handles MemCopyToBButton.Click
        Dim MemchannelB As String
        ' Same as the copy to A, but uses FB and "MD1", so the same reply fields go to the other
        ' VFO.
        RS232.WriteLine("MR" + MemoryChannel.Value.ToString.PadLeft(3, "0"c))
        MemchannelB = RS232.ReadLine()
        RS232.WriteLine("FB" + Mid(MemchannelB, 6, 8))
        RS232.WriteLine("MD1" + Mid(MemchannelB, 21, 1))
    End Sub
#End Region


    ''' <summary>
    ''' Each pass sends FA, optionally FB, then MD0, FB, TX and one meter query, always in that
    ''' order, and waits for each answer before sending the next. It updates the displays,
    ''' trackbars, mode buttons, PTT state and S-meter from fixed reply positions.
    ''' </summary>
    Private Sub TimerDial_Tick( _
      ByVal sender As Object, _
      ByVal e As System.EventArgs) Handles TimerDial.Tick

        Dim RigReply As String
        Dim FreqTensKhz As Integer

        ' The reads below block the UI thread. The timer stays off while they run so ticks cannot
        ' pile up. A read that times out or a reply that is not numeric skips the rest of the tick,
        ' and polling resumes when the handler ends.
        TimerDial.Enabled = False
        ' Only timeouts and invalid casts are swallowed; any other exception runs Finally and then
        ' propagates. Finally restarts the timer only while the form itself is enabled, so
        ' disabling the form stops polling.
        Try

            ' Both buffers are cleared first, so leftover bytes, such as an unread reply to a
            ' button's command, are not taken as the answer to FA.
            RS232.DiscardOutBuffer()
            RS232.DiscardInBuffer()

            'Main VfoDisplay To Set TrackBar and such
            RS232.WriteLine("FA")
            RigReply = RS232.ReadLine()
            ' For a reply such as "FA14250000;", characters 3–4, 5–7 and 8–9 give "14.250.00".
            MainVfoDisplay.Text = Mid(RigReply, 3, 2) & "." & Mid(RigReply, 5, 3) & "." & Mid(RigReply, 8, 2)
            MainVfoDisplay.SelectionAlignment = HorizontalAlignment.Center

            'Sub VfoDisplay is set separately
            If (Not VfoAsliderButton.Checked And VfoBsliderButton.Checked) Then
                ' When only the B slider is checked, RigReply is replaced by the FB reply, so the
                ' band lookup and both trackbars below follow VFO B instead of A.
                RS232.WriteLine("FB")
                RigReply = RS232.ReadLine()
            End If

            'TuningTrackBar
            FreqTensKhz = CInt(Mid(RigReply, 3, 4))

            ' Characters 3–6 of the reply form the band key: "FA14250000;" gives 1425, which falls
            ' in 1400 To 1435 and picks the 20 m pair. Non-digit characters make CInt throw
            ' InvalidCastException, which ends the tick through the Catch.
            Select Case FreqTensKhz
                'Set and update TuneTrackbar 160 meter range
                Case 180 To 200
                    TuneTrackBar.Minimum = CInt(Val(Band160low))
                    TuneTrackBar.Maximum = CInt(Val(Band160high))
                    'Set and update TuneTrackbar 80 meter range
                Case 350 To 399
                    TuneTrackBar.Minimum = CInt(Val(Band80low))
                    TuneTrackBar.Maximum = CInt(Val(Band80high))
                    'Set and update TuneTrackbar 40 meter range
                Case 700 To 720
                    TuneTrackBar.Minimum = CInt(Val(Band40low))
                    TuneTrackBar.Maximum = CInt(Val(Band40high))
                    'Set and update TuneTrackbar 30 meter range
                Case 1010 To 1015
                    TuneTrackBar.Minimum = CInt(Val(Band30low))
                    TuneTrackBar.Maximum = CInt(Val(Band30high))
                    'Set and update TuneTrackbar 20 meter range
                Case 1400 To 1435
                    TuneTrackBar.Minimum = CInt(Val(Band20low))
                    TuneTrackBar.Maximum = CInt(Val(Band20high))
                    'Set and update TuneTrackbar 17 meter range
                Case 1806 To 1816
                    TuneTrackBar.Minimum = CInt(Val(Band17low))
                    TuneTrackBar.Maximum = CInt(Val(Band17high))
                    'Set and update TuneTrackbar 15 meter range
                Case 2100 To 2145
                    TuneTrackBar.Minimum = CInt(Val(Band15low))
                    TuneTrackBar.Maximum = CInt(Val(Band15high))
                    'Set and update TuneTrackbar 12 meter range
                Case 2489 To 2499
                    TuneTrackBar.Minimum = CInt(Val(Band12low))
                    TuneTrackBar.Maximum = CInt(Val(Band12high))
                    'Set and update TuneTrackbar 10 meter range
                Case 2800 To 2899
                    TuneTrackBar.Minimum = CInt(Val(Band10low))
                    TuneTrackBar.Maximum = CInt(Val(Band10high))
                    'Set and update TuneTrackbar 10 meterb range
                Case 2900 To 2970
                    TuneTrackBar.Minimum = CInt(Val(Band10blow))
                    TuneTrackBar.Maximum = CInt(Val(Band10bhigh))
                    'Set and update TuneTrackbar 6 meter range
                Case 5000 To 5099
                    TuneTrackBar.Minimum = CInt(Val(Band6low))
                    TuneTrackBar.Maximum = CInt(Val(Band6high))
                ' Outside the listed ranges, the limits come from the first two digits. For
                ' "FA14500000;" the key 1450 matches no case, so Minimum becomes 14 * 1000 = 14000
                ' and Maximum 15000. TuneTrackBar then gets Val of characters 3–7, here 14500, and
                ' TuningTrackBar gets characters 8–9, here 0.
                Case Else
                    'Set TuneTrackBar dynamically based on 100 kHz interval
                    TuneTrackBar.Minimum = CInt(CDbl(Mid(RigReply, 3, 2)) * 1000)
                    TuneTrackBar.Maximum = CInt(CDbl(Mid(RigReply, 3, 2)) * 1000 + 1000)	  'Set TuneTrackBar's 100 kHz steps +

            End Select

            'Set TuneTrackbar value
            TuneTrackBar.Value = CInt(Val(Mid(RigReply, 3, 5)))
            'Set TuningTrackbar value
            TuningTrackBar.Value = CInt(Val(Mid(RigReply, 8, 2)))		'Set the VFO tuning rate level

            'Set correct current mode button
            RS232.WriteLine("MD0")
            RigReply = RS232.ReadLine()

            ' The mode reply is compared as a whole string. Only these exact replies check a
            ' button; any other reply, including one with extra characters, leaves the current
            ' selection as it was.
            Select Case (RigReply)
                Case "MD01"		'Lower Side
                    LSBbutton.Checked = True
                Case "MD02"		'Upper Side
                    USBbutton.Checked = True
                Case "MD03"		'Morse/CW
                    Cw1Button.Checked = True
                Case "MD04"		'Frequency Modulation
                    FmButton.Checked = True
                Case "MD05"		'Amplitude Modulation
                    AmButton.Checked = True
                Case "MD06"		'RTTY Lower
                    RttylButton.Checked = True
                Case "MD07"
                    Cw2Button.Checked = True
                Case "MD08"		'Packet
                    PktlButton.Checked = True
                Case "MD09"		'RTTY Upper
                    RttyuButton.Checked = True
                Case "MD0A"		'Packet
                    PktfButton.Checked = True
                Case "MD0B"		'Frequency Modulation
                    FmnButton.Checked = True
                Case "MD0C"		'Packet
                    PktuButton.Checked = True
            End Select

            'Sub VfoDisplay Read
            RS232.WriteLine("FB")
            RigReply = RS232.ReadLine()
            ' The sub display always shows VFO B with the same 2-3-2 grouping, whichever VFO the
            ' trackbars follow.
            SubVfoDisplay.Text = Mid(RigReply, 3, 2) & "." & Mid(RigReply, 5, 3) & "." & Mid(RigReply, 8, 2)
            SubVfoDisplay.SelectionAlignment = HorizontalAlignment.Center

            'Check on Is rig in transmit/receive (TX0; or TX1;)
            RS232.WriteLine("TX")
            ' Character 3 of the TX reply picks the branch below. Only "0" counts as receive, so
            ' any other character is treated as transmit.
            RigReply = RS232.ReadLine()
            'DialPttbutton
            If (Mid(RigReply, 3, 1) = "0") Then
                'PTT not pressed
                RS232.WriteLine("RM1")
                RigReply = RS232.ReadLine()
                ' Val of characters 4–6 gives the meter level, so "RM1123;" yields 123. Val
                ' returns 0 for non-digit text instead of throwing.
                DialSmeter.Level = CInt(Val(Mid(RigReply, 4, 3)))
                MainVfoDisplay.ForeColor = SampleFontLabel.ForeColor
                DialPTTbutton.Checked = False
            Else
                'PTT pressed

                If (CurrentRtx <> "FT 9000") Then
                    RS232.WriteLine("RM5")
                    RigReply = RS232.ReadLine()
                    DialSmeter.Level = CInt(Val(Mid(RigReply, 4, 3)))
                    MainVfoDisplay.ForeColor = Color.BlueViolet
                    DialPTTbutton.Checked = True
                Else
                    ' For this one CurrentRtx value the meter query carries a two-digit selector,
                    ' so the level sits one character later, in characters 5–7: "RM08123;" yields
                    ' 123.
                    RS232.WriteLine("RM08")
                    RigReply = RS232.ReadLine()
                    DialSmeter.Level = CInt(Val(Mid(RigReply, 5, 3)))
                    MainVfoDisplay.ForeColor = Color.BlueViolet
                    DialPTTbutton.Checked = True
                End If

            End If

            'Let us have one check of Af gain after 10 cycles
            If (DialRefresh = 10) Then
                DialRefresh = 0

                ' Reading gain only on every eleventh pass keeps these extra blocking round trips
                ' out of most ticks. The second gain read is skipped for one CurrentRtx value.
                ReadCurrentRtxAfGain()
                If (CurrentRtx <> "FT 950") Then
                    ReadCurrentRtxAf2Gain()
                End If
            Else
                ' CByte keeps the counter a Byte; it never passes 10 because the branch above
                ' resets it.
                DialRefresh = CByte(DialRefresh + 1)
            End If

        Catch ex As TimeoutException
        Catch ex As InvalidCastException
        Finally
            'Last task in this mess is to enable the timer
            TimerDial.Enabled = Me.Enabled
        End Try


    End Sub

End Class
