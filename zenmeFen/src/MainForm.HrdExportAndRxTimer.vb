' Sends radio settings over the serial port RS232 as control moves, polls the radio on a timer,
' and exports the stored equalizer memories to a text file of command definitions.
' SaveTempEqualizer writes the displayed equalizer values into row 0 of Memory. The export reads
' rows 1 to 40 of Memory using the same column layout. Each scroll handler pads its track bar
' value to a fixed width and appends it to a command prefix before writing the line. The export
' depends on the SetCatConstant routines filling the shared Cat prefix fields before each group of
' values is formatted, so the model-specific call must come before that group is built.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Imports System.IO
Imports System.Math
Imports Microsoft.Win32
Imports Microsoft.Office.Interop
Imports System.Drawing.Imaging
Imports Microsoft.Office
Imports System.Environment


Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Holds the displayed three-band settings in row 0 of Memory, in the column layout the export
    ''' uses. Columns 1–9 are filled only when the mic equalizer is engaged, and columns 13–21 only
    ''' when the processor equalizer is engaged. Each block is ordered low/mid/high frequency, then
    ''' low/mid/high gain, then low/mid/high Q. Both blocks read the same display fields, so when
    ''' both are engaged they receive identical values. When neither is engaged, only column 12
    ''' changes.
    ''' </summary>
    Public Sub SaveTempEqualizer()
        If MicEqualizerEngage.Checked = True Then
            Memory(0, 1) = DisplayLowFreq.Text
            Memory(0, 2) = DisplayMidFreq.Text
            Memory(0, 3) = DisplayHighFreq.Text
            Memory(0, 4) = DisplayLowGain.Text
            Memory(0, 5) = DisplayMidGain.Text
            Memory(0, 6) = DisplayHighGain.Text
            Memory(0, 7) = DisplayLowQ.Text
            Memory(0, 8) = DisplayMidQ.Text
            Memory(0, 9) = DisplayHighQ.Text
        End If
        If ProcEqualizerEngage.Checked = True Then
            Memory(0, 13) = DisplayLowFreq.Text
            Memory(0, 14) = DisplayMidFreq.Text
            Memory(0, 15) = DisplayHighFreq.Text
            Memory(0, 16) = DisplayLowGain.Text
            Memory(0, 17) = DisplayMidGain.Text
            Memory(0, 18) = DisplayHighGain.Text
            Memory(0, 19) = DisplayLowQ.Text
            Memory(0, 20) = DisplayMidQ.Text
            Memory(0, 21) = DisplayHighQ.Text
        End If
        ' The pass band is stored whether or not either equalizer is engaged, so column 12 of row
        ' 0 is refreshed on every call.
        Memory(0, 12) = MyPassBand
    End Sub

    ''' <summary>
    ''' Mirrors the RF bar onto its twin bar and label, then sends the new level to the radio.
    ''' </summary>
    Private Sub RfTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RfTrackBar.Scroll
        ' Pads to three digits so the command has a fixed width: a value of 5 becomes "005" and
        ' the line sent is "PC005". PadLeft never truncates, so a value above 999 would produce a
        ' longer field.
        Dim TmpTrackBar As String = RfTrackBar.Value.ToString.PadLeft(totalWidth:=3, paddingChar:="0"c)
        ' The twin bar must accept the same range; setting a TrackBar Value outside its
        ' Minimum..Maximum throws ArgumentOutOfRangeException.
        RfTrackBar2.Value = RfTrackBar.Value
        ' The percentage uses floating division and then Int. For example, a value of 50 with a
        ' Maximum of 200 gives 0.25 * 100 = 25, shown as "25 %". Fractions are dropped, so 1 of 3
        ' shows "33 %".
        RfLabel.Text = Int(RfTrackBar.Value / RfTrackBar.Maximum * 100) & " %"
        RfLabel2.Text = RfLabel.Text
        ' The command is written only after both labels are updated, so a port exception here
        ' leaves the display showing the new value.
        RS232.WriteLine("PC" & TmpTrackBar)
    End Sub

    ''' <summary>
    ''' Switches the noise reduction on or off at the radio and keeps its level bar and caption in
    ''' step with that state.
    ''' </summary>
    Private Sub DnrRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DnrRadioButton.CheckedChanged
        ' Unchecked sends "NR00" and locks the level bar. Checked sends "NR01", unlocks the bar
        ' and appends the bar's current value to the caption.
        If DnrRadioButton.Checked = False Then
            RS232.WriteLine("NR00")
            DnrTrackBar.Enabled = False
            DnrRadioButton.Text = "DNR"
        Else
            RS232.WriteLine("NR01")
            DnrTrackBar.Enabled = True
            DnrRadioButton.Text = "DNR " & DnrTrackBar.Value
        End If
    End Sub

    ''' <summary>
    ''' Sends the noise reduction level each time its bar moves.
    ''' </summary>
    Private Sub DnrTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DnrTrackBar.Scroll
        ' Pads to two digits: a value of 7 becomes "07", so the line sent is "RL007".
        Dim TmpTrackBar As String = DnrTrackBar.Value.ToString.PadLeft(totalWidth:=2, paddingChar:="0"c)
        ' The Enabled test only affects the caption. The level command below is sent in both
        ' branches.
        If DnrTrackBar.Enabled = True Then
            DnrRadioButton.Text = "DNR " & DnrTrackBar.Value
        Else
            DnrRadioButton.Text = "DNR "
        End If
        RS232.WriteLine("RL0" & TmpTrackBar)
    End Sub

    ''' <summary>
    ''' Polls the radio on each tick: it reads and formats the frequency, then reads the meter
    ''' level. It also refreshes the full set of controls on every fourth tick.
    ''' </summary>
    Private Sub TimerRx_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerRx.Tick
        ' Stops the timer while the blocking reads run, so the next interval is counted from the
        ' end of this tick rather than overlapping it.
        TimerRx.Enabled = False
        Try
            RS232.WriteLine("FA")
            ' ReadLine blocks until a full reply arrives or the port's read timeout expires; a
            ' timeout is caught below.
            Dim Tmp As String = RS232.ReadLine
            ' Cuts the reply into three groups by character position. For example, the reply
            ' "FA014250000;" gives Mid$(3,2) = "01", Mid$(5,3) = "425" and Mid$(8,2) = "00", so
            ' the display shows "01.425.00". A shorter reply yields shorter or empty groups rather
            ' than an error.
            MainVfoDisplay2.Text = Mid$(Tmp, 3, 2) & "." & Mid$(Tmp, 5, 3) & "." & Mid$(Tmp, 8, 2)
            MainVfoDisplay2.SelectionAlignment = HorizontalAlignment.Center
            RS232.WriteLine("RM1")
            Tmp = RS232.ReadLine
            ' Val reads the leading number from the three characters starting at position 4. For
            ' example, "RM1123;" gives 123. Text with no leading digits gives 0.
            RxSmeter.Level = CInt(Val(Mid$(Tmp, 4, 3)))

            ' The counter moves 0→1→2→3 on successive ticks. When it reaches 3, the next tick does
            ' the full refresh and resets it to 0, so the expensive reads happen on one tick in
            ' four.
            If CounterUpdateControls >= 3 Then
                ReadCurrentRtxAfGain()
                ReadCurrentRtxRfPower()
                ReadCurrentRtxDnf()
                ReadCurrentRtxDnr()
                ReadCurrentRtxNb()
                ReadCurrentRtxNotch()
                ReadCurrentRtxAgcMode()
                ReadCurrentRtxAgcCurve()
                ReadCurrentRtxAgc()
                ReadCurrentRtxSsbDsp()
                ReadCurrentRtxIf()
                ReadCurrentRtxAmp()
                ReadCurrentRtxAtt()
                ReadCurrentRtxRoof()
                ReadCurrentRtxAntenna()
                ReadCurrentRtxAtu()
                ReadCurrentRtxRfGain()
                ReadCurrentRtxContour()
                ' One model string is excluded from this read; every other model performs it.
                If CurrentRtx <> "FT 950" Then
                    ReadCurrentRtxDspNarFilter()
                End If
                ' IndexOf must be greater than 0, so "2000" has to appear after the start of the
                ' model string; a string beginning with "2000" would not match.
                If CurrentRtx.IndexOf("2000") > 0 Then
                    ReadCurrentRtxVrf()
                End If
                ' The counter is reset only after all the reads succeed. If one throws a timeout
                ' or IO exception, the counter stays at 3 and the full refresh is tried again on
                ' the next tick.
                CounterUpdateControls = 0
            Else
                CounterUpdateControls += 1
            End If
        Catch ex As TimeoutException
        Catch ex As IOException
        Finally
            ' Runs after success and after the swallowed timeout and IO exceptions alike. The
            ' timer restarts only while the form is enabled, so disabling the form stops polling
            ' until something re-enables the timer.
            TimerRx.Enabled = Me.Enabled
        End Try
    End Sub

    ''' <summary>
    ''' Asks for a file name and writes a header, two reset entries and one entry per memory row 1
    ''' to 40. Each entry is a "100" label line, a "101" command line, a "102" description line and
    ''' a "-@-" separator.
    ''' </summary>
    Private Sub HrdButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HrdButton.Click
        ' Hrd "CAT" definitions from ZenmeFen Equalizers into respective Memory Channels
        '----------------------------------------------------------------------------------------------------

        Dim HrdSaveBox As New SaveFileDialog()
        ' Built from the APPDATA environment variable. It only sets where the dialog opens; the
        ' user can still save anywhere.
        Dim Path As String = Environment.GetEnvironmentVariable("APPDATA") & "\Sample Author, N0CALL\Ham Radio Deluxe\"
        ' The suggested name combines the login name with the current model string, so each model
        ' gets its own default file name.
        Dim FileNameFromCN As String = Environment.GetEnvironmentVariable("USERNAME") & " " & CurrentRtx & " Equalizer HRD Cat Defs"
        HrdSaveBox.InitialDirectory = Path
        HrdSaveBox.Filter = "Ham Radio Deluxe CAT Commnads (*.txt)|*.txt|all files (*.*)|*.*"
        HrdSaveBox.FilterIndex = 1
        ' With AddExtension and DefaultExt set, a name typed without an extension gets ".txt"
        ' appended.
        HrdSaveBox.AddExtension = True
        HrdSaveBox.DefaultExt = "txt"
        HrdSaveBox.FileName = FileNameFromCN
        HrdSaveBox.Title = "Convert Equalizer into HRD Cat commands"
        ' RestoreDirectory returns the process current directory to its previous value after the
        ' dialog closes, so later relative paths are unaffected.
        HrdSaveBox.RestoreDirectory = True
        ' Nothing is written on Cancel; control goes straight to the graph redraw at the end.
        If HrdSaveBox.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            FileNameFromCN = HrdSaveBox.FileName
            ' StreamWriter with only a path creates the file or overwrites an existing one. Using
            ' disposes the writer even if a write throws.
            Using objWriter As New System.IO.StreamWriter(FileNameFromCN)
                ' Every line ending is written as an explicit CrLf instead of using WriteLine, so
                ' the file always uses CR LF line endings.
                objWriter.Write("############################################################")
                objWriter.Write(ControlChars.CrLf)
                objWriter.Write("#")
                objWriter.Write(ControlChars.CrLf)
                objWriter.Write("#   ZenmeFen Equalizer to Ham Radio Deluxe")
                objWriter.Write(ControlChars.CrLf)
                objWriter.Write("#")
                objWriter.Write(ControlChars.CrLf)
                objWriter.Write("#   Contents ..: Custom definitions")
                objWriter.Write(ControlChars.CrLf)
                ' Now is converted with the current culture, so the timestamp format depends on
                ' the machine's regional settings.
                objWriter.Write("#   Created ...: " & Now)
                objWriter.Write(ControlChars.CrLf)
                objWriter.Write("#")
                objWriter.Write(ControlChars.CrLf)
                objWriter.Write("############################################################")
                objWriter.Write(ControlChars.CrLf)
                objWriter.Write("#")
                objWriter.Write(ControlChars.CrLf)

                'write Default for mic equalizer
                objWriter.Write("100 RESET MIC EQUALIZER")
                objWriter.Write(ControlChars.CrLf)
                ' The model Select fills the Cat prefix fields used on the next lines. A model
                ' string matching no case leaves those fields holding whatever a previous call
                ' set.
                objWriter.Write("101 ")
                Select Case CurrentRtx
                    Case "FT 9000"
                        SetCatConstantEquFt9000()
                    Case "FT 2000 PEP", "FT 2000D PEP"
                        SetCatConstantEquFt2000PEP()
                    Case "FT 2000", "FT 2000D"
                        SetCatConstantEquFt2000()
                    Case "FT 950"
                        SetCatConstantEquFt950()
                End Select
                ' The reset line writes each frequency prefix followed by "00", comma-separated
                ' with no trailing comma, giving three settings in one line.
                objWriter.Write(CatFreqLow & "00,")
                objWriter.Write(CatFreqMid & "00,")
                objWriter.Write(CatFreqHig & "00")
                objWriter.Write(ControlChars.CrLf)
                objWriter.Write("102 RESET MIC EQUALIZER")
                objWriter.Write(ControlChars.CrLf)
                ' Each entry must end with this separator line.
                objWriter.Write("-@-")
                objWriter.Write(ControlChars.CrLf)

                'write Default for proc equalizer
                objWriter.Write("100 RESET PROC EQUALIZER")
                objWriter.Write(ControlChars.CrLf)
                ' Same reset entry as above, but with the processor constants loaded, so the three
                ' frequency prefixes are the processor ones.
                objWriter.Write("101 ")
                Select Case CurrentRtx
                    Case "FT 9000"
                        SetCatConstantProcFt9000()
                    Case "FT 2000 PEP", "FT 2000D PEP"
                        SetCatConstantProcFt2000PEP()
                    Case "FT 2000", "FT 2000D"
                        SetCatConstantProcFt2000()
                    Case "FT 950"
                        SetCatConstantProcFt950()
                End Select
                objWriter.Write(CatFreqLow & "00,")
                objWriter.Write(CatFreqMid & "00,")
                objWriter.Write(CatFreqHig & "00")
                objWriter.Write(ControlChars.CrLf)
                objWriter.Write("102 RESET PROC EQUALIZER")
                objWriter.Write(ControlChars.CrLf)
                objWriter.Write("-@-")
                objWriter.Write(ControlChars.CrLf)

                ' Only rows 1 to 40 are exported. Row 0, which SaveTempEqualizer fills, is
                ' skipped.
                Dim CountEqu As Byte
                For CountEqu = 1 To 40

                    ' A new 22-slot array (indices 0–21) is declared each pass. Slot 0 is never
                    ' used, slots 1–9 hold mic values, 10–18 processor values, 19 and 20 the
                    ' gains, and 21 the pass band.
                    Dim ArrValueCat(21) As String

                    'prepare mic equalizers stuffs
                    objWriter.Write("100 " & MemoryName(CountEqu))
                    objWriter.Write(ControlChars.CrLf)
                    objWriter.Write("101 ")
                    ' The mic prefixes must be loaded before slots 1–9 are built, because each
                    ' slot concatenates the current prefix field at build time.
                    Select Case CurrentRtx
                        Case "FT 9000"
                            SetCatConstantEquFt9000()
                        Case "FT 2000 PEP", "FT 2000D PEP"
                            SetCatConstantEquFt2000PEP()
                        Case "FT 2000", "FT 2000D"
                            SetCatConstantEquFt2000()
                        Case "FT 950"
                            SetCatConstantEquFt950()
                    End Select

                    ' The stored low frequency is compared as a number and mapped in 100 Hz steps:
                    ' 100→"01" through 700→"07". For example, 300 gives prefix & "03". Any other
                    ' value gives "00".
                    Select Case Memory(CountEqu, 1)
                        Case 100
                            ArrValueCat(1) = CatFreqLow & "01"
                        Case 200
                            ArrValueCat(1) = CatFreqLow & "02"
                        Case 300
                            ArrValueCat(1) = CatFreqLow & "03"
                        Case 400
                            ArrValueCat(1) = CatFreqLow & "04"
                        Case 500
                            ArrValueCat(1) = CatFreqLow & "05"
                        Case 600
                            ArrValueCat(1) = CatFreqLow & "06"
                        Case 700
                            ArrValueCat(1) = CatFreqLow & "07"
                        Case Else
                            ArrValueCat(1) = CatFreqLow & "00"
                    End Select

                    ' Gains run from -10 to +10 with a sign and two digits: 10→"+10", 3→"+03",
                    ' -4→"-04", -10→"-10". A value outside that range matches no case, so the slot
                    ' stays Nothing and writes as nothing before its comma.
                    Select Case Memory(CountEqu, 4)
                        Case 10
                            ArrValueCat(2) = CatGainLow & "+10"
                        Case 0 To 9
                            ArrValueCat(2) = CatGainLow & "+0" & CStr(Memory(CountEqu, 4))
                        Case -9 To -1
                            ArrValueCat(2) = CatGainLow & "-0" & Abs(Val(Memory(CountEqu, 4)))
                        Case -10
                            ArrValueCat(2) = CatGainLow & "-10"
                    End Select

                    ' This test compares the text exactly: "10" stays as is, and anything else
                    ' gets a leading "0". For example, "5" becomes "05". A value already two
                    ' digits long other than "10" would gain a third digit.
                    If Memory(CountEqu, 7) = "10" Then
                        ArrValueCat(3) = CatBndwLow & "10"
                    Else
                        ArrValueCat(3) = CatBndwLow & "0" & Memory(CountEqu, 7)
                    End If

                    ' Slot 0 is cleared and never written; the output loops start at 1.
                    ArrValueCat(0) = ""

                    ' The mid frequency maps in 100 Hz steps from 700→"01" to 1500→"09". Anything
                    ' else gives "00".
                    Select Case Memory(CountEqu, 2)
                        Case 700
                            ArrValueCat(4) = CatFreqMid & "01"
                        Case 800
                            ArrValueCat(4) = CatFreqMid & "02"
                        Case 900
                            ArrValueCat(4) = CatFreqMid & "03"
                        Case 1000
                            ArrValueCat(4) = CatFreqMid & "04"
                        Case 1100
                            ArrValueCat(4) = CatFreqMid & "05"
                        Case 1200
                            ArrValueCat(4) = CatFreqMid & "06"
                        Case 1300
                            ArrValueCat(4) = CatFreqMid & "07"
                        Case 1400
                            ArrValueCat(4) = CatFreqMid & "08"
                        Case 1500
                            ArrValueCat(4) = CatFreqMid & "09"
                        Case Else
                            ArrValueCat(4) = CatFreqMid & "00"
                    End Select
                    Select Case Memory(CountEqu, 5)
                        Case 10
                            ArrValueCat(5) = CatGainMid & "+10"
                        Case 0 To 9
                            ArrValueCat(5) = CatGainMid & "+0" & CStr(Memory(CountEqu, 5))
                        Case -9 To -1
                            ArrValueCat(5) = CatGainMid & "-0" & Abs(Val(Memory(CountEqu, 5)))
                        Case -10
                            ArrValueCat(5) = CatGainMid & "-10"
                    End Select
                    If Memory(CountEqu, 8) = "10" Then
                        ArrValueCat(6) = CatBndwMid & "10"
                    Else
                        ArrValueCat(6) = CatBndwMid & "0" & Memory(CountEqu, 8)
                    End If

                    ' The high frequency code equals (frequency − 1400) / 100. For example,
                    ' 1500→"01" and 3200→"18". Values off that 100 Hz grid, or outside the range,
                    ' give "00".
                    Select Case Memory(CountEqu, 3)
                        Case 1500
                            ArrValueCat(7) = CatFreqHig & "01"
                        Case 1600
                            ArrValueCat(7) = CatFreqHig & "02"
                        Case 1700
                            ArrValueCat(7) = CatFreqHig & "03"
                        Case 1800
                            ArrValueCat(7) = CatFreqHig & "04"
                        Case 1900
                            ArrValueCat(7) = CatFreqHig & "05"
                        Case 2000
                            ArrValueCat(7) = CatFreqHig & "06"
                        Case 2100
                            ArrValueCat(7) = CatFreqHig & "07"
                        Case 2200
                            ArrValueCat(7) = CatFreqHig & "08"
                        Case 2300
                            ArrValueCat(7) = CatFreqHig & "09"
                        Case 2400
                            ArrValueCat(7) = CatFreqHig & "10"
                        Case 2500
                            ArrValueCat(7) = CatFreqHig & "11"
                        Case 2600
                            ArrValueCat(7) = CatFreqHig & "12"
                        Case 2700
                            ArrValueCat(7) = CatFreqHig & "13"
                        Case 2800
                            ArrValueCat(7) = CatFreqHig & "14"
                        Case 2900
                            ArrValueCat(7) = CatFreqHig & "15"
                        Case 3000
                            ArrValueCat(7) = CatFreqHig & "16"
                        Case 3100
                            ArrValueCat(7) = CatFreqHig & "17"
                        Case 3200
                            ArrValueCat(7) = CatFreqHig & "18"
                        Case Else
                            ArrValueCat(7) = CatFreqHig & "00"
                    End Select
                    Select Case Memory(CountEqu, 6)
                        Case 10
                            ArrValueCat(8) = CatGainHig & "+10"
                        Case 0 To 9
                            ArrValueCat(8) = CatGainHig & "+0" & CStr(Memory(CountEqu, 6))
                        Case -9 To -1
                            ArrValueCat(8) = CatGainHig & "-0" & Abs(Val(Memory(CountEqu, 6)))
                        Case -10
                            ArrValueCat(8) = CatGainHig & "-10"
                    End Select
                    If Memory(CountEqu, 9) = "10" Then
                        ArrValueCat(9) = CatBndwHig & "10"
                    Else
                        ArrValueCat(9) = CatBndwHig & "0" & Memory(CountEqu, 9)
                    End If

                    'prepare proc order equalizers stuffs
                    Select Case CurrentRtx
                        Case "FT 9000"
                            SetCatConstantProcFt9000()
                        Case "FT 2000 PEP", "FT 2000D PEP"
                            SetCatConstantProcFt2000PEP()
                        Case "FT 2000", "FT 2000D"
                            SetCatConstantProcFt2000()
                        Case "FT 950"
                            SetCatConstantProcFt950()
                    End Select

                    ' The processor prefixes are now loaded, so slots 10–18 repeat the mic
                    ' mappings using Memory columns 13–21 and the processor prefix fields.
                    Select Case Memory(CountEqu, 13)
                        Case 100
                            ArrValueCat(10) = CatFreqLow & "01"
                        Case 200
                            ArrValueCat(10) = CatFreqLow & "02"
                        Case 300
                            ArrValueCat(10) = CatFreqLow & "03"
                        Case 400
                            ArrValueCat(10) = CatFreqLow & "04"
                        Case 500
                            ArrValueCat(10) = CatFreqLow & "05"
                        Case 600
                            ArrValueCat(10) = CatFreqLow & "06"
                        Case 700
                            ArrValueCat(10) = CatFreqLow & "07"
                        Case Else
                            ArrValueCat(10) = CatFreqLow & "00"
                    End Select

                    ' Same signed two-digit gain format as slot 2, using column 16.
                    Select Case Memory(CountEqu, 16)
                        Case 10
                            ArrValueCat(11) = CatGainLow & "+10"
                        Case 0 To 9
                            ArrValueCat(11) = CatGainLow & "+0" & CStr(Memory(CountEqu, 16))
                        Case -9 To -1
                            ArrValueCat(11) = CatGainLow & "-0" & Abs(Val(Memory(CountEqu, 16)))
                        Case -10
                            ArrValueCat(11) = CatGainLow & "-10"
                    End Select

                    ' Same "10" versus leading-zero rule as slot 3, using column 19.
                    If Memory(CountEqu, 19) = "10" Then
                        ArrValueCat(12) = CatBndwLow & "10"
                    Else
                        ArrValueCat(12) = CatBndwLow & "0" & Memory(CountEqu, 19)
                    End If

                    ' Same 700–1500 Hz mid-frequency mapping as slot 4, using column 14.
                    Select Case Memory(CountEqu, 14)
                        Case 700
                            ArrValueCat(13) = CatFreqMid & "01"
                        Case 800
                            ArrValueCat(13) = CatFreqMid & "02"
                        Case 900
                            ArrValueCat(13) = CatFreqMid & "03"
                        Case 1000
                            ArrValueCat(13) = CatFreqMid & "04"
                        Case 1100
                            ArrValueCat(13) = CatFreqMid & "05"
                        Case 1200
                            ArrValueCat(13) = CatFreqMid & "06"
                        Case 1300
                            ArrValueCat(13) = CatFreqMid & "07"
                        Case 1400
                            ArrValueCat(13) = CatFreqMid & "08"
                        Case 1500
                            ArrValueCat(13) = CatFreqMid & "09"
                        Case Else
                            ArrValueCat(13) = CatFreqMid & "00"
                    End Select

                    ' Same signed gain format, using column 17.
                    Select Case Memory(CountEqu, 17)
                        Case 10
                            ArrValueCat(14) = CatGainMid & "+10"
                        Case 0 To 9
                            ArrValueCat(14) = CatGainMid & "+0" & CStr(Memory(CountEqu, 17))
                        Case -9 To -1
                            ArrValueCat(14) = CatGainMid & "-0" & Abs(Val(Memory(CountEqu, 17)))
                        Case -10
                            ArrValueCat(14) = CatGainMid & "-10"
                    End Select


                    ' Same bandwidth padding rule, using column 20.
                    If Memory(CountEqu, 20) = "10" Then
                        ArrValueCat(15) = CatBndwMid & "10"
                    Else
                        ArrValueCat(15) = CatBndwMid & "0" & Memory(CountEqu, 20)
                    End If

                    ' Same 1500–3200 Hz high-frequency mapping as slot 7, using column 15.
                    Select Case Memory(CountEqu, 15)
                        Case 1500
                            ArrValueCat(16) = CatFreqHig & "01"
                        Case 1600
                            ArrValueCat(16) = CatFreqHig & "02"
                        Case 1700
                            ArrValueCat(16) = CatFreqHig & "03"
                        Case 1800
                            ArrValueCat(16) = CatFreqHig & "04"
                        Case 1900
                            ArrValueCat(16) = CatFreqHig & "05"
                        Case 2000
                            ArrValueCat(16) = CatFreqHig & "06"
                        Case 2100
                            ArrValueCat(16) = CatFreqHig & "07"
                        Case 2200
                            ArrValueCat(16) = CatFreqHig & "08"
                        Case 2300
                            ArrValueCat(16) = CatFreqHig & "09"
                        Case 2400
                            ArrValueCat(16) = CatFreqHig & "10"
                        Case 2500
                            ArrValueCat(16) = CatFreqHig & "11"
                        Case 2600
                            ArrValueCat(16) = CatFreqHig & "12"
                        Case 2700
                            ArrValueCat(16) = CatFreqHig & "13"
                        Case 2800
                            ArrValueCat(16) = CatFreqHig & "14"
                        Case 2900
                            ArrValueCat(16) = CatFreqHig & "15"
                        Case 3000
                            ArrValueCat(16) = CatFreqHig & "16"
                        Case 3100
                            ArrValueCat(16) = CatFreqHig & "17"
                        Case 3200
                            ArrValueCat(16) = CatFreqHig & "18"
                        Case Else
                            ArrValueCat(16) = CatFreqHig & "00"
                    End Select


                    ' Same signed gain format, using column 18.
                    Select Case Memory(CountEqu, 18)
                        Case 10
                            ArrValueCat(17) = CatGainHig & "+10"
                        Case 0 To 9
                            ArrValueCat(17) = CatGainHig & "+0" & CStr(Memory(CountEqu, 18))
                        Case -9 To -1
                            ArrValueCat(17) = CatGainHig & "-0" & Abs(Val(Memory(CountEqu, 18)))
                        Case -10
                            ArrValueCat(17) = CatGainHig & "-10"
                    End Select


                    ' Same bandwidth padding rule, using column 21.
                    If Memory(CountEqu, 21) = "10" Then
                        ArrValueCat(18) = CatBndwHig & "10"
                    Else
                        ArrValueCat(18) = CatBndwHig & "0" & Memory(CountEqu, 21)
                    End If

                    'prepare MicGain and ProcGain
                    Dim MicGain As String = Memory(CountEqu, 10)
                    ' Pads the mic gain to three digits: "7" becomes "007", "45" becomes "045",
                    ' and "120" stays "120", giving "MG120". Empty text has a Val of 0, so it
                    ' becomes "00".
                    If Val(MicGain) < 10 Then MicGain = "00" & MicGain
                    If (Val(MicGain) >= 10) And (Val(MicGain) < 100) Then MicGain = "0" & MicGain
                    ArrValueCat(19) = "MG" & MicGain
                    Dim ProcGain As String = Memory(CountEqu, 11)
                    ' The processor gain uses the same three-digit padding as the mic gain, behind
                    ' the "PL" prefix.
                    If Val(ProcGain) < 10 Then ProcGain = "00" & ProcGain
                    If (Val(ProcGain) >= 10) And (Val(ProcGain) < 100) Then ProcGain = "0" & ProcGain
                    ArrValueCat(20) = "PL" & ProcGain

                    'prepare PassBand
                    ArrValueCat(21) = CatPassBnd & Memory(CountEqu, 12)

                    'write Equalizers settings
                    objWriter.Write("# -- MIC EQ --,")
                    Dim CountEcho As Byte
                    ' Each mic slot is followed by a comma. The "#-- ... --," marker tokens sit
                    ' between the groups on the same "101" line.
                    For CountEcho = 1 To 9
                        objWriter.Write(ArrValueCat(CountEcho))
                        objWriter.Write(",")
                    Next

                    'write mic gain
                    objWriter.Write("#-- MIC GAIN --,")
                    objWriter.Write(ArrValueCat(19))
                    objWriter.Write(",")

                    ' write proc order equalizer
                    objWriter.Write("#-- PROC EQ --,")
                    ' Processor slots 10–18 follow the mic gain, each followed by a comma.
                    For CountEcho = 10 To 18
                        objWriter.Write(ArrValueCat(CountEcho))
                        objWriter.Write(",")
                    Next

                    ' write proc gain
                    objWriter.Write("#-- PROC GAIN --,")
                    objWriter.Write(ArrValueCat(20))
                    objWriter.Write(",")

                    objWriter.Write("#-- DSP TX --,")
                    ' The pass band is written as stored, with no padding. It is the last value on
                    ' the line, so a line break follows instead of a comma.
                    objWriter.Write(ArrValueCat(21))
                    objWriter.Write(ControlChars.CrLf)
                    ' The description line repeats the memory name and adds the row number, for
                    ' example "from ZenmeFen memory 12".
                    objWriter.Write("102 " & MemoryName(CountEqu) & " from ZenmeFen memory " & CountEqu)
                    objWriter.Write(ControlChars.CrLf)
                    objWriter.Write("-@-")
                    objWriter.Write(ControlChars.CrLf)

                Next CountEqu

                ' Footer; the final rule line is written without a trailing line break.
                objWriter.Write("#")
                objWriter.Write(ControlChars.CrLf)
                objWriter.Write("############################################################")

                objWriter.Close()
            End Using
            ' The beep is played only after the whole file has been written without an exception.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        End If

        ' This call runs on both the OK and the Cancel paths.
        PlotMyGraph()
    End Sub

    ''' <summary>
    ''' Sends the notch position and shows it in hertz.
    ''' </summary>
    Private Sub NotchTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotchTrackBar.Scroll
        ' Pads to three digits: a value of 25 becomes "025", so the line sent is "BP01025".
        Dim TmpTrackBar As String = NotchTrackBar.Value.ToString.PadLeft(totalWidth:=3, paddingChar:="0"c)
        RS232.WriteLine("BP01" & TmpTrackBar)
        ' With Option Strict Off, the padded text is converted to a number before multiplying, so
        ' "025" × 10 shows "250 Hz".
        NotchFreqLabel.Text = (TmpTrackBar * 10) & " Hz"
    End Sub

	''' <summary>
	''' Sends the AF gain and shows it as a percentage of the bar's maximum.
	''' </summary>
	Private Sub AfTrackBar3_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AfTrackBar3.Scroll
		' Same three-digit padding as the RF bar: a value of 40 gives the line "AG1040".
		Dim TmpTrackBar As String = AfTrackBar3.Value.ToString.PadLeft(totalWidth:=3, paddingChar:="0"c)
		RS232.WriteLine("AG1" & TmpTrackBar)
		' Same truncated percentage as the RF label. For example, 128 of 255 gives 50.19…, shown
		' as "50 %".
		AfLabel3.Text = Int(AfTrackBar3.Value / AfTrackBar3.Maximum * 100) & " %"
	End Sub


End Class
