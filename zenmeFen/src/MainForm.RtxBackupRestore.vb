' Saves and reloads a radio's full settings over the RS232 serial link, and also runs a timed tune
' transmission and the rotator panel from the same form. Backup sends query lines, keeps each
' reply line in arrays, and writes them in a fixed order to a text file after a header. Restore
' reads that file back in the same order and writes the stored lines to the radio, mostly
' unchanged, so the array layouts and counts in both handlers must stay in step. FullBkupProgress
' is shared by both handlers and set back to 1 when each ends. The tune button and TimerTune share
' the FrequencyBeforeTune, ModeBeforeTune and PowerBeforeTune fields, which only the starting
' click fills.
Option Strict Off
Option Explicit On

Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Every query is a WriteLine followed by a ReadLine, so each step waits for the radio's reply
    ''' line before going on. The replies are stored as the radio sent them, and restore later
    ''' writes most of them back unchanged as set commands. Nothing goes to disk until every query
    ''' has been answered.
    ''' </summary>
    Private Sub FullRtxBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FullRtxBackup.Click
        ' ***** Store into a text file all rtx menus extended memories and setup
        Dim outputhead As String
        Dim filename As String
        Dim tempbank As String
        Dim BandSelectCmd As String
        ' Index 0 is never used. Entries 1 to 17 are queried once per band and stack register, and
        ' entries 18 to 62 are queried once for the general setup.
        Dim tempcommand(62) As String
        ' Filled from index 1 to SettingMaxMenu. Index 0 stays empty because the file header is
        ' written separately.
        Dim tempmenu(SettingMaxMenu) As String
        Dim tempmemories(117) As String
        ' Counts: 11 bands times 3 stack registers times 17 commands gives 561 entries (v = 1 to
        ' 561), and 45 general commands (k = 18 to 62) give v = 562 to 606. Index 607 is never
        ' filled.
        Dim temprtxsetup(607) As String
        Dim templabels(5) As String
        Dim tempresp As String
        Dim v As Integer
        ' A Byte is enough here because k never goes past 62.
        Dim k As Byte

        Dim j, i As Integer
        Dim SendTextReturnText As String
        SendTextReturnText = ""

        ' ***** Send head msg
        outputhead = "#ZenmeFen 60 FULL BACKUP : " & CurrentRtx & " setting of " & Now

        ' **** I've added the length of the messages that should be sent to the radio
        FullBkupProgress.Maximum = SettingMaxMenu + 730

        ' Progress starts at 1 and gains one step per stored reply: SettingMaxMenu + 117 + 5 + 606
        ' steps, ending at SettingMaxMenu + 729, inside the maximum set above.
        FullBkupProgress.Value = 1
        DelayTime(100)
        ' Clearing both buffers keeps stale bytes from being read as the reply to the first EX
        ' query.
        RS232.DiscardInBuffer()
        RS232.DiscardOutBuffer()

        ' ***** Store menu
        For i = 1 To SettingMaxMenu

            ' **** Change the progress bar
            FullBkupProgress.Value = FullBkupProgress.Value + 1
            ' The item number is padded to three digits, so i = 7 sends "EX007".
            SendTextReturnText = "EX" & i.ToString.PadLeft(3, "0"c)
            RS232.WriteLine(SendTextReturnText)
            ' The whole reply line is kept. Restore sends it back verbatim as the set command for
            ' the same item.
            tempresp = RS232.ReadLine
            tempmenu(i) = tempresp

            ' The same DelayTime(100) pause follows every query in this handler.
            DelayTime(100)

        Next i

        ' ***** Store extended memories
        SendTextReturnText = ""
        i = 1
        ' Channels 1 to 117 are queried as "MR" plus a three-digit number, for example i = 12
        ' sends "MR012".
        Do While i <= 117
            ' **** Change the progress bar
            FullBkupProgress.Value = FullBkupProgress.Value + 1
            SendTextReturnText = "MR" & i.ToString.PadLeft(3, "0"c)
            RS232.WriteLine(SendTextReturnText)
            tempresp = RS232.ReadLine
            ' "?" replies are kept as they are so that restore can recognise and skip them.
            If tempresp <> "?" Then
                ' The Mid statement overwrites the first six characters in place with the query
                ' text, so the stored line always starts with "MR" and the channel number. The
                ' string length does not change.
                Mid(tempresp, 1, 6) = SendTextReturnText
            End If
            tempmemories(i) = tempresp

            DelayTime(100)
            i = i + 1
        Loop

        ' ***** tempLabels
        RS232.WriteLine("KM1")
        ' Each of the five KM replies goes to templabels 1 to 5. Restore sends them back after a
        ' "VM" line.
        templabels(1) = RS232.ReadLine
        FullBkupProgress.Value = FullBkupProgress.Value + 1
        DelayTime(100)

        RS232.WriteLine("KM2")
        templabels(2) = RS232.ReadLine
        FullBkupProgress.Value = FullBkupProgress.Value + 1
        DelayTime(100)

        RS232.WriteLine("KM3")
        templabels(3) = RS232.ReadLine
        FullBkupProgress.Value = FullBkupProgress.Value + 1
        DelayTime(100)

        RS232.WriteLine("KM4")
        templabels(4) = RS232.ReadLine
        FullBkupProgress.Value = FullBkupProgress.Value + 1
        DelayTime(100)

        RS232.WriteLine("KM5")
        templabels(5) = RS232.ReadLine
        FullBkupProgress.Value = FullBkupProgress.Value + 1
        DelayTime(100)

        ' ***** Step definition
        '   this function store the StackRegister of each band and the GeneralSetup
        '   Store Stack register followed by rtx setup for each bank

        tempcommand(1) = "MD0"      ' = Mode 1
        ' The order of this table is part of the file format. Restore picks special cases by
        ' position, so position 13 is the "RT" reply and position 16 is the "AN0" reply. General
        ' entry k is stored at v = k + 544, so k = 28 lands at 572.
        tempcommand(2) = "FA"       ' = VfoA Frequency
        tempcommand(3) = "BC0"      ' = Dnf 2
        tempcommand(4) = "BP00"     ' = Manual Notch Freq 3
        tempcommand(5) = "CO00"     ' = Contour On/Off 4
        tempcommand(6) = "ML0"      ' = Monitor Level 5
        tempcommand(7) = "NA0"      ' = Narrow 6
        tempcommand(8) = "NL0"      ' = NbLevel 7
        tempcommand(9) = "NB0"      ' = Nb On/Off 8
        tempcommand(10) = "NR0"     ' = Dnr on/off 9
        tempcommand(11) = "PA0"     ' = PreAmp 10
        tempcommand(12) = "RA0"     ' = Rf Att 11
        tempcommand(13) = "RF0"     ' = Roofing Type 12
        tempcommand(14) = "RT"      ' = Main Rx Clar on/off 13
        tempcommand(15) = "XT"      ' = Tx Clar on/off 14
        tempcommand(16) = "AN0"     ' = Antenna number 15
        tempcommand(17) = "AC"      ' = Atu On/Off (if not gen) 16
        tempcommand(18) = "AG0"     ' = Main Af Gain 17
        tempcommand(19) = "AG1"     ' = Sub Af Gain
        tempcommand(20) = "CN0"     ' = vfoA Ctcss freq
        tempcommand(21) = "CN1"     ' = vfo B ctcss freq
        tempcommand(22) = "CT0"     ' = Main Ctcss mode
        tempcommand(23) = "CT1"     ' = Sub Ctcss mode
        tempcommand(24) = "OS0"     ' = Main Rpt offset mod
        tempcommand(25) = "OS1"     ' = Sub Rpt Offset mod
        tempcommand(26) = "SQ0"     ' = Main Squelch level
        tempcommand(27) = "SQ1"     ' = Sub Squelch level
        tempcommand(28) = "GT0"     ' = Agc Select
        tempcommand(29) = "GT1"     ' = Sub Agc select
        tempcommand(30) = "RG0"     ' = Main Rf Gain
        tempcommand(31) = "RG1"     ' = Sub Rf Gain
        tempcommand(32) = "MD1"     ' = Mode 33
        tempcommand(33) = "FB"      ' = VfoB Frequency 34
        tempcommand(34) = "NB1"     ' = Sub Nb On/Off 35
        tempcommand(35) = "NL1"     ' = Sub Nb Level 36
        tempcommand(36) = "NA1"     ' = Sub Narrow 37
        tempcommand(37) = "FS"      ' = Fast Status 38
        tempcommand(38) = "LK"      ' = Lock Status 39
        tempcommand(39) = "MG"      ' = Mic Gain 40
        tempcommand(40) = "PC"      ' = Power Control 41
        tempcommand(41) = "PL"      ' = Speech Proc 42
        tempcommand(42) = "PR"      ' = Speech Proc Level 43
        tempcommand(43) = "ML1"     ' = Monitor Level 44
        tempcommand(44) = "MS"      ' = Meter switch 45
        tempcommand(45) = "BP01"    ' = Notch Level 46
        tempcommand(46) = "CO01"    ' = Contour freq level 47
        tempcommand(47) = "IS0"     ' = If Shift 48
        tempcommand(48) = "SH0"     ' = If Filter width 49
        tempcommand(49) = "RL0"     ' = Dnr Level 50
        tempcommand(50) = "DA"      ' = Dimmer Level 51
        tempcommand(51) = "DS"      ' = Dimmer On/off 52
        tempcommand(52) = "VD"      ' = Breakin Status 53
        tempcommand(53) = "VG"      ' = Sidetone pitch 54
        tempcommand(54) = "VX"      ' = Keyer Status 55
        tempcommand(55) = "SF"      ' = Keyer Speed 56
        tempcommand(56) = "FR"      ' = Cw breakin delay 57
        tempcommand(57) = "FT"      ' = Vox delay 58
        tempcommand(58) = "BI"      ' = Vox Status 59
        tempcommand(59) = "KP"      ' = VfoB_knob 60
        tempcommand(60) = "KR"      ' = Function Key Rx 61
        tempcommand(61) = "KS"      ' = FunctionKey Tx 62
        tempcommand(62) = "SD"      ' = Info led off 63

        ' ***** Store modes
        RS232.WriteLine("FA")           '   from fa request the current band
        ' The current FA reply decides which band-select command is replayed at the end of the
        ' backup and at the start of the general restore.
        tempresp = RS232.ReadLine
        ' Characters 3 and 4 of the reply pick the command. For example, "07" gives "BS03", "28"
        ' and "29" both give "BS09", "50" to "54" give "BS10", and any other pair falls through to
        ' "BS11".
        tempbank = Mid$(tempresp, 3, 2) ' len(frequency) = 9 so the third and fourth characters are the band
        If tempbank = "01" Then
            BandSelectCmd = "BS00"
        ElseIf tempbank = "03" Then
            BandSelectCmd = "BS01"
        ElseIf tempbank = "07" Then
            BandSelectCmd = "BS03"
        ElseIf tempbank = "10" Then
            BandSelectCmd = "BS04"
        ElseIf tempbank = "14" Then
            BandSelectCmd = "BS05"
        ElseIf tempbank = "18" Then
            BandSelectCmd = "BS06"
        ElseIf tempbank = "21" Then
            BandSelectCmd = "BS07"
        ElseIf tempbank = "24" Then
            BandSelectCmd = "BS08"
        ElseIf tempbank = "28" Then
            BandSelectCmd = "BS09"
        ElseIf tempbank = "29" Then
            BandSelectCmd = "BS09"
        ElseIf tempbank = "50" Then
            BandSelectCmd = "BS10"
        ElseIf tempbank = "51" Then
            BandSelectCmd = "BS10"
        ElseIf tempbank = "52" Then
            BandSelectCmd = "BS10"
        ElseIf tempbank = "53" Then
            BandSelectCmd = "BS10"
        ElseIf tempbank = "54" Then
            BandSelectCmd = "BS10"
        Else
            BandSelectCmd = "BS11"
        End If

        ' v is the running write position in temprtxsetup. It is shared by the band loop and the
        ' general setup loop below.
        v = 1
        ' **** I is the band number
        For i = 0 To 11
            ' Band index 2 is skipped. The same skip in restore keeps both v counters equal.
            If i = 2 Then
            Else
                ' tempbank holds the band index as text. PadLeft turns i = 5 into "05", so the
                ' command sent is "BS05".
                tempbank = Trim$(CStr(i))
                ' **** j indicates the stacj register number
                For j = 0 To 2
                    ' The same BS command is written at the start of each of the three rounds, and
                    ' no reply is read for it. j only counts the rounds. Restore repeats this
                    ' exact pattern so its rounds line up with the stored entries.
                    RS232.WriteLine("BS" & tempbank.PadLeft(2, "0"c))
                    ' **** k is the command index number defined above
                    For k = 1 To 17  ' with special band stack
                        ' Only commands 1 to 17 are read per round. Each reply goes to the next v
                        ' slot, so the slot is fixed by band, round and command order.
                        RS232.WriteLine(tempcommand(k))
                        tempresp = RS232.ReadLine()
                        temprtxsetup(v) = tempresp
                        v = v + 1

                        ' **** Change the progress bar
                        FullBkupProgress.Value = FullBkupProgress.Value + 1

                        DelayTime(100)
                    Next k
                Next j
                ' A fourth BS command for the same band is written after the three rounds. Restore
                ' sends the same extra command at the same point.
                RS232.WriteLine("BS" & tempbank.PadLeft(2, "0"c))
            End If

        Next i

        ' ***** Store now GeneralSetup
        For k = 18 To 62
            ' The general setup is read once, after the band loop, so v runs from 562 to 606 here.
            RS232.WriteLine(tempcommand(k))
            temprtxsetup(v) = RS232.ReadLine

            v = v + 1

            ' **** Change the progress bar
            FullBkupProgress.Value = FullBkupProgress.Value + 1

            DelayTime(100)

        Next k

        ' **** Subband select is the last parameter transmitted
        '   If it will be done earlier, it would overwrite the previous bank selection
        RS232.WriteLine(BandSelectCmd)
        ' The band select goes out last so that the band loop's BS commands do not leave the radio
        ' on a different band than the one read from FA.
        DelayTime(100)

        ' ***** Store the text file on disk
        Dim saveBackupDialog = New SaveFileDialog()

        ' This is only the default file name shown in the save dialog.
        filename = "ZenmeFen_FULL_RTX_Backup"

        saveBackupDialog.Filter = "Full RTX Backup file (*.txt)|*.txt|all files (*.*)|*.*"
        saveBackupDialog.FilterIndex = 1
        ' With AddExtension and DefaultExt set, a name typed without an extension is saved as
        ' ".txt".
        saveBackupDialog.AddExtension = True
        saveBackupDialog.DefaultExt = "txt"
        saveBackupDialog.FileName = filename
        saveBackupDialog.Title = "Full RTX backup"
        saveBackupDialog.RestoreDirectory = True

        ' If the dialog is cancelled, nothing is written and all the replies read from the radio
        ' are discarded.
        If saveBackupDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' The file is always written in this order, with one entry per line: header,
            ' SettingMaxMenu menu lines, 117 memory lines, 5 label lines, 606 setup lines, the
            ' band-select command, then "end". That is SettingMaxMenu + 731 lines in all.
            filename = saveBackupDialog.FileName

            'save rtx setup into file selected
            Dim w As New IO.StreamWriter(filename)

            ' ***** Start store in text file
            FullBkupProgress.Value = 1

            ' The header's first 27 characters are the exact prefix that restore checks before
            ' accepting a file.
            w.Write(outputhead)
            w.Write(vbNewLine)

            For i = 1 To SettingMaxMenu
                w.Write(tempmenu(i))
                w.Write(vbNewLine)
                FullBkupProgress.Value = FullBkupProgress.Value + 1
            Next i

            For i = 1 To 117
                w.Write(tempmemories(i))
                w.Write(vbNewLine)
                FullBkupProgress.Value = FullBkupProgress.Value + 1
            Next i

            For i = 1 To 5
                w.Write(templabels(i))
                w.Write(vbNewLine)
                FullBkupProgress.Value = FullBkupProgress.Value + 1
            Next i

            ' The loop stops at 606 because the last filled slot is 606.
            For i = 1 To 606
                w.Write(temprtxsetup(i))
                w.Write(vbNewLine)
                FullBkupProgress.Value = FullBkupProgress.Value + 1
            Next i

            ' **** Additional parameter add to backups
            '  to indicate sub band data
            w.Write(BandSelectCmd)
            w.Write(vbNewLine)
            w.Write("end")
            w.Write(vbNewLine)
            ' The beep plays only after the file has been written and closed.
            w.Close()
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        End If

        ' This reset runs whether or not a file was saved.
        FullBkupProgress.Value = 1


        ' Clearing the buffers at the end removes any unread bytes before the next serial exchange
        ' on the form.
        RS232.DiscardInBuffer()
        RS232.DiscardOutBuffer()

    End Sub

    ''' <summary>
    ''' Reads the file written by FullRtxBackup_Click in the same fixed line order. After the user
    ''' confirms, it writes the stored lines to the radio, editing a few of them on the way. The
    ''' "Restore completed" message at the end appears on every path, including a cancelled dialog
    ''' or a rejected header.
    ''' </summary>
    Private Sub FullRtxRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FullRtxRestore.Click
        Dim filename As String
        Dim tempbank As String
        Dim BandSelectCmd As String
        Dim tempmenu() As String
        Dim temprtxsetup() As String
        Dim templabels() As String
        Dim tempmemories() As String
        ' i, p, k and ii are Bytes, which hold 0 to 255. The menu loops rely on SettingMaxMenu
        ' staying within that range.
        Dim j As Integer, i, p, k, ii As Byte
        Dim v As Integer
        Dim tempVal As String
        Dim restoreBackupDialog As System.Windows.Forms.OpenFileDialog

        ' **** I've added the length of the messages that should be sent to the radio
        FullBkupProgress.Maximum = SettingMaxMenu + 729

        ' **** Fill the progress bar with 0 (or 1 for starters)
        FullBkupProgress.Value = 1

        ' The arrays have the same sizes and 1-based use as in the backup, so each file line lands
        ' in the slot it was written from.
        ReDim tempmenu(SettingMaxMenu)
        ReDim temprtxsetup(607)
        ReDim templabels(5)
        ReDim tempmemories(117)

        ' j is the pause used between every write in this handler, twice the 100 used while
        ' backing up.
        j = 200
        RS232.DiscardInBuffer()
        RS232.DiscardOutBuffer()

        restoreBackupDialog = New OpenFileDialog
        restoreBackupDialog.Filter = "Backup RTX files (*.txt)|*.txt|All files (*.*)|*.*"
        restoreBackupDialog.FilterIndex = 1
        restoreBackupDialog.RestoreDirectory = True
        restoreBackupDialog.Title = "Open Backup RTX file to Restore"
        If restoreBackupDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            filename = restoreBackupDialog.FileName

            ' ***** start get lines
            Dim r As New IO.StreamReader(filename)

            ' ***** Check first line if it is a valid RTX file
            tempmenu(0) = r.ReadLine
            ' The first 27 characters must match the backup header. For any other file, nothing
            ' more is read and nothing is sent to the radio.
            If Mid(tempmenu(0), 1, 27) <> "#ZenmeFen 60 FULL BACKUP : " Then
                ' wrong file type
            Else
                ' ***** Read menu
                For i = 1 To SettingMaxMenu

                    ' **** Change the progress bar
                    FullBkupProgress.Value = FullBkupProgress.Value + 1

                    ' If the file is shorter than expected, the StreamReader returns Nothing for
                    ' the missing lines, and that is what gets stored.
                    tempmenu(i) = r.ReadLine
                Next i

                ' ***** read memories
                For i = 1 To 117

                    ' **** Change the progress bar
                    FullBkupProgress.Value = FullBkupProgress.Value + 1

                    tempmemories(i) = r.ReadLine
                Next i

                ' ***** read labels
                For v = 1 To 5

                    ' **** Change the progress bar
                    FullBkupProgress.Value = FullBkupProgress.Value + 1

                    templabels(v) = r.ReadLine
                Next v

                ' ***** read rtx setup
                For v = 1 To 606

                    ' **** Change the progress bar
                    FullBkupProgress.Value = FullBkupProgress.Value + 1

                    temprtxsetup(v) = r.ReadLine
                Next v

                ' ***** read bandkeyer
                BandSelectCmd = r.ReadLine
                ' The line after the 606 setup lines is the band-select command. The closing "end"
                ' line is never read.
                r.Close()
                ' ***** close file

                ' **** Reset progress bar back to zero
                FullBkupProgress.Value = 1

                ' ***** Restore menu item
                tempmenu(0) = Mid(tempmenu(0), 12, Len(tempmenu(0)) - 11)

                ' The prompt shows the header text from its 12th character onward. Any answer
                ' other than Yes leaves the radio untouched.
                If MsgBox("Send " & tempmenu(0) & "  to RTX ?", MsgBoxStyle.YesNo _
                     , "UPLOAD to RTX") = MsgBoxResult.Yes Then
                    ' Menu items above PreCatParameters and below PostCatParameters are never
                    ' sent. This matches the help text saying the serial speed and handshake
                    ' settings are left alone.
                    For i = 1 To PreCatParameters

                        ' **** Change the progress bar
                        FullBkupProgress.Value = FullBkupProgress.Value + 1
                        RS232.WriteLine(tempmenu(i))

                        ' The pause is 200 here, because j was set to 200 above.
                        DelayTime(j)

                    Next i

                    For i = PostCatParameters To SettingMaxMenu

                        ' **** Change the progress bar
                        FullBkupProgress.Value = FullBkupProgress.Value + 1
                        RS232.WriteLine(tempmenu(i))

                        DelayTime(j)

                    Next i

                    ' ***** Restore memories
                    '    memories must be restored before the labels
                    '    if label are first restored, memory names will be overwritten by default name

                    For i = 1 To 117

                        ' **** Change the progress bar
                        FullBkupProgress.Value = FullBkupProgress.Value + 1

                        ' Channels that answered "?" during the backup are not written at all.
                        If tempmemories(i) <> "?" Then
                            ' The leading "MR" becomes "MW", turning the stored read reply into a
                            ' write, for example "MR012..." becomes "MW012...". Character 22 is
                            ' then forced to "0". Both edits keep the length of the string.
                            Mid(tempmemories(i), 1, 2) = "MW"
                            Mid(tempmemories(i), 22, 1) = "0"
                            RS232.WriteLine(tempmemories(i))

                            DelayTime(j)
                        End If
                    Next i

                    ' ***** Restore labels
                    RS232.WriteLine("VM")
                    ' The labels go after a "VM" line and after the memories, as the comment above
                    ' requires. Each one is sent exactly as it was stored.
                    For v = 1 To 5

                        ' **** Change the progress bar
                        FullBkupProgress.Value = FullBkupProgress.Value + 1

                        RS232.WriteLine(templabels(v))

                        DelayTime(j)
                    Next v

                    ' ***** Restore extended Setup
                    v = 1
                    ' **** P indicates the nand number
                    '   from cw profile to utility (0-11), so there is a space in the banks

                    For p = 0 To 11
                        ' Skipping band 2, plus the three rounds of 17 per band, makes v step
                        ' through 1 to 561 in the same order the backup filled them.
                        If p = 2 Then
                        Else
                            tempbank = Trim$(CStr(p))
                            ' **** K indicates the Stack register
                            For k = 0 To 2
                                ' One BS command per round, then a fourth one after the rounds,
                                ' mirrors the backup's command sequence exactly.
                                RS232.WriteLine("BS" & tempbank.PadLeft(2, "0"c))

                                For ii = 1 To 17
                                    ' ii is the position in the backup command table, so a case
                                    ' number picks out one command's stored reply.
                                    Select Case ii
                                        ' For the "RT" entry, if the 4th character has a numeric
                                        ' value above 3, only the first three characters plus "0"
                                        ' are sent. For example, a 4th character of "5" becomes
                                        ' "0" and anything after it is dropped. Digits 0 to 3 and
                                        ' non-digits, for which Val gives 0, are sent unchanged.
                                        Case 13
                                            ' **** This parameter controls the main vfo data
                                            If Val(Mid(temprtxsetup(v), 4, 1)) > 3 Then
                                                RS232.WriteLine(Mid(temprtxsetup(v), 1, 3) & "0")
                                            Else
                                                RS232.WriteLine(temprtxsetup(v))
                                            End If

                                        ' For the "AN0" entry, the radio's current AN0 reply is
                                        ' read and its 5th character compared with the stored one.
                                        ' Only when they differ is "AN05" written first. Then the
                                        ' first four stored characters are written in either case.
                                        Case 16
                                            ' **** This parameter controls the antenna tuner
                                            '     AN0 must activate antenna tuner only if applicable
                                            '     so the condition must be evaluated
                                            RS232.WriteLine("AN0")
                                            tempVal = RS232.ReadLine
                                            If Mid(temprtxsetup(v), 5, 1) = Mid(tempVal, 5, 1) Then
                                                'il tuner va già bene, non lo tocco
                                            Else
                                                ' ho cambiato la maschera della funzione, lo faccio settare dalla maschera
                                                RS232.WriteLine("AN05")
                                            End If
                                            RS232.WriteLine(Mid(temprtxsetup(v), 1, 4))

                                        Case Else
                                            ' **** This else instruction is general for all other functions
                                            RS232.WriteLine(temprtxsetup(v))
                                    End Select

                                    ' Every ii position gets the pause and a progress step,
                                    ' including the two special cases.
                                    DelayTime(j)

                                    ' **** Change the progress bar
                                    FullBkupProgress.Value = FullBkupProgress.Value + 1

                                    ' v advances once per position whatever was sent, so the
                                    ' positions stay aligned with the file.
                                    v = v + 1
                                Next ii
                            Next k

                            RS232.WriteLine("BS" & tempbank.PadLeft(2, "0"c))
                        End If
                    Next p

                    ' ***** Restore rtx general Setup
                    RS232.WriteLine(BandSelectCmd)

                    ' Unlike the backup, the band select is replayed before the general setup
                    ' instead of after it.
                    DelayTime(j)

                    ' Slot v holds the reply to tempcommand(v - 544). So 572 and 573 are the
                    ' replies to commands 28 and 29, 599 to command 55, and 601 to command 57.
                    For v = 562 To 606

                        Select Case v

                            ' The same rule as the band loop's case 13: a numeric 4th character
                            ' above 3 is sent as the first three characters plus "0".
                            Case 572, 573   ' tx apc, main af level
                                ' **** This parameter controls the tx_apc level which should be handled
                                '     If TX_APC is ON then dont let set the level
                                If Val(Mid(temprtxsetup(v), 4, 1)) > 3 Then
                                    RS232.WriteLine(Mid(temprtxsetup(v), 1, 3) & "0")
                                Else
                                    RS232.WriteLine(temprtxsetup(v))
                                End If

                            ' Nothing is sent for this slot, but the pause and the progress step
                            ' below still run.
                            Case 599
                                ' **** This parameter is not sent

                            Case 601
                                ' Temp sensor probe check
                                If Mid(temprtxsetup(v), 3, 1) = 0 Then
                                    ' When the third character is "0", the first two characters
                                    ' plus "2" are sent. For example, "xy0" is sent as "xy2".
                                    RS232.WriteLine(Mid(temprtxsetup(v), 1, 2) & "2")
                                Else
                                    ' Any other third character sends the first two characters
                                    ' plus "3", and the rest of the stored line is dropped.
                                    RS232.WriteLine(Mid(temprtxsetup(v), 1, 2) & "3")
                                End If
                            Case Else
                                ' **** This else instruction is general for all other functions
                                RS232.WriteLine(temprtxsetup(v))

                        End Select
                        DelayTime(j)

                        ' **** Change the progress bar
                        FullBkupProgress.Value = FullBkupProgress.Value + 1

                    Next v
                End If
            End If

            ' **** Play a pleasing noise when done
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Else
            ' There was no file selected for RTX backup
            MsgBox("Wrong source setting file")
        End If

        ' **** Reset progress bar back to zero
        FullBkupProgress.Value = 1
        ' The buffers are cleared on every path, so replies that were never read do not carry into
        ' later exchanges.
        RS232.DiscardInBuffer()
        RS232.DiscardOutBuffer()
        MsgBox("Restore completed ", MsgBoxStyle.Information, "RTX Setup")

    End Sub

    ''' <summary>
    ''' Builds the help text by concatenation and shows it in one message box. The only value
    ''' inserted at run time is SettingMaxMenu.
    ''' </summary>
    Private Sub HelpRtxBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpRtxBackup.Click
        Dim tempstr As String

        tempstr = "Backup : What it does ?" & vbCrLf
        tempstr = tempstr & vbCrLf
        tempstr = tempstr & "Store on a disk file the following parameters :" & vbCrLf
        tempstr = tempstr & "  All the " & SettingMaxMenu & " menu items, so all the equalizer, agc constant, afsk levels, etc.." & vbCrLf
        tempstr = tempstr & "  Frequency and mode of all memory channels from 01 to 99" & vbCrLf
        tempstr = tempstr & "  All bands scan limits" & vbCrLf
        tempstr = tempstr & "  All the current five rtx text keyer memory" & vbCrLf
        tempstr = tempstr & "For each bands (160-80-40-30-20-17-15-12-10-50-Gen) and for each of the three stack register, stores :" & vbCrLf
        tempstr = tempstr & "  Vfo A frequency, Vfo A mode, Dnf status, Manual Notch status, Contour status, Monitor Status, " & vbCrLf
        tempstr = tempstr & "  Main Narrow status, Main Nb level, Main Nb status, Main Dnr status, PreAmp type, Rf att, Roofing type, " & vbCrLf
        tempstr = tempstr & "  Rx clar, Tx clar, Antenna num, Antenna tuner enable" & vbCrLf
        tempstr = tempstr & "From the current rtx setup, stores :" & vbCrLf
        tempstr = tempstr & "  Main and Sub af level, Main and Sub ctcss tone, Main and Sub ctcss mode, Main and Sub rpt shift," & vbCrLf
        tempstr = tempstr & "  Main and Sub squelch, Main and Sub agc type, Main and Sub rf gain, Vfo B mode, Vfo B frequency," & vbCrLf
        tempstr = tempstr & "  Sub nb status, Sub Nb level, Sub Narrow status, Fast status, Lock status, Mic Gain" & vbCrLf
        tempstr = tempstr & "  Power control, Speech processor status, Speech processor level, Monitor level," & vbCrLf
        tempstr = tempstr & "  Meter switch, Notch level, Contour frequency, If shift, If width, Dnr level, Dimmer level," & vbCrLf
        tempstr = tempstr & "  Dimmer status, Breakin status, Key pitch, Keyer status, Keyer speed, Cw breakin delay," & vbCrLf
        tempstr = tempstr & "  Vox delay, Vox status, Vfo b knob function, Function rx, Function Tx." & vbCrLf
        tempstr = tempstr & "What is does not store ?" & vbCrLf
        tempstr = tempstr & "  It does not store Cat speed, Cat Handshake, Cat Timeout" & vbCrLf
        tempstr = tempstr & "  It does not store extended memory channels informations" & vbCrLf
        tempstr = tempstr & "  It does not store Antenna tuner memories, Voice memories, Cw paddle messages" & vbCrLf
        tempstr = tempstr & vbCrLf
        tempstr = tempstr & vbCrLf
        tempstr = tempstr & "Restore : What it does ?" & vbCrLf
        tempstr = tempstr & vbCrLf
        tempstr = tempstr & "  Reload a backup disk file into the rig." & vbCrLf
        tempstr = tempstr & "  Select any backup file to restore then every paramenters, menu, control panel, setup, will be reloaded into the rtx." & vbCrLf
        tempstr = tempstr & "  It does not modify cat paramenter (baudrate) and handshake (rts)" & vbCrLf
        tempstr = tempstr & "  Some times, after a reload a power cycle (off/on) may help to clear any old buffer" & vbCrLf
        tempstr = tempstr & vbCrLf
        tempstr = tempstr & vbCrLf
        tempstr = tempstr & "Some usage example" & vbCrLf
        tempstr = tempstr & vbCrLf
        tempstr = tempstr & "  Firmware change" & vbCrLf
        tempstr = tempstr & "  This function may be useful for example for firmware update" & vbCrLf
        tempstr = tempstr & "  When a new firmware is available, before to proceed with the upgrade :" & vbCrLf
        tempstr = tempstr & "  Start MC and go to Utility Tab, click Backup into RTX FULL back/restore frame" & vbCrLf
        tempstr = tempstr & "  Store the output file in a safe place" & vbCrLf
        tempstr = tempstr & "  Power off Mc and proceed with Firmware update procedure" & vbCrLf
        tempstr = tempstr & "  At the end of the firmware update, first check that the rig is working properly, then " & vbCrLf
        tempstr = tempstr & "  Set the baud rate into the rtx menu (reccomended 38400), set the handshake (rts) according to the type of cable" & vbCrLf
        tempstr = tempstr & "  Start MC, go to Utility, into RTX FULL Backup frame click Restore button" & vbCrLf
        tempstr = tempstr & "  Select the file that you saved before" & vbCrLf
        tempstr = tempstr & "  Wait few seconds. Power off and on the rig. Now it should be with all the parameters as before the upgrade" & vbCrLf
        tempstr = tempstr & vbCrLf
        tempstr = tempstr & "  Club station" & vbCrLf
        tempstr = tempstr & "  If you want to go into your club station and operate your rig with your setting, store a backup on a usb pen" & vbCrLf
        tempstr = tempstr & "  Go to the club station, start MC, save the current setting, then restoire your own setting" & vbCrLf
        tempstr = tempstr & vbCrLf
        tempstr = tempstr & "  Exchange" & vbCrLf
        tempstr = tempstr & "  If you want all of your setup to be tested from another OM, you can backup your rig, save the file" & vbCrLf
        tempstr = tempstr & "  Send the stored backup text file via email to your friend and ask him to reload it with mc" & vbCrLf

        MsgBox(tempstr)
    End Sub

    ''' <summary>
    ''' The button caption holds the state. "Tune" starts a tune, and any other caption aborts one.
    ''' The FA, MD0 and PC replies are saved into form fields, and later written back verbatim to
    ''' put the frequency, mode and power back.
    ''' </summary>
    Private Sub SpecialTune_Click(sender As Object, e As EventArgs) Handles SpecialTune.Click
        Dim TunePowerCmd As String = "PC255"
        If SpecialTune.Text = "Tune" Then
            RS232.WriteLine("FA")
            FrequencyBeforeTune = RS232.ReadLine
            RS232.WriteLine("MD0")
            ModeBeforeTune = RS232.ReadLine
            RS232.WriteLine("PC")
            PowerBeforeTune = RS232.ReadLine

            RS232.WriteLine("MD03")
            ' The checks run in order, so if several power options are checked the last one wins.
            ' With none checked, "PC255" is used.
            If KryptonContextMenuRadioButton1.Checked Then
                TunePowerCmd = "PC064"
            End If
            If KryptonContextMenuRadioButton2.Checked Then
                TunePowerCmd = "PC127"
            End If
            If KryptonContextMenuRadioButton3.Checked Then
                TunePowerCmd = "PC200"
            End If

            ' The interval changes only when one of these three options is checked. Otherwise
            ' TimerTune keeps whatever interval it already had.
            If KryptonContextMenuRadioButton4.Checked Then
                TimerTune.Interval = 5000
            End If
            If KryptonContextMenuRadioButton5.Checked Then
                TimerTune.Interval = 10000
            End If
            If KryptonContextMenuRadioButton6.Checked Then
                TimerTune.Interval = 15000
            End If

            RS232.WriteLine(TunePowerCmd)
            ' The saved FA reply is written back before "TX1" so that transmission starts on the
            ' frequency that was in use before the mode and power changes.
            RS232.WriteLine(FrequencyBeforeTune)
            RS232.WriteLine("TX1")
            SpecialTune.Text = "Abort"
            TimerTune.Enabled = True
        Else
            ' The timer is stopped first so that TimerTune_Tick cannot repeat the restore after an
            ' abort.
            TimerTune.Enabled = False
            RS232.WriteLine("TX0")
            ' The 150 pause after "TX0" comes before the saved mode, frequency and power are
            ' written back.
            DelayTime(150)
            RS232.WriteLine(ModeBeforeTune)
            RS232.WriteLine(FrequencyBeforeTune)
            RS232.WriteLine(PowerBeforeTune)
            SpecialTune.Text = "Tune"
        End If
    End Sub

    ''' <summary>
    ''' Runs the same steps as the abort branch when the tune time runs out. Disabling the timer
    ''' first makes it fire only once per tune.
    ''' </summary>
    Private Sub TimerTune_Tick(sender As Object, e As EventArgs) Handles TimerTune.Tick
        TimerTune.Enabled = False
        RS232.WriteLine("TX0")
        DelayTime(150)
        RS232.WriteLine(ModeBeforeTune)
        RS232.WriteLine(FrequencyBeforeTune)
        RS232.WriteLine(PowerBeforeTune)
        SpecialTune.Text = "Tune"
    End Sub

    Private Sub RotatorDirSet_CheckedButtonChanged(sender As Object, e As EventArgs) Handles RotatorDirSet.CheckedButtonChanged
        ' Commands are sent only while the rotator group has focus, so a change made while focus
        ' is elsewhere sends nothing to the radio.
        If RotatorGroup.ContainsFocus = True Then
            Select Case RotatorDirSet.CheckedIndex
                Case 0      ' Left
                    RS232.WriteLine("RO2")
                Case 1      ' Off
                    RS232.WriteLine("RO0")
                    ' Only the Off choice also stops TimerToPosition, ending any move toward a
                    ' stored position.
                    TimerToPosition.Enabled = False
                Case 2      ' Right
                    RS232.WriteLine("RO1")
            End Select
        End If
    End Sub

    Private Sub RotOnOff_ButtonSpecPropertyChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs) Handles RotOnOff.ButtonSpecPropertyChanged
        ' An Unchecked state turns the panel and TimerRot on, and Checked turns both off. Either
        ' way, a pending move on TimerToPosition is cancelled.
        If RotOnOff.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Unchecked Then
            RotPanel(True)
            TimerRot.Enabled = True
        Else
            RotPanel(False)
            TimerRot.Enabled = False
        End If
        TimerToPosition.Enabled = False
    End Sub

    ''' <summary>
    ''' Enables or disables every rotator control together and recolours the angle gauge. True draws
    ''' it in gray and black, and False draws it in silver. NeedleColor1 stays Gray in both cases.
    ''' </summary>
    Public Sub RotPanel(ByVal Stat As Boolean)
        If Stat = True Then
            RotLeft.Enabled = True
            RotOff.Enabled = True
            RotRight.Enabled = True
            RotatorAngle.Enabled = True
            CCWlabel.Enabled = True
            CWlabel.Enabled = True
            RotSpeedLabel.Enabled = True
            Pos0.Enabled = True
            Pos1.Enabled = True
            Pos2.Enabled = True
            Pos3.Enabled = True
            StoreRotPos.Enabled = True
            StoreRotMem.Enabled = True
            RotMemName.Enabled = True
            RotMem1.Enabled = True
            RotMem2.Enabled = True
            RotMem3.Enabled = True
            RotMem4.Enabled = True
            MemDispTxt.Enabled = True
            MemDispNum.Enabled = True
            GotoDegrees.Enabled = True
            RotGoDegrees.Enabled = True
            RotAbort.Enabled = True

            RotatorAngle.BaseArcColor = Color.Gray
            RotatorAngle.ScaleLinesMinorColor = Color.Gray
            RotatorAngle.ScaleLinesMajorColor = Color.Black
            RotatorAngle.ScaleNumbersColor = Color.Black
            RotatorAngle.NeedleColor1 = AGauge.AGauge.NeedleColorEnum.Gray
            RotatorAngle.NeedleColor2 = Color.DimGray
        Else
            RotLeft.Enabled = False
            RotOff.Enabled = False
            RotRight.Enabled = False
            RotatorAngle.Enabled = False
            CCWlabel.Enabled = False
            CWlabel.Enabled = False
            RotSpeedLabel.Enabled = False
            Pos0.Enabled = False
            Pos1.Enabled = False
            Pos2.Enabled = False
            Pos3.Enabled = False
            StoreRotPos.Enabled = False
            StoreRotMem.Enabled = False
            RotMemName.Enabled = False
            RotMem1.Enabled = False
            RotMem2.Enabled = False
            RotMem3.Enabled = False
            RotMem4.Enabled = False
            MemDispTxt.Enabled = False
            MemDispNum.Enabled = False
            GotoDegrees.Enabled = False
            RotGoDegrees.Enabled = False
            RotAbort.Enabled = False
            RotatorAngle.BaseArcColor = Color.Silver
            RotatorAngle.ScaleLinesMinorColor = Color.Silver
            RotatorAngle.ScaleLinesMajorColor = Color.Silver
            RotatorAngle.ScaleNumbersColor = Color.Silver
            RotatorAngle.NeedleColor1 = AGauge.AGauge.NeedleColorEnum.Gray
            RotatorAngle.NeedleColor2 = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Each position button stops TimerRot, sets the target angle to a fixed value (0, 90, 180 or
    ''' 270) and starts TimerToPosition, so TimerRot is left off while TimerToPosition runs.
    ''' </summary>
    Private Sub Pos0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pos0.Click
        TimerRot.Enabled = False
        RotatorGotoPosition = 0
        TimerToPosition.Enabled = True
    End Sub

    Private Sub Pos1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pos1.Click
        TimerRot.Enabled = False
        RotatorGotoPosition = 90
        TimerToPosition.Enabled = True
    End Sub

    Private Sub Pos2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pos2.Click
        TimerRot.Enabled = False
        RotatorGotoPosition = 180
        TimerToPosition.Enabled = True
    End Sub

    Private Sub Pos3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pos3.Click
        TimerRot.Enabled = False
        RotatorGotoPosition = 270
        TimerToPosition.Enabled = True
    End Sub

    ''' <summary>
    ''' Works like the fixed position buttons, but the target comes from the stored RotDeg1 value.
    ''' </summary>
    Private Sub RotMem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RotMem1.Click
        TimerRot.Enabled = False
        RotatorGotoPosition = RotDeg1
        TimerToPosition.Enabled = True
    End Sub

    ''' <summary>
    ''' Same as RotMem1_Click, using the RotDeg2 value as the target.
    ''' </summary>
    Private Sub RotMem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RotMem2.Click
        TimerRot.Enabled = False
        RotatorGotoPosition = RotDeg2
        TimerToPosition.Enabled = True
    End Sub

End Class
