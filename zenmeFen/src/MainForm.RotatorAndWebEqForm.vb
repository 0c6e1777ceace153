' Drives an antenna rotator over the serial port RS232 with short text commands, and exports the
' transceiver's microphone and processor equalizer settings as one header line and one data row of
' a semicolon-separated file. A goto starts when a memory button or the degrees field sets
' RotatorGotoPosition, stops the TimerRot poll and starts TimerToPosition. Each goto tick measures
' the distance, picks a speed, steps the rotator to that speed and sends a direction until the
' angle is within 5 degrees, then stops the turn and hands control back to the poll.
' ReadCurrentRtxRotStat is the one parser of the "RO" status reply, and the poll, the speed and
' direction checks and the position memories all rely on it. The export takes its equalizer values
' either live from the radio or from a stored row of Memory. The other handlers launch the
' browser, compose a status note and keep combo choices in My.Settings.
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.IO.Ports
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports System.Drawing
Imports com.afreetech.chinaware
Imports Zedgraph
Imports System.Data.OleDb
Imports System.Deployment.Application
Imports System.Diagnostics
Imports Microsoft.Office.Interop




Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

	''' <summary>
	''' The poll timer is stopped because the goto tick reads the rotator status itself on every
	''' tick, and TimerRot is enabled again only when the goto ends by arrival or by RotAbort.
	''' </summary>
	Private Sub RotMem3_Click(sender As Object, e As EventArgs) Handles RotMem3.Click
        TimerRot.Enabled = False
        RotatorGotoPosition = RotDeg3
        TimerToPosition.Enabled = True
    End Sub
    Private Sub RotMem4_Click(sender As Object, e As EventArgs) Handles RotMem4.Click
        TimerRot.Enabled = False
        RotatorGotoPosition = RotDeg4
        TimerToPosition.Enabled = True
    End Sub
    Private Sub RotGoDegrees_Click(sender As Object, e As EventArgs) Handles RotGoDegrees.Click
        TimerRot.Enabled = False
        ' Val reads only the leading number of the text, so an empty or non-numeric field sends
        ' the rotator to 0 degrees.
        RotatorGotoPosition = Val(GotoDegrees.Text)
        TimerToPosition.Enabled = True
    End Sub

    Private Sub TimerToPosition_Tick(sender As Object, e As EventArgs) Handles TimerToPosition.Tick
        Dim MyCommand As String
        Dim MySpeed As Integer
        ' Worked case: angle 100 and target 112 give a distance of 12, so speed 10, then 100 - 112
        ' = -12 selects "RO2". Each tick asks for status three times, in RotEvaluateSpeed, in
        ' SetRotatorSpeed and in RotEvaluateDirectionTo.
        MySpeed = RotEvaluateSpeed(RotatorGotoPosition)
        If MySpeed > 1 Then
            ' A goto is no manual turn: clearing Left/Off/Right keeps an Off left checked by an
            ' earlier manual stop from ending the goto at the end of this tick.
            RotatorDirSet.CheckedIndex = -1
            ' The speed is set before the direction command, so the turn starts or continues at
            ' the rate chosen for the current distance.
            SetRotatorSpeed(MySpeed)
            MyCommand = RotEvaluateDirectionTo(RotatorGotoPosition)
            RS232.WriteLine(MyCommand)
        End If
        ' Speed 1 comes back only for a distance of 0 to 5 degrees, so a goto ends anywhere within
        ' 5 degrees of the target, not on it exactly.
        If MySpeed <= 1 Then
            RS232.WriteLine("RO0")
            TimerToPosition.Enabled = False
            TimerRot.Enabled = True
        End If
        ' Repainting these two buttons inside the tick lets a click on them be seen while ticks
        ' keep arriving.
        RotAbort.Refresh()
        RotOff.Refresh()
        ' An Off stop only disables the goto timer here, with no "RO0" and no restart of TimerRot,
        ' so the poll stays stopped after it.
        If RotOff.Checked = True Then TimerToPosition.Enabled = False
    End Sub

    Private Sub RotAbort_Click(sender As Object, e As EventArgs) Handles RotAbort.Click
        TimerToPosition.Enabled = False
        ' As on arrival: the turn is stopped and the periodic poll resumes.
        RS232.WriteLine("RO0")
        TimerRot.Enabled = True
    End Sub

    ''' <summary>
    ''' Returns a speed from the absolute distance between the freshly read angle and Degree. Speed
    ''' 1 is used by the goto tick as its arrival signal, and it never asks the rotator for speed 1.
    ''' </summary>
    Public Function RotEvaluateSpeed(ByRef Degree) As Object
        Dim MyDiff As Integer
        Dim MyRtxSpeed As Integer
        ReadCurrentRtxRotStat()
        ' The distance is plain subtraction with no wrap at 360, so angle 355 and target 5 count
        ' as 350 degrees apart and get speed 50.
        MyDiff = Math.Abs(RotatorAngle.Value - Degree)
        ' Bands of 5 degrees: 6 to 10 gives 5, 11 to 15 gives 10, 16 to 20 gives 15, 21 to 25
        ' gives 20, 26 to 30 gives 25, and anything over 30 gives 50.
        Select Case MyDiff
            Case 0, 1, 2, 3, 4, 5
                MyRtxSpeed = 1
            Case 6, 7, 8, 9, 10
                MyRtxSpeed = 5
            Case 11, 12, 13, 14, 15
                MyRtxSpeed = 10
            Case 16, 17, 18, 19, 20
                MyRtxSpeed = 15
            Case 21, 22, 23, 24, 25
                MyRtxSpeed = 20
            Case 26, 27, 28, 29, 30
                MyRtxSpeed = 25
            Case Else
                MyRtxSpeed = 50
        End Select
        RotEvaluateSpeed = MyRtxSpeed
    End Function

    ''' <summary>
    ''' Current angle above the target gives "RO1" and below it gives "RO2". These are the same
    ''' digits that ReadCurrentRtxRotStat shows on CCWlabel (1) and CWlabel (2).
    ''' </summary>
    Public Function RotEvaluateDirectionTo(ByRef Degree) As Object
        Dim DiffForDirection As Integer
        Dim Direction As String
        Direction = ""
        ReadCurrentRtxRotStat()
        DiffForDirection = (RotatorAngle.Value - Degree)
        If (DiffForDirection > 0) Then Direction = "RO1"
        If (DiffForDirection < 0) Then Direction = "RO2"
        If (DiffForDirection = 0) Then Direction = "RO0"
        RotEvaluateDirectionTo = Direction
    End Function

    ''' <summary>
    ''' Matches the speed by sending single steps, "RO3" to lower it and "RO4" to raise it, one per
    ''' unit of difference. ReadLine waits for the status reply before any step is sent.
    ''' </summary>
    Public Sub SetRotatorSpeed(ByVal RequestedSpeed)
        Dim CurrentSpeedRtx As Integer
        Dim RtxAnswer As String
        RS232.WriteLine("RO")
        RtxAnswer = RS232.ReadLine
        ' The speed is characters 7 to 9 of the reply, the same field that ReadCurrentRtxRotStat
        ' shows in RotSpeedLabel.
        CurrentSpeedRtx = Val(Mid(RtxAnswer, 7, 3))
        ' Current 50 and requested 10 send forty "RO3" lines. Equal speeds make the range 1 To 0,
        ' so nothing is sent.
        For i As Integer = 1 To Math.Abs(CurrentSpeedRtx - RequestedSpeed)
            If (CurrentSpeedRtx - RequestedSpeed) > 0 Then
                RS232.WriteLine("RO3")
            Else
                RS232.WriteLine("RO4")
            End If
        Next
    End Sub


    ''' <summary>
    ''' Enabling the timer again restarts its interval, so the next poll is counted from the end of
    ''' this read.
    ''' </summary>
    Private Sub TimerRot_Tick(sender As Object, e As EventArgs) Handles TimerRot.Tick
        TimerRot.Enabled = False
        ReadCurrentRtxRotStat()
        TimerRot.Enabled = True
    End Sub

    ''' <summary>
    ''' Queries "RO" and parses the reply by 1-based position: character 3 is the direction digit, 4
    ''' to 6 the angle and 7 to 9 the speed. Characters 3 to 9 reading "1090025" give direction 1,
    ''' angle 90 and speed 25.
    ''' </summary>
    Public Sub ReadCurrentRtxRotStat()
        Dim RotAns As String
        Dim RotDirection As Double
        RS232.WriteLine("RO")
        RotAns = RS232.ReadLine()
        RotatorAngle.Value = Val(Mid(RotAns, 4, 3))
        RotSpeedLabel.Text = Val(Mid(RotAns, 7, 3))
        RotDirection = Val(Mid(RotAns, 3, 1))
        ' Direction 0 leaves both labels black, and 1 or 2 lights one of them red. Any other digit
        ' keeps the previous colours.
        If RotDirection = 0 Then
            CCWlabel.StateNormal.ShortText.Color1 = Color.Black
            CWlabel.StateNormal.ShortText.Color1 = Color.Black
        ElseIf RotDirection = 1 Then
            CCWlabel.StateNormal.ShortText.Color1 = Color.Red
            CWlabel.StateNormal.ShortText.Color1 = Color.Black
        ElseIf RotDirection = 2 Then
            CCWlabel.StateNormal.ShortText.Color1 = Color.Black
            CWlabel.StateNormal.ShortText.Color1 = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Reads the live angle first, so the memory stores where the rotator is now and not the last
    ''' polled value.
    ''' </summary>
    Private Sub StoreRotPos_Click(sender As Object, e As EventArgs) Handles StoreRotPos.Click
        Dim MyMemPos As Decimal
        ReadCurrentRtxRotStat()
        ' Only slots 1 to 4 exist. Any other value of StoreRotMem changes nothing.
        MyMemPos = StoreRotMem.Value
        If (MyMemPos = 1) Then
            If (MemDispTxt.Checked = True) Then
                RotMem1.Text = RotMemName.Text
            Else
                RotMem1.Text = RotatorAngle.Value
            End If
            RotName1 = RotMemName.Text
            ' The name and the degrees are both kept whatever the display mode, so MemDispTxt and
            ' MemDispNum can switch the captions later. CInt rounds a fractional angle to the
            ' nearest integer.
            RotDeg1 = CInt(RotatorAngle.Value)
        ElseIf (MyMemPos = 2) Then
            If (MemDispTxt.Checked = True) Then
                RotMem2.Text = RotMemName.Text
            Else
                RotMem2.Text = RotatorAngle.Value
            End If
            RotName2 = RotMemName.Text
            RotDeg2 = CInt(RotatorAngle.Value)
        ElseIf (MyMemPos = 3) Then
            If (MemDispTxt.Checked = True) Then
                RotMem3.Text = RotMemName.Text
            Else
                RotMem3.Text = RotatorAngle.Value
            End If
            RotName3 = RotMemName.Text
            RotDeg3 = CInt(RotatorAngle.Value)
        ElseIf (MyMemPos = 4) Then
            If (MemDispTxt.Checked = True) Then
                RotMem4.Text = RotMemName.Text
            Else
                RotMem4.Text = RotatorAngle.Value
            End If
            RotName4 = RotMemName.Text
            RotDeg4 = CInt(RotatorAngle.Value)
        End If
    End Sub

    ''' <summary>
    ''' Shows the stored names on all four memory buttons. StoreRotPos follows the same choice
    ''' through MemDispTxt.Checked.
    ''' </summary>
    Private Sub MemDispTxt_Click(sender As Object, e As EventArgs) Handles MemDispTxt.Click
        RotMem1.Text = RotName1
        RotMem2.Text = RotName2
        RotMem3.Text = RotName3
        RotMem4.Text = RotName4
    End Sub
    ''' <summary>
    ''' Shows the stored degrees, the values the RotMem3 and RotMem4 gotos send the rotator to.
    ''' </summary>
    Private Sub MemDispNum_Click(sender As Object, e As EventArgs) Handles MemDispNum.Click
        RotMem1.Text = RotDeg1
        RotMem2.Text = RotDeg2
        RotMem3.Text = RotDeg3
        RotMem4.Text = RotDeg4
    End Sub
    ''' <summary>
    ''' Writes a header and one row whose columns follow the header order: callsign, setting name,
    ''' microphone, TX pass band, nine equalizer values, nine processor equalizer values, then
    ''' serial, EDSP, firmware and note.
    ''' </summary>
    Private Sub CdpMicExport_Click(sender As Object, e As EventArgs) Handles CdpMicExport.Click
        Dim saveFileDialog1 As New System.Windows.Forms.SaveFileDialog()
        Dim name_file As String = "FT2K_exchange"
        Dim Separator As String = ";"

        saveFileDialog1.Filter = "FT-2000 exchange file (*.csv)|*.csv|all files (*.*)|*.*"
        saveFileDialog1.FilterIndex = 1
        saveFileDialog1.AddExtension = True
        saveFileDialog1.DefaultExt = "csv"
        saveFileDialog1.FileName = name_file
        saveFileDialog1.Title = "Save Mic values"
        saveFileDialog1.RestoreDirectory = True
        ' If the dialog is cancelled nothing is written and no beep plays.
        If saveFileDialog1.ShowDialog = DialogResult.OK Then
            name_file = saveFileDialog1.FileName
            Dim writer As New StreamWriter(name_file)
            Try
                writer.Write("#ZenmeFen 60" & ";Callsign" & ";Setting_name" & ";Microphone" & _
                             ";Menu_085_TXBPF" & _
                             ";Menu_125_EQ1FR" & _
                             ";Menu_126_EQ1LV" & _
                             ";Menu_127_EQ1BW" & _
                             ";Menu_128_EQ2FR" & _
                             ";Menu_129_EQ2LV" & _
                             ";Menu_130_EQ2BW" & _
                             ";Menu_131_EQ3FR" & _
                             ";Menu_132_EQ3LV" & _
                             ";Menu_133_EQ3BW" & _
                             ";Menu_134_PE1FR" & _
                             ";Menu_135_PE1LV" & _
                             ";Menu_136_PE1BW" & _
                             ";Menu_137_PE2FR" & _
                             ";Menu_138_PE2LV" & _
                             ";Menu_139_PE2BW" & _
                             ";Menu_140_PE3FR" & _
                             ";Menu_141_PE3LV" & _
                             ";Menu_142_PE3BW" & _
                             ";serial" & ";Edsp" & ";Firmware" & ";Note")
                writer.Write(vbCrLf)
                writer.Write(FormCallsign.Text & Separator)
                writer.Write(FormSettingName.Text & Separator)
                writer.Write(FormMicrophone.Text & Separator)

                If RtxMemCheck.Checked = True Then
                    ' The CAT constants have to match the connected model before ReadCurrentRtxEq
                    ' runs. A model name not listed keeps whatever constants were last set.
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
                    ' Live values pass through the Display text boxes into Memory row 0, which
                    ' acts as scratch space here. CInt throws on non-numeric text, and the Finally
                    ' still closes the file.
                    ReadCurrentRtxEq()
                    Memory(0, 1) = CInt(DisplayLowFreq.Text)
                    Memory(0, 2) = CInt(DisplayMidFreq.Text)
                    Memory(0, 3) = CInt(DisplayHighFreq.Text)
                    Memory(0, 4) = CInt(DisplayLowGain.Text)
                    Memory(0, 5) = CInt(DisplayMidGain.Text)
                    Memory(0, 6) = CInt(DisplayHighGain.Text)
                    Memory(0, 7) = CInt(DisplayLowQ.Text)
                    Memory(0, 8) = CInt(DisplayMidQ.Text)
                    Memory(0, 9) = CInt(DisplayHighQ.Text)

                    ' The processor equalizer is read through the same Display boxes, so its
                    ' values go into slots 13 to 21, apart from the normal ones in 1 to 9.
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
                    ReadCurrentRtxProcEq()
                    Memory(0, 13) = CInt(DisplayLowFreq.Text)
                    Memory(0, 14) = CInt(DisplayMidFreq.Text)
                    Memory(0, 15) = CInt(DisplayHighFreq.Text)
                    Memory(0, 16) = CInt(DisplayLowGain.Text)
                    Memory(0, 17) = CInt(DisplayMidGain.Text)
                    Memory(0, 18) = CInt(DisplayHighGain.Text)
                    Memory(0, 19) = CInt(DisplayLowQ.Text)
                    Memory(0, 20) = CInt(DisplayMidQ.Text)
                    Memory(0, 21) = CInt(DisplayHighQ.Text)
                    Dim TxBpfMemory As String
                    Dim RtxBPF As String
                    ' The pass band is always read live from the radio, even when the equalizer
                    ' values come from a stored memory.
                    RS232.WriteLine(CatPassBnd)
                    TxBpfMemory = RS232.ReadLine
                    ' The sixth character of the reply is the band digit, and 0 to 5 map to the
                    ' range texts below. With digit 5 the export writes "TTBF" or "3000",
                    ' depending on TTBFcheck.
                    RtxBPF = Mid(TxBpfMemory, 6, 1)
                    Select Case RtxBPF
                        Case 0
                            writer.Write("050-3000" & Separator)
                        Case 1
                            writer.Write("100-2900" & Separator)
                        Case 2
                            writer.Write("200-2800" & Separator)
                        Case 3
                            writer.Write("300-2700" & Separator)
                        Case 4
                            writer.Write("400-2600" & Separator)
                        Case 5
                            If (TTBFcheck.Checked = True) Then
                                writer.Write("TTBF" & Separator)
                            Else
                                writer.Write("3000" & Separator)
                            End If
                    End Select

                    ' The slots are written per band as frequency, level and bandwidth (1, 4, 7
                    ' for EQ1, then 2, 5, 8 and 3, 6, 9), which matches the FR, LV, BW order of
                    ' the header rather than the slot order.
                    writer.Write(Memory(0, 1) & Separator)
                    writer.Write(Memory(0, 4) & Separator)
                    writer.Write(Memory(0, 7) & Separator)
                    writer.Write(Memory(0, 2) & Separator)
                    writer.Write(Memory(0, 5) & Separator)
                    writer.Write(Memory(0, 8) & Separator)
                    writer.Write(Memory(0, 3) & Separator)
                    writer.Write(Memory(0, 6) & Separator)
                    writer.Write(Memory(0, 9) & Separator)

                    writer.Write(Memory(0, 13) & Separator)
                    writer.Write(Memory(0, 16) & Separator)
                    writer.Write(Memory(0, 19) & Separator)
                    writer.Write(Memory(0, 14) & Separator)
                    writer.Write(Memory(0, 17) & Separator)
                    writer.Write(Memory(0, 20) & Separator)
                    writer.Write(Memory(0, 15) & Separator)
                    writer.Write(Memory(0, 18) & Separator)
                    writer.Write(Memory(0, 21) & Separator)
                    writer.Write(FormRtxSn.Text & Separator)
                    writer.Write(FormEdsp.Text & Separator)
                    writer.Write(FormFirmware.Text & Separator)
                    writer.Write(FormNote.Text)
                    writer.Write(vbCrLf)
                Else
                    ' Memory export reads no equalizer from the radio. It writes the row of Memory
                    ' chosen by FormMemory in the same interleaved slot order.
                    Dim TxBpfMemory As String
                    Dim RtxBPF As String
                    RS232.WriteLine(CatPassBnd)
                    TxBpfMemory = RS232.ReadLine
                    RtxBPF = Mid(TxBpfMemory, 6, 1)
                    Select Case RtxBPF
                        Case 0
                            writer.Write("050-3000" & Separator)
                        Case 1
                            writer.Write("100-2900" & Separator)
                        Case 2
                            writer.Write("200-2800" & Separator)
                        Case 3
                            writer.Write("300-2700" & Separator)
                        Case 4
                            writer.Write("400-2600" & Separator)
                        Case 5
                            If (TTBFcheck.Checked = True) Then
                                writer.Write("TTBF" & Separator)
                            Else
                                writer.Write("3000" & Separator)
                            End If
                    End Select
                    writer.Write(Memory((CInt(FormMemory.Value)), 1) & Separator)
                    writer.Write(Memory((CInt(FormMemory.Value)), 4) & Separator)
                    writer.Write(Memory((CInt(FormMemory.Value)), 7) & Separator)
                    writer.Write(Memory((CInt(FormMemory.Value)), 2) & Separator)
                    writer.Write(Memory((CInt(FormMemory.Value)), 5) & Separator)
                    writer.Write(Memory((CInt(FormMemory.Value)), 8) & Separator)
                    writer.Write(Memory((CInt(FormMemory.Value)), 3) & Separator)
                    writer.Write(Memory((CInt(FormMemory.Value)), 6) & Separator)
                    writer.Write(Memory((CInt(FormMemory.Value)), 9) & Separator)
                    writer.Write(Memory((CInt(FormMemory.Value)), 13) & Separator)
                    writer.Write(Memory((CInt(FormMemory.Value)), 16) & Separator)
                    writer.Write(Memory((CInt(FormMemory.Value)), 19) & Separator)
                    writer.Write(Memory((CInt(FormMemory.Value)), 14) & Separator)
                    writer.Write(Memory((CInt(FormMemory.Value)), 17) & Separator)
                    writer.Write(Memory((CInt(FormMemory.Value)), 20) & Separator)
                    writer.Write(Memory((CInt(FormMemory.Value)), 15) & Separator)
                    writer.Write(Memory((CInt(FormMemory.Value)), 18) & Separator)
                    writer.Write(Memory((CInt(FormMemory.Value)), 21) & Separator)
                    writer.Write(FormRtxSn.Text & Separator)
                    writer.Write(FormEdsp.Text & Separator)
                    writer.Write(FormFirmware.Text & Separator)
                    writer.Write(FormNote.Text)
                    writer.Write(vbCrLf)
                End If
            Finally
                ' The file is closed even when a serial read or a conversion throws. The exception
                ' still leaves the handler, so the beep is skipped.
                writer.Close()
            End Try
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        End If
    End Sub

    ''' <summary>
    ''' Takes the default browser from the registry command for HTTP, lowercased and with quotes
    ''' removed, and cuts off arguments after the last ".exe". "C:\B\x.exe" -- "%1" becomes
    ''' c:\b\x.exe -- %1 and then c:\b\x.exe.
    ''' </summary>
    Friend Function GetDefaultBrowser() As String
        Dim browser As String = String.Empty
        Dim key As Microsoft.Win32.RegistryKey = Nothing
        Dim quotes As String = """"
        ' If the key is absent, key is Nothing and GetValue throws. The Finally only closes a key
        ' that was opened, and the exception reaches the caller.
        Try
            ' Read default browser path from Win XP registry key
            key = My.Computer.Registry.ClassesRoot.OpenSubKey("HTTP\shell\open\command", False)
            ' Trim browser path
            browser = key.GetValue(Nothing).ToString.ToLower.Replace(quotes, "")
            If Not browser.EndsWith("exe") Then
                ' Get rid of all command line arguments (anything past .exe")
                browser = browser.Substring(0, browser.LastIndexOf(".exe") + 4)
            End If
        Finally
            If key IsNot Nothing Then
                key.Close()
            End If
        End Try
        Return browser
    End Function

    ''' <summary>
    ''' Starts the browser executable itself with the site as its argument, rather than opening the
    ''' address through the shell.
    ''' </summary>
    Private Sub OpenFT2Kweb_Click(sender As Object, e As EventArgs) Handles OpenFT2Kweb.Click
        Dim objProcess As New Process
        objProcess.StartInfo.FileName = GetDefaultBrowser()
        objProcess.StartInfo.Arguments = "www.radio-users.example"
        objProcess.Start()
    End Sub

    ''' <summary>
    ''' The setting name follows the chosen memory slot through MemoryName, the same index the
    ''' memory export uses.
    ''' </summary>
    Private Sub FormMemory_ValueChanged(sender As Object, e As EventArgs) Handles FormMemory.ValueChanged
        FormSettingName.Text = MemoryName(FormMemory.Value)
    End Sub

    ''' <summary>
    ''' Memory mode: the slot selector is enabled, and the name comes from the slot and is
    ''' read-only.
    ''' </summary>
    Private Sub McMemCheck_CheckedChanged(sender As Object, e As EventArgs) Handles McMemCheck.CheckedChanged
        MemExportLabel.Enabled = True
        FormMemory.Enabled = True
        FormSettingName.ReadOnly = True
        FormSettingName.Text = MemoryName(FormMemory.Value)
    End Sub
    ''' <summary>
    ''' Live mode: the slot selector is off and the name is cleared for the user to type, because
    ''' the row will be read from the radio.
    ''' </summary>
    Private Sub RtxMemCheck_CheckedChanged(sender As Object, e As EventArgs) Handles RtxMemCheck.CheckedChanged
        MemExportLabel.Enabled = False
        FormMemory.Enabled = False
        FormSettingName.ReadOnly = False
        FormSettingName.Text = ""
    End Sub
 
    ''' <summary>
    ''' Clears only the free-text fields. Microphone, EDSP and firmware keep their selections.
    ''' </summary>
    Private Sub ButtonSpecHeaderGroup4_Click(sender As Object, e As EventArgs) Handles ButtonSpecHeaderGroup4.Click
        FormCallsign.Text = ""
        FormRtxSn.Text = ""
        FormSettingName.Text = ""
        FormNote.Text = ""
    End Sub

    ''' <summary>
    ''' Builds the note as one sentence from the current readings, replacing any earlier text.
    ''' </summary>
    Private Sub AutoNote_Click(sender As Object, e As EventArgs) Handles AutoNote.Click
        ReadCurrentRtxMicProc()
        FormNote.Text = ""
        FormNote.Text = FormNote.Text + "At the moment running " + CurrentRtx + ", "
        FormNote.Text = FormNote.Text + "Mic Gain at " + MicLabel.Text + ", "
        FormNote.Text = FormNote.Text + "Proc Level at " + ProcLabel.Text + ", "
        FormNote.Text = FormNote.Text + "Proc button is "
        If (ProcOnOffButton.Checked = True) Then
            FormNote.Text = FormNote.Text + "Enabled, "
        Else
            FormNote.Text = FormNote.Text + "Disabled, "
        End If
        FormNote.Text = FormNote.Text + "Mic source is "
        ' An index outside 0 to 2, such as -1 with nothing checked, adds no source text after "Mic
        ' source is ".
        Select Case MikeCheckSet.CheckedIndex
            Case 0
                FormNote.Text = FormNote.Text + "front connector, "
            Case 1
                FormNote.Text = FormNote.Text + "data connector, "
            Case 2
                FormNote.Text = FormNote.Text + "rear connector, "
        End Select
        FormNote.Text = FormNote.Text + "Working on frequency " + MainVfoDisplay.Text + ", "
        FormNote.Text = FormNote.Text + "Mode is "
        ' Several indices share a label: 2 and 3 give CW, 6 and 7 give RTTY, 8 to 10 give PKT, and
        ' 5 and 11 give FM.
        Select Case RtxModeSet.CheckedIndex
            Case 0
                FormNote.Text = FormNote.Text + "LSB, "
            Case 1
                FormNote.Text = FormNote.Text + "USB, "
            Case 2
                FormNote.Text = FormNote.Text + "CW, "
            Case 3
                FormNote.Text = FormNote.Text + "CW, "
            Case 4
                FormNote.Text = FormNote.Text + "AM, "
            Case 5
                FormNote.Text = FormNote.Text + "FM, "
            Case 6
                FormNote.Text = FormNote.Text + "RTTY, "
            Case 7
                FormNote.Text = FormNote.Text + "RTTY, "
            Case 8
                FormNote.Text = FormNote.Text + "PKT, "
            Case 9
                FormNote.Text = FormNote.Text + "PKT, "
            Case 10
                FormNote.Text = FormNote.Text + "PKT, "
            Case 11
                FormNote.Text = FormNote.Text + "FM, "
        End Select
        ' Now is turned into text in the current culture's date and time format.
        FormNote.Text = FormNote.Text + "at " + Now + " "
        FormNote.Text = FormNote.Text + "with user " + CurUsr + " logged on the computer."
    End Sub

  
    ''' <summary>
    ''' Stores the index and not the text, so a restored value points to the same entry only while
    ''' the list order stays the same.
    ''' </summary>
    Private Sub FormMicrophone_SelectedIndexChanged(sender As Object, e As EventArgs) Handles FormMicrophone.SelectedIndexChanged
        My.Settings.MicrophoneType = FormMicrophone.SelectedIndex
    End Sub

    Private Sub FormFirmware_SelectedIndexChanged(sender As Object, e As EventArgs) Handles FormFirmware.SelectedIndexChanged
        My.Settings.Firmware = FormFirmware.SelectedIndex
    End Sub

    Private Sub FormEdsp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles FormEdsp.SelectedIndexChanged
        My.Settings.Edsp = FormEdsp.SelectedIndex
    End Sub

End Class
