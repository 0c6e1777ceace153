' Connects the radio setup controls on the form to CAT commands written over the RS232 port. It
' also saves the radio's band-stack and CW keyer memories to text files and loads them back again.
' Each setting handler builds a command from a prefix and the selected button index. Every query
' is a WriteLine followed at once by a ReadLine, so replies are matched to questions purely by
' order. The save and load routines for each file type must walk the radio in the same order for
' stored lines to return to their source. CurrentRtx chooses between "FT 950" and other command
' spellings.
Imports System.Threading
Imports System.IO
Imports System.IO.Ports
Imports ZedGraph
Imports System.IO.IsolatedStorage 'for MyApplicationData
Imports ExtendedDotNET.Controls 'customized controls
Imports Microsoft.Office.Interop

Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region "SERIAL MEMBERS"


    ''' <summary>
    ''' Command prefixes for menu settings, held as strings; the handlers below send a prefix
    ''' followed by the selected index or a fixed value.
    ''' </summary>
    Private CatSmeterHold As String
    Private CatAntLogic As String
    ''' <summary>
    ''' Followed by a one-digit code on most radios, or a two-digit code when CurrentRtx is "FT
    ''' 950".
    ''' </summary>
    Private CatTxTimeOut As String
    Private CatTuningIndicator As String
    Private CatDmuColor As String
    ''' <summary>
    ''' Followed by "0" or "1" from the checked state of QmbMarkerButton.
    ''' </summary>
    Private CatDmuQmb As String
    Private CatHeadphoneMode As String
    Private CatMaxOutPowerLimit As String
    Private CatTuneDrivePower As String
    ''' <summary>
    ''' Further prefixes for other menu settings, kept in the same string form as those above.
    ''' </summary>
    Private Cat28mhzShift, Cat50mhzShift, CatFmMicGain As String
    Private CatAfskDspCaracter, CatAfskDspShape, CatRttyDspCaracter, CatRttyDspShape As String
    Private CatRttyTxPol, CatRttyRxPol, CatRttyTones, CatRttyShift, CatRttyOutLvl, CatRttyOutRx As String
    Private CatDataVoxDel, CatDataVoxGain, CatDataOutRx, CatDataInLvl, CatDataOutLvl As String
    Private CatDvTxLvl, CatDvPlyLvl, CatBeepLvl, CatVoxOperation As String
    Private CatAgcCurve, CatNotchWidth, CatSsbMicSource As String
    Private CatSsbDspCaracter, CatSsbDspShape, CatSsbDspNarrowFilter As String
    Private CatCwMem1Type, CatCwMem2Type, CatCwMem3Type, CatCwMem4Type, CatCwMem5Type As String
    Private CatCwDispFreq, CatCwBfoSide, CatCwBeacon, CatCwDspCaracter, CatCwDspShape As String
    Private CatCwFrontJack, CatCwFrontWire, CatCwRearJack, CatCwRearWire As String

#End Region

#Region "Dial,Tuning,Scanning,Step,Mode,head phones,data,QMB tab setting"
    ''' <summary>
    ''' Prefix for the dial step setting; the chosen step index is appended to it.
    ''' </summary>
    Private CatDialKnobStep As String


    'VISUAL EVENTS>>>>FORM SETTINGS 

    Private Sub AntennaSelLogicSet_CheckedButtonChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AntennaSelLogicSet.CheckedButtonChanged
        ' Commands are sent only while the group box holds focus. A change of CheckedIndex made in
        ' code while the user is elsewhere therefore writes nothing back to the radio.
        If AntennaLogicGroupBox.ContainsFocus Then
            RS232.WriteLine(CatAntLogic & AntennaSelLogicSet.CheckedIndex)
        End If
    End Sub
    Private Sub DmuDispSet_CheckedButtonChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DmuDispSet.CheckedButtonChanged
        If DMUGroupBox.ContainsFocus Then
            ' Unlike its neighbours, this setting uses the literal "DP" rather than a stored
            ' prefix.
            RS232.WriteLine("DP" & DmuDispSet.CheckedIndex)
        End If
    End Sub
    Private Sub DmuColSet_CheckedButtonChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DmuColSet.CheckedButtonChanged
        If DmuColorGroupBox.ContainsFocus Then
            RS232.WriteLine(CatDmuColor & DmuColSet.CheckedIndex)
        End If
    End Sub
    Private Sub QmbMarkerButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles QmbMarkerButton.CheckedChanged
        ' The Focused test keeps programmatic changes of Checked from reaching the radio.
        If QmbMarkerButton.Focused Then
            If QmbMarkerButton.Checked = False Then
                RS232.WriteLine(CatDmuQmb & "0")
            Else
                RS232.WriteLine(CatDmuQmb & "1")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Checking the box copies receiver A onto B and locks both copy buttons, since the two sides
    ''' are then kept matched. It also copies B's band label onto A's label. Unchecking only
    ''' re-enables the buttons and changes the caption.
    ''' </summary>
    Private Sub AfollowB_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AfollowB.CheckedChanged
        If AfollowB.Focused Then
            If AfollowB.Checked = True Then
                CopyAtoBbutton.Enabled = False
                CopyBtoAButton.Enabled = False
                CopyRxAtoRxB()
                BandSelLabel.Text = Band2SelLabel.Text
                AfollowB.Text = "Match A/B band"
            Else
                CopyAtoBbutton.Enabled = True
                CopyBtoAButton.Enabled = True
                AfollowB.Text = "Iso A/B band"
            End If
        End If
    End Sub
    Private Sub ScanVfoSet_CheckedButtonChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ScanVfoSet.CheckedButtonChanged
        ' Nothing is sent for the FT 950. For other radios only index 1 sends "FR2", and index 0
        ' sends nothing.
        If CurrentRtx <> "FT 950" Then
            If (ScanVfoSet.CheckedIndex = 1) Then
                RS232.WriteLine("FR2")
            End If
        End If
    End Sub
    Private Sub HeadphoneSet_CheckedButtonChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HeadphoneSet.CheckedButtonChanged
        If HeadPhonesGroupBox.ContainsFocus Then
            RS232.WriteLine(CatHeadphoneMode & HeadphoneSet.CheckedIndex)
        End If
    End Sub
    Private Sub TuningSet_CheckedButtonChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TuningSet.CheckedButtonChanged
        If TuneIndicatorGroupBox.ContainsFocus Then
            RS232.WriteLine(CatTuningIndicator & TuningSet.CheckedIndex)
        End If
    End Sub
    Private Sub DialStepSet_CheckedButtonChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DialStepSet.CheckedButtonChanged
        If TuningStepGroupBox.ContainsFocus Then
            RS232.WriteLine(CatDialKnobStep & DialStepSet.CheckedIndex)
        End If
    End Sub
    Private Sub TimeOutSet_CheckedButtonChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimeOutSet.CheckedButtonChanged
        If TimeOutGroupBox.ContainsFocus Then
            ' Maps the seven buttons to two codings. For example, index 3 sends prefix & "4" on
            ' most radios but prefix & "15" on the FT 950. Index 6 sends "0" or "00".
            Select Case TimeOutSet.CheckedIndex
                Case 0    'default
                    If CurrentRtx <> "FT 950" Then
                        RS232.WriteLine(CatTxTimeOut & "1")
                    Else
                        RS232.WriteLine(CatTxTimeOut & "03")
                    End If
                Case 1
                    If CurrentRtx <> "FT 950" Then
                        RS232.WriteLine(CatTxTimeOut & "2")
                    Else
                        RS232.WriteLine(CatTxTimeOut & "05")
                    End If
                Case 2
                    If CurrentRtx <> "FT 950" Then
                        RS232.WriteLine(CatTxTimeOut & "3")
                    Else
                        RS232.WriteLine(CatTxTimeOut & "10")
                    End If
                Case 3
                    If CurrentRtx <> "FT 950" Then
                        RS232.WriteLine(CatTxTimeOut & "4")
                    Else
                        RS232.WriteLine(CatTxTimeOut & "15")
                    End If

                Case 4
                    If CurrentRtx <> "FT 950" Then
                        RS232.WriteLine(CatTxTimeOut & "5")
                    Else
                        RS232.WriteLine(CatTxTimeOut & "20")
                    End If
                Case 5
                    If CurrentRtx <> "FT 950" Then
                        RS232.WriteLine(CatTxTimeOut & "6")
                    Else
                        RS232.WriteLine(CatTxTimeOut & "30")
                    End If
                Case 6
                    If CurrentRtx <> "FT 950" Then
                        RS232.WriteLine(CatTxTimeOut & "0")
                    Else
                        RS232.WriteLine(CatTxTimeOut & "00")
                    End If
            End Select
        End If
    End Sub
#End Region

#Region "RTX Settings"
    ''' <summary>
    ''' Writes the S-meter hold choice as prefix plus index, guarded by focus like the other
    ''' handlers.
    ''' </summary>
    Private Sub RtxSmeterHoldSet_CheckedButtonChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RtxSmeterHoldSet.CheckedButtonChanged
        If RtxDigSmetrGroupBox.ContainsFocus Then
            RS232.WriteLine(CatSmeterHold & RtxSmeterHoldSet.CheckedIndex)
        End If
    End Sub

    Private Sub MaxOutPwrSet_CheckedButtonChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MaxOutPwrSet.CheckedButtonChanged
        If MaxOutPwrGroupBox.ContainsFocus Then
            RS232.WriteLine(CatMaxOutPowerLimit & MaxOutPwrSet.CheckedIndex)
        End If
    End Sub

    Private Sub TuningMaxPwrSet_CheckedButtonChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TuningMaxPwrSet.CheckedButtonChanged
        If TunerMaxPwrGroupBox.ContainsFocus Then
            RS232.WriteLine(CatTuneDrivePower & TuningMaxPwrSet.CheckedIndex)
        End If
    End Sub
#End Region

#Region "Band stacks"
    ''' <summary>
    ''' Walks every band-stack slot on the radio, querying 13 values per slot and then 48 general
    ''' settings. It restores the band that was active before the walk, then offers to save all
    ''' replies to a text file. The file holds a header, the replies, the restoring band command and
    ''' "end".
    ''' </summary>
    Private Sub StackSaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StackSaveButton.Click
        Dim i As Byte
        Dim k As Integer
        Dim context As String
        ' Slot 0 holds the header, slots 1 to 429 the per-band replies, and slots 430 to 477 the
        ' general settings.
        Dim MyDeviceOpcode(477) As String
        ' Index 0 is unused; indices 1 to 13 are queried once per stack slot and indices 14 to 61
        ' once overall.
        Dim Opcode(61) As String
        Dim BandSelectCmd As String
        Dim CntMode As Byte
        Dim ModeList(13) As String
        Dim ModeSet As Byte
        Dim BandMhz As String

        ' The loader compares the first 35 characters of this line, so changing this text stops it
        ' from recognising the file.
        MyDeviceOpcode(0) = "#ZenmeFen 40 Band Stack Register : " & CurrentRtx & " at " & Now
        '-----------------------------------------------
        Opcode(1) = "MD0"  'read rx mode
        Opcode(2) = "FA"   'read frequency
        Opcode(3) = "AC"   'antenna tuner
        Opcode(4) = "BC0"  'auto notch -in progress
        Opcode(5) = "BP00" 'manual notch 1
        '----------------------------------------------
        Opcode(6) = "CO00"  'contour width  -in progress
        Opcode(7) = "ML0"   'monitoring level
        Opcode(8) = "NA0"   'narrow filtering
        Opcode(9) = "NL0"   'noise blanker level
        Opcode(10) = "NR0"   'noise reduction
        Opcode(11) = "PA0"   'RX pre-amplifier
        Opcode(12) = "RA0"   'attenuator
        Opcode(13) = "RF0"   'X-Tal filter
        Opcode(14) = "AG0"   'a.f. gain
        '----------------------------------------------
        Opcode(15) = "AN0"  'antenna selection
        Opcode(16) = "BI"   'autonotch -in progress
        Opcode(17) = "BP01" 'manual notch 1
        Opcode(18) = "CN0"  'CTSS-DCS select
        Opcode(19) = "CN1"  'ctss frequency
        Opcode(20) = "CO01" ' contour width - in progress
        Opcode(21) = "CT0"  'ctss
        Opcode(22) = "CT1"  '
        Opcode(23) = "DA"   'display
        Opcode(24) = "DS"   'dial step
        Opcode(25) = "FB"   'frequency vfo_a fast memory
        Opcode(26) = "FR"   'receiver vfo
        Opcode(27) = "FS"   'fast step
        Opcode(28) = "FT"   'transmitter vfo
        '----------------------------------------------
        Opcode(29) = "GT0"  'a.g.c.
        '----------------------------------------------
        Opcode(30) = "GT1"  ' GT1 transceiver state  "GT104"=AGC restart,2=slow,3=mid,4=fast
        Opcode(31) = "IS0"  ' IS0 IF-shift  -in progress
        Opcode(32) = "KP"   ' KP Key Press   in progress
        Opcode(33) = "KR"   ' KR Keyer
        Opcode(34) = "KS"   ' KS Key Speed
        Opcode(35) = "LK"   ' LK Lock
        Opcode(36) = "MD1"  ' MD0 mode CW L,U,LSB USB,AM FM,DIG....
        Opcode(37) = "MG"   ' MG Microphone gain
        Opcode(38) = "ML1"  ' ML monitoring level
        Opcode(39) = "MS"   ' MS vunetic meter setting
        Opcode(40) = "NA1"  'narrow filtering IF-switch ON/OFF
        Opcode(41) = "NB0"  'noise blanker   FT-100 ,"NB0"=OFF, "NB1"=ON  ;FT-950..."NB00"=OFF,"NB01"=ON
        Opcode(42) = "NB1"  ' NB1 noise blanker 2 IF-blanker  "NB10"=OFF,"NB11"=ON
        Opcode(43) = "NL1"  ' NL1 noise blanker 2 (IF-blanker) level
        Opcode(44) = "OS1"  ' OS1 offset
        Opcode(45) = "PC"   ' PC power control  " "00"=low,"01"=zero-beat...."05"=max"
        Opcode(46) = "PL"   ' PL power level " PL000" .."PL255"
        Opcode(47) = "PR"   ' PR Speech Processor Switch
        Opcode(48) = "RG0"  ' RG0 high frequency r.f. gain     011...255
        Opcode(49) = "RG1"  ' RG1 alternate r.f. gain
        Opcode(50) = "RL0"  ' RL0 noise reduction level 01..15
        Opcode(51) = "RT"   ' RT clarifier   ;"01"=on,"00"=off
        Opcode(52) = "SD"   ' SD semi break-in delay
        Opcode(53) = "SF"   ' SF subtractive frequency  "SF" wscope
        Opcode(54) = "SH0"  ' SH0 high cut    SH000=100.."SH014"=500
        Opcode(55) = "SQ0"   ' SQ0 squelch
        Opcode(56) = "SQ1"   ' SQ1 cw squelch
        Opcode(57) = "TX"   ' TX tx/rx state
        Opcode(58) = "VD"   ' VD vox delay
        Opcode(59) = "VG"   ' VG vox gain
        Opcode(60) = "VX"   ' VX vox state on/off ;VX0 off  .....VX1 on
        Opcode(61) = "XT"   ' XT rit state ;XT0 off  XT1 on operation rit on/off

        ' Reads the current frequency so the radio can be returned to its band afterwards. The
        ' reply's third and fourth characters select the band: a reply starting "FA014" gives "14"
        ' and so "BS05".
        RS232.WriteLine("FA")
        BandMhz = RS232.ReadLine
        BandMhz = Mid(BandMhz, 3, 2)
        Select Case BandMhz
            Case "01"
                BandSelectCmd = "BS00"
            Case "03"
                BandSelectCmd = "BS01"
            Case "07"
                BandSelectCmd = "BS03"
            Case "10"
                BandSelectCmd = "BS04"
            Case "14"
                BandSelectCmd = "BS05"
            Case "18"
                BandSelectCmd = "BS06"
            Case "21"
                BandSelectCmd = "BS07"
            Case "24"
                BandSelectCmd = "BS08"
            Case "28"
                BandSelectCmd = "BS09"
            Case "29"
                BandSelectCmd = "BS09"
            Case "50"
                BandSelectCmd = "BS10"
            Case "51"
                BandSelectCmd = "BS10"
            Case "52"
                BandSelectCmd = "BS10"
            Case "53"
                BandSelectCmd = "BS10"
            Case "54"
                BandSelectCmd = "BS10"
            ' Any unlisted pair falls back to "BS11"; no arm produces "BS02".
            Case Else
                BandSelectCmd = "BS11"
        End Select

        ' Running index into MyDeviceOpcode, shared by both query loops, so the second loop
        ' continues where the first stopped.
        k = 1
        ' Band numbers 0 to 11 minus 2 give 11 bands; each is selected three times and read 13
        ' times per selection, so 11 × 3 × 13 = 429 replies and k ends at 430.
        For CntMode = 0 To 11 Step 1
            ' Band 2 is never selected, which matches the absence of "BS02" in the mapping above.
            If CntMode <> 2 Then
                For i = 0 To 2 Step 1

                    ' Two-digit band command: CntMode 5 becomes "BS05" and 10 becomes "BS10".
                    context = Trim(CStr(CntMode))
                    RS232.WriteLine("BS" & context.PadLeft(2, "0"c))
                    For ModeSet = 1 To 13 Step 1
                        ' Each query's reply is read immediately, so a missing or extra reply
                        ' shifts every later slot.
                        RS232.WriteLine(Opcode(ModeSet))
                        context = RS232.ReadLine
                        MyDeviceOpcode(k) = context
                        StackProgressBar.Value = k
                        k = k + 1
                    Next
                Next
            End If
        Next

        'FT 950 rx mode are mem channel 60 and 67 ...3 6 up and down...
        For ModeSet = 14 To 61 Step 1
            ' The 48 general queries fill slots 430 to 477 without any band selection in between.
            RS232.WriteLine(Opcode(ModeSet))
            MyDeviceOpcode(k) = RS232.ReadLine
            StackProgressBar.Value = k
            k = k + 1
        Next

        ' The saved band command is sent twice, returning the radio to the band found at the
        ' start.
        RS232.WriteLine(BandSelectCmd)
        RS232.WriteLine(BandSelectCmd)
        '****************************************
        Dim mFilePath As String

        Dim mStreamWriter As StreamWriter
        'Save dialog  
        Dim Savedialogue As New SaveFileDialog
        Dim JJ As Integer

        ' Suggested file name only; DefaultExt adds ".txt".
        mFilePath = "ZenmeFen_BandStack"

        Savedialogue.Filter = "Band Stack file (*.txt)|*.txt|all files (*.*)|*.*"
        Savedialogue.FilterIndex = 1
        Savedialogue.AddExtension = True
        Savedialogue.DefaultExt = "txt"
        Savedialogue.FileName = mFilePath
        Savedialogue.Title = "Save RTX Band Stack"
        Savedialogue.RestoreDirectory = True

        ' If the dialog is cancelled, the radio has still been walked and its band restored, but
        ' no file is written.
        If Savedialogue.ShowDialog() = Windows.Forms.DialogResult.OK Then
            mFilePath = Savedialogue.FileName
            mStreamWriter = New StreamWriter(mFilePath)
            mStreamWriter.Write(MyDeviceOpcode(0))
            mStreamWriter.Write(vbCrLf)

            For JJ = 1 To 476
                mStreamWriter.Write(MyDeviceOpcode(JJ))
                mStreamWriter.Write(vbCrLf)
                StackProgressBar.Value = JJ
            Next
            mStreamWriter.Write(BandSelectCmd)
            mStreamWriter.Write(vbCrLf)
            mStreamWriter.Write("end")
            mStreamWriter.Write(vbCrLf)
            mStreamWriter.Close()
        End If
        ' Resets the shared progress bar whichever branch was taken.
        StackProgressBar.Value = 0

        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
    End Sub

    ''' <summary>
    ''' Reads a band-stack file written by the save routine and, after confirmation, replays its
    ''' lines to the radio. It uses the same band walk, then the stored band command, then the
    ''' general settings.
    ''' </summary>
    Private Sub StackLoadButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StackLoadButton.Click
        Dim i As Byte
        Dim context As String
        Dim MyDeviceOpcode(477) As String
        Dim CntMode As Byte
        Dim ModeSet As Byte

        Dim mFilePath As String

        Dim mStreamReader As StreamReader
        'Open dialog  
        Dim opendialogue As New OpenFileDialog
        Dim JJ As Integer

        'read from file
        opendialogue.Filter = "Band Stack files (*.txt)|*.txt|All files (*.*)|*.*"
        opendialogue.FilterIndex = 1
        opendialogue.RestoreDirectory = True
        opendialogue.Title = "Open RTX band stack file"
        If opendialogue.ShowDialog() = Windows.Forms.DialogResult.OK Then
            mFilePath = opendialogue.FileName
            mStreamReader = New StreamReader(mFilePath)
            MyDeviceOpcode(0) = mStreamReader.ReadLine()
            ' Only files whose first 35 characters equal the save header are accepted; anything
            ' else shows an error.
            If Mid(MyDeviceOpcode(0), 1, 35) = "#ZenmeFen 40 Band Stack Register : " Then
                ' Reads 477 lines after the header, so slot 477 receives the band command line and
                ' the trailing "end" is left unread.
                For JJ = 1 To 477
                    StackProgressBar.Value = JJ
                    MyDeviceOpcode(JJ) = mStreamReader.ReadLine()
                    StackProgressBar.Value = JJ
                Next
                mStreamReader.Close()

                ' The prompt shows the header text from its twelfth character onward.
                If MsgBox("Send " & Mid(MyDeviceOpcode(0), 12, Len(MyDeviceOpcode(0)) - 11) & "  to RTX ?", MsgBoxStyle.YesNo, "UPLOAD to RTX") = MsgBoxResult.Yes Then
                    JJ = 1
                    ' The walk order matches the save loop exactly, so each stored reply goes back
                    ' after the same "BSnn" selection it was read under.
                    For CntMode = 0 To 11 Step 1
                        If CntMode <> 2 Then
                            For i = 0 To 2 Step 1

                                context = Trim(CStr(CntMode))
                                RS232.WriteLine("BS" & context.PadLeft(2, "0"c))
                                For ModeSet = 1 To 13 Step 1
                                    ' Stored reply lines are written back verbatim as commands.
                                    RS232.WriteLine(MyDeviceOpcode(JJ))
                                    StackProgressBar.Value = JJ
                                    StackProgressBar.Value = JJ
                                    JJ = JJ + 1
                                Next
                            Next
                        End If
                    Next
                    ' The band command from the file is sent twice, as in the save routine.
                    RS232.WriteLine(MyDeviceOpcode(477)) 'default band stack update
                    RS232.WriteLine(MyDeviceOpcode(477))


                    ' Replays the general settings stored in slots 430 to 476.
                    For JJ = 430 To 476
                        RS232.WriteLine(MyDeviceOpcode(JJ))
                        StackProgressBar.Value = JJ
                    Next
                End If
            Else
                MsgBox("Wrong band stack source file")
            End If

        End If
        StackProgressBar.Value = 0
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
    End Sub
#End Region

#Region "CwKeyer"
    ''' <summary>
    ''' Pauses TimerDial while the four CW readers talk to the radio. Afterwards TimerDial.Enabled
    ''' is set from the form's own Enabled property.
    ''' </summary>
    Private Sub TimerCw_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerCw.Tick
        TimerDial.Enabled = False

        ReadCurrentRtxCwSettings()
        ReadCurrentRtxBkinType()
        ReadCurrentRtxContestNumber()
        ReadCurrentRtxCwWeight()

        TimerDial.Enabled = Enabled
    End Sub

    ''' <summary>
    ''' Queries the five keyer memories KM1 to KM5, then offers to save them under a header with an
    ''' "end" line.
    ''' </summary>
    Private Sub SaveKeyerButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveKeyerButton.Click
        Dim MyDeviceOpcode(5) As String

        Dim mFilePath As String

        Dim mStreamWriter As StreamWriter
        'Save dialog  
        Dim Savedialogue As New SaveFileDialog
        Dim JJ As Integer

        ' The loader checks the first 29 characters of this header.
        MyDeviceOpcode(0) = "#ZenmeFen 40 Cw Keyer text : " & CurrentRtx & " at " & Now
        '-----------------------------------------------
        RS232.WriteLine("KM1")
        MyDeviceOpcode(1) = RS232.ReadLine
        CwKeyerProgressBar.Value = 1
        RS232.WriteLine("KM2")
        MyDeviceOpcode(2) = RS232.ReadLine
        CwKeyerProgressBar.Value = 2
        RS232.WriteLine("KM3")
        MyDeviceOpcode(3) = RS232.ReadLine
        CwKeyerProgressBar.Value = 3
        RS232.WriteLine("KM4")
        MyDeviceOpcode(4) = RS232.ReadLine
        CwKeyerProgressBar.Value = 4
        RS232.WriteLine("KM5")
        MyDeviceOpcode(5) = RS232.ReadLine
        CwKeyerProgressBar.Value = 5

        mFilePath = "ZenmeFen_CwKeyerText"

        Savedialogue.Filter = "Cw Keyer Text file (*.txt)|*.txt|all files (*.*)|*.*"
        Savedialogue.FilterIndex = 1
        Savedialogue.AddExtension = True
        Savedialogue.DefaultExt = "txt"
        Savedialogue.FileName = mFilePath
        Savedialogue.Title = "Save RTX Cw Keyer text"
        Savedialogue.RestoreDirectory = True

        ' On cancel the five replies already read are discarded.
        If Savedialogue.ShowDialog() = Windows.Forms.DialogResult.OK Then
            mFilePath = Savedialogue.FileName
            mStreamWriter = New StreamWriter(mFilePath)
            CwKeyerProgressBar.Value = 0
            mStreamWriter.Write(MyDeviceOpcode(0))
            mStreamWriter.Write(vbCrLf)

            ' Writes one reply per line, in KM1 to KM5 order.
            For JJ = 1 To 5
                mStreamWriter.Write(MyDeviceOpcode(JJ))
                mStreamWriter.Write(vbCrLf)
                CwKeyerProgressBar.Value = JJ
            Next
            mStreamWriter.Write("end")
            mStreamWriter.Write(vbCrLf)
            mStreamWriter.Close()
        End If
        CwKeyerProgressBar.Value = 0

        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
    End Sub

    ''' <summary>
    ''' Loads a keyer text file and, after confirmation, sends its five lines to the radio
    ''' unchanged.
    ''' </summary>
    Private Sub LoadKeyerButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadKeyerButton.Click
        Dim MyDeviceOpcode(5) As String

        Dim mFilePath As String

        Dim mStreamReader As StreamReader
        'Open dialog  
        Dim opendialogue As New OpenFileDialog
        Dim JJ As Integer

        'read from file
        opendialogue.Filter = "Cw Keyer Text files (*.txt)|*.txt|All files (*.*)|*.*"
        opendialogue.FilterIndex = 1
        opendialogue.RestoreDirectory = True
        opendialogue.Title = "Open RTX Cw keyer text file"
        If opendialogue.ShowDialog() = Windows.Forms.DialogResult.OK Then
            mFilePath = opendialogue.FileName
            mStreamReader = New StreamReader(mFilePath)
            MyDeviceOpcode(0) = mStreamReader.ReadLine()
            ' Accepts only files whose first 29 characters match the keyer save header.
            If Mid(MyDeviceOpcode(0), 1, 29) = "#ZenmeFen 40 Cw Keyer text : " Then
                For JJ = 1 To 5
                    CwKeyerProgressBar.Value = JJ
                    MyDeviceOpcode(JJ) = mStreamReader.ReadLine()
                Next
                mStreamReader.Close()

                If MsgBox("Send " & Mid(MyDeviceOpcode(0), 12, Len(MyDeviceOpcode(0)) - 11) & "  to RTX ?", MsgBoxStyle.YesNo, "UPLOAD to RTX") = MsgBoxResult.Yes Then
                    For JJ = 1 To 5

                        CwKeyerProgressBar.Value = JJ
                        RS232.WriteLine(MyDeviceOpcode(JJ))
                    Next
                End If
            Else
                MsgBox("Wrong cw keyer source file")
            End If

        End If
        CwKeyerProgressBar.Value = 0
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
    End Sub
#End Region

#Region "Time Delay"
    ''' <summary>
    ''' Busy-wait delay that blocks the calling thread. Count + 1 outer passes each run 100001 empty
    ''' inner iterations, so Count 0 still loops 100001 times and the real duration depends on CPU
    ''' speed.
    ''' </summary>
    Public Sub DelayTime(ByVal Count)
        Dim MyCount As Integer
        Dim j As Integer
        For MyCount = 0 To Count
            For j = 0 To 100000

            Next j
        Next MyCount

    End Sub
#End Region
End Class
