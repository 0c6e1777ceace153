' Handles a group of main-form actions that either talk to the radio over the RS232 serial port or
' drive form controls: mailing an EQ export file, saving and restoring VFO A, writing and opening
' an equalizer report, stepping the frequency with plus/minus buttons, mouse-wheel tuning, editing
' custom band limits and starting the band scan. Radio access is a write-then-read exchange on
' RS232, where each command line is followed by ReadLine and the reply is taken from the next line
' read. Frequency steps pause TimerDial around each change, and TimerRepeat, started on mouse down
' and stopped on mouse up, replays the click of whichever step button has focus. The equalizer
' report fills slot 0 of Memory from the radio before writing all 41 slots to a text file.
#Region "Imports"

Imports ComponentFactory.Krypton.Toolkit
Imports ExtendedDotNET.Controls
Imports System.Drawing.Drawing2D
Imports System.Net.Sockets
Imports System.IO
Imports System.IO.Ports
Imports System.Runtime.InteropServices
Imports System.Configuration
Imports System.Globalization.CultureInfo

#End Region

Partial Public Class MainForm
    Inherits KryptonForm

#Region "Misc"


    ''' <summary>
    ''' The attachment name is built from CurrentRtx and CurUsr under LogPath. For example, "FT 950"
    ''' gives "ZenmeFen FT 950 EQ from &lt;user&gt;.txt", and that file must already exist there.
    ''' </summary>
    Private Sub RunEmailAction()
        Dim attachmentFilePath As String
        Dim attachmentFileName As String
        Dim smailbodymsg As String 'English text
        Dim smailbodymsg2 As String 'Italian text
        Dim endMessage As String
        Dim endMessage2 As String

        attachmentFileName = "ZenmeFen " & CurrentRtx & " EQ from " & CurUsr & ".txt"
        attachmentFilePath = LogPath & attachmentFileName

        Try
            ' The attachment is added before the body is built, and the English text, Italian text
            ' and two closing notes are joined with blank lines into one body passed to
            ' SendMailPopup with a fixed subject.
            Dim Mail As New SendFileTo.MAPI
            Mail.AddAttachment(attachmentFilePath)
            smailbodymsg = "HI ! Attached is the EQ settings from my " & CurrentRtx & ".  The file is named " & attachmentFileName & ".  If you would like to test these settings save the attached file to your pc. Open ZenmeFen and select the Utility tab. Go to Export in the Equalizer to Disk box and export/backup your EQ settings first.  Now click on Import and import the new EQ settings."
            smailbodymsg2 = "Ciao. Allego il file delle impostazioni dell'equalizzatore del mio " & CurrentRtx & ".  Il file si chiama " & attachmentFileName & ".  Se vuoi provarle, estrai l'allegato e salvalo sul tuo computer. Poi apri ZenmeFen e vai nella scheda Utility . Per prima cosa nel riquadro Equalizer to Disk clicca Export per salvare i tuoi setting. Poi clicca su Import e carica i nuovi setting dell'equalizzatore."
            endMessage = "If you do not have RENVOMEX Master Commander, You can download this free BETA utility looking at the following URL : http://www.radio-tools.example/ft2ksoftware.htm "
            endMessage2 = "Se non hai RENVOMEX Master Commander, puoi scaricare questa utility BETA gratuita guardando sul questa URL : http://station-blog.example/ "

            'Send email to recipients
            Mail.SendMailPopup("ZenmeFen equalizer preset", smailbodymsg & vbCrLf & vbCrLf & smailbodymsg2 & vbCrLf & vbCrLf & endMessage & vbCrLf & endMessage2)

        Catch ex As Exception
            ' Any failure while building or showing the mail ends here with a generic message, and
            ' the exception detail is dropped.
            MsgBox("Error handling email send")
        Finally
            ' The attachment is deleted whether or not the mail step succeeded, so a later mail
            ' needs a fresh export file.
            If System.IO.File.Exists(attachmentFilePath) = True Then
                System.IO.File.Delete(attachmentFilePath)
            End If
            EmailThread.Abort()
            EmailThread.Join()
        End Try
    End Sub

    ''' <summary>
    ''' Saves VFO A by sending the FA and MD0 queries and keeping each reply line exactly as read,
    ''' in BackupVFOAfreq and BackupVFOAmode, for RestoreVFOA.
    ''' </summary>
    Public Sub BackupVFOA()
        RS232.WriteLine("FA")
        BackupVFOAfreq = RS232.ReadLine()
        RS232.WriteLine("MD0")
        BackupVFOAmode = RS232.ReadLine()
    End Sub

    ''' <summary>
    ''' Sends the two replies saved by BackupVFOA back as command lines, mode first and then
    ''' frequency. It must follow a BackupVFOA call, otherwise it sends whatever the fields hold.
    ''' </summary>
    Public Sub RestoreVFOA()
        RS232.WriteLine(BackupVFOAmode)
        RS232.WriteLine(BackupVFOAfreq)
    End Sub

    ''' <summary>
    ''' Builds a text report of the mic equalizer and speech processor settings for the live radio
    ''' and memory slots 1 to 40, then opens it with the desktop's default program. Any earlier
    ''' report at the same path is deleted first.
    ''' </summary>
    Private Sub ViewEqSet_Click(sender As Object, e As EventArgs) Handles ViewEqSet.Click
        Dim DspTxWhat As Byte
        Dim FileName As String
        Dim objWriter As StreamWriter
        Dim chiamata3 As System.Diagnostics.Process
        Dim eqmemCache As Byte
        Dim equMenu As Byte
        FileName = "ZenmeFen_ExpEqSet.txt"
        FileName = LogPath & FileName
        If File.Exists(FileName) = True Then
            File.Delete(FileName)
        End If
        ' equMenu is the radio menu number of the first mic equalizer item, and the report labels
        ' 18 consecutive items from it; DspTxWhat is the menu number shown for DSP Tx bandwidth.
        ' For example, "FT 950" gives menus 91 to 108 and 64. Any other CurrentRtx leaves both at
        ' 0.
        Select Case CurrentRtx
            Case "FT 2000"
                equMenu = 123
                DspTxWhat = 83
            Case "FT 2000D"
                equMenu = 123
                DspTxWhat = 83
            Case "FT 2000 PEP"
                equMenu = 125
                DspTxWhat = 85
            Case "FT 2000D PEP"
                equMenu = 125
                DspTxWhat = 85
            Case "FT 9000"
                equMenu = 143
                DspTxWhat = 77
            Case "FT 950"
                equMenu = 91
                DspTxWhat = 64
        End Select
        ' Each model selects its processor constants before ReadCurrentRtxProcEq runs; an unlisted
        ' model calls none of them.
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

        ' The processor values must be copied out now, because the mic equalizer values below are
        ' read from the same Display text boxes after ReadCurrentRtxEq. CInt throws if a box holds
        ' non-numeric text.
        Memory(0, 13) = CInt(DisplayLowFreq.Text)
        Memory(0, 14) = CInt(DisplayMidFreq.Text)
        Memory(0, 15) = CInt(DisplayHighFreq.Text)
        Memory(0, 16) = CInt(DisplayLowGain.Text)
        Memory(0, 17) = CInt(DisplayMidGain.Text)
        Memory(0, 18) = CInt(DisplayHighGain.Text)
        Memory(0, 19) = CInt(DisplayLowQ.Text)
        Memory(0, 20) = CInt(DisplayMidQ.Text)
        Memory(0, 21) = CInt(DisplayHighQ.Text)


        ' Same model switch as above, now choosing the mic equalizer constants used by
        ' ReadCurrentRtxEq.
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

        ReadCurrentRtxEq()

        ' Slot 0 holds the live radio settings: mic equalizer in keys 1 to 9, processor in
        ' 13 to 21.
        Memory(0, 1) = CInt(DisplayLowFreq.Text)
        Memory(0, 2) = CInt(DisplayMidFreq.Text)
        Memory(0, 3) = CInt(DisplayHighFreq.Text)
        Memory(0, 4) = CInt(DisplayLowGain.Text)
        Memory(0, 5) = CInt(DisplayMidGain.Text)
        Memory(0, 6) = CInt(DisplayHighGain.Text)
        Memory(0, 7) = CInt(DisplayLowQ.Text)
        Memory(0, 8) = CInt(DisplayMidQ.Text)
        Memory(0, 9) = CInt(DisplayHighQ.Text)


        ' StreamWriter creates the file anew, and the loop writes 41 sections, slot 0 first. Keys
        ' 10 to 12 of slot 0 (mic level, processor level, DSP bandwidth) are not refreshed above,
        ' so the report shows whatever slot 0 already held for them.
        objWriter = New StreamWriter(FileName)
        For eqmemCache = 0 To 40
            objWriter.Write("--------------------------------------------------------")
            objWriter.Write(vbCrLf)
            objWriter.Write("Equalizer Memory number ")
            objWriter.Write(eqmemCache)
            objWriter.Write(" : ")
            ' Slot 0 takes no MemoryName entry; it is labelled as the live radio setting instead.
            If eqmemCache > 0 Then
                objWriter.Write(MemoryName(eqmemCache))
            Else
                objWriter.Write("*CURRENT IN USE RTX SETTING*")
            End If
            objWriter.Write(vbCrLf)
            objWriter.Write("--------------------------------------------------------")
            objWriter.Write(vbCrLf)
            objWriter.Write("Mic Level                             : ")
            ' Levels are stored as 0 to 255 and shown as a truncated percentage: 128 gives 128 /
            ' 255 * 100 = 50.19, printed as 50 %, and 255 gives 100 %.
            objWriter.Write((Int((Memory(eqmemCache, 10) / 255) * 100) & " %"))
            objWriter.Write(vbCrLf)
            objWriter.Write("Speech Processor Level                : ")
            objWriter.Write((Int((Memory(eqmemCache, 11) / 255) * 100) & " %"))
            objWriter.Write(vbCrLf)
            objWriter.Write("DSP Tx Bandwidth            (menu " & DspTxWhat & ") : ")
            ' Codes 0 to 5 are written as bandwidth labels; any other code writes nothing after
            ' the colon.
            Select Case Memory(eqmemCache, 12)
                Case 0
                    objWriter.Write("1-30")
                Case 1
                    objWriter.Write("1-29")
                Case 2
                    objWriter.Write("2-28")
                Case 3
                    objWriter.Write("3-27")
                Case 4
                    objWriter.Write("4-26")
                Case 5
                    objWriter.Write("3000")
            End Select
            objWriter.Write(vbCrLf)
            ' A frequency of 0 or below is printed as OFF, while gains and bandwidths are printed
            ' as stored. Menu numbers rise by one per line in a fixed order: low freq, gain,
            ' bandwidth, then the same for mid and high.
            objWriter.Write("Mic Equaliz Low freq       (menu " & equMenu & ") : ")
            If Memory(eqmemCache, 1) > 0 Then
                objWriter.Write(Memory(eqmemCache, 1))
            Else
                objWriter.Write("OFF")
            End If
            objWriter.Write(vbCrLf)
            objWriter.Write("Mic Equaliz Low gain       (menu " & equMenu + 1 & ") : ")
            objWriter.Write(Memory(eqmemCache, 4))
            objWriter.Write(vbCrLf)
            objWriter.Write("Mic Equaliz Low bandwidth  (menu " & equMenu + 2 & ") : ")
            objWriter.Write(Memory(eqmemCache, 7))
            objWriter.Write(vbCrLf)
            objWriter.Write("Mic Equaliz Mid freq       (menu " & equMenu + 3 & ") : ")
            If Memory(eqmemCache, 2) > 0 Then
                objWriter.Write(Memory(eqmemCache, 2))
            Else
                objWriter.Write("OFF")
            End If
            objWriter.Write(vbCrLf)
            objWriter.Write("Mic Equaliz Mid gain       (menu " & equMenu + 4 & ") : ")
            objWriter.Write(Memory(eqmemCache, 5))
            objWriter.Write(vbCrLf)
            objWriter.Write("Mic Equaliz Mid bandwidth  (menu " & equMenu + 5 & ") : ")
            objWriter.Write(Memory(eqmemCache, 8))
            objWriter.Write(vbCrLf)
            objWriter.Write("Mic Equaliz High freq      (menu " & equMenu + 6 & ") : ")
            If Memory(eqmemCache, 3) > 0 Then
                objWriter.Write(Memory(eqmemCache, 3))
            Else
                objWriter.Write("OFF")
            End If
            objWriter.Write(vbCrLf)
            objWriter.Write("Mic Equaliz High gain      (menu " & equMenu + 7 & ") : ")
            objWriter.Write(Memory(eqmemCache, 6))
            objWriter.Write(vbCrLf)
            objWriter.Write("Mic Equaliz High bandwidth (menu " & equMenu + 8 & ") : ")
            objWriter.Write(Memory(eqmemCache, 9))
            objWriter.Write(vbCrLf)
            ' The processor section continues the numbering at equMenu + 9 and reads keys 13 to
            ' 21, laid out like keys 1 to 9.
            objWriter.Write("Speech proc Low freq       (menu " & equMenu + 9 & ") : ")
            If Memory(eqmemCache, 13) > 0 Then
                objWriter.Write(Memory(eqmemCache, 13))
            Else
                objWriter.Write("OFF")
            End If
            objWriter.Write(vbCrLf)
            objWriter.Write("Speech proc Low gain       (menu " & equMenu + 10 & ") : ")
            objWriter.Write(Memory(eqmemCache, 16))
            objWriter.Write(vbCrLf)
            objWriter.Write("Speech proc Low bandwidth  (menu " & equMenu + 11 & ") : ")
            objWriter.Write(Memory(eqmemCache, 19))
            objWriter.Write(vbCrLf)
            objWriter.Write("Speech proc Mid freq       (menu " & equMenu + 12 & ") : ")
            If Memory(eqmemCache, 14) > 0 Then
                objWriter.Write(Memory(eqmemCache, 14))
            Else
                objWriter.Write("OFF")
            End If
            objWriter.Write(vbCrLf)
            objWriter.Write("Speech proc Mid gain       (menu " & equMenu + 13 & ") : ")
            objWriter.Write(Memory(eqmemCache, 17))
            objWriter.Write(vbCrLf)
            objWriter.Write("Speech proc Mid bandwidth  (menu " & equMenu + 14 & ") : ")
            objWriter.Write(Memory(eqmemCache, 20))
            objWriter.Write(vbCrLf)
            objWriter.Write("Speech proc High freq      (menu " & equMenu + 15 & ") : ")
            If Memory(eqmemCache, 15) > 0 Then
                objWriter.Write(Memory(eqmemCache, 15))
            Else
                objWriter.Write("OFF")
            End If
            objWriter.Write(vbCrLf)
            objWriter.Write("Speech proc High gain      (menu " & equMenu + 16 & ") : ")
            objWriter.Write(Memory(eqmemCache, 18))
            objWriter.Write(vbCrLf)
            objWriter.Write("Speech proc High bandwidth (menu " & equMenu + 17 & ") : ")
            objWriter.Write(Memory(eqmemCache, 21))
            objWriter.Write(vbCrLf)
            ' Two extra blank lines set the live section apart from the memory slots.
            If eqmemCache = 0 Then
                objWriter.Write(vbCrLf)
                objWriter.Write(vbCrLf)
            End If
        Next
        objWriter.Write("------------------------------------------------------")

        ' The writer is closed before the viewer starts so the whole report is flushed to disk
        ' first.
        objWriter.Close()


        chiamata3 = New System.Diagnostics.Process()
        ' Mono shell-executes only executable files, so the desktop's opener is given the report.
        chiamata3.StartInfo.FileName = "xdg-open"
        ' The full path is quoted so a LogPath containing spaces reaches the opener as one
        ' argument.
        chiamata3.StartInfo.Arguments = """" & Path.GetFullPath(FileName) & """"
        chiamata3.StartInfo.UseShellExecute = True
        chiamata3.Start()
    End Sub

    ''' <summary>
    ''' Each plus/minus handler stops TimerDial, applies one fixed step and restarts the timer,
    ''' which also begins a fresh TimerDial interval. Pair 1 steps by 10,000,000 and each later pair
    ''' by a tenth of the one before, down to 10 for pair 7, per the called method.
    ''' </summary>
    Private Sub PlusButton1_Click(sender As Object, e As EventArgs) Handles PlusButton1.Click
        TimerDial.Enabled = False
        FreqPlus10000000()
        TimerDial.Enabled = True
    End Sub

    Private Sub MinusButton1_Click(sender As Object, e As EventArgs) Handles MinusButton1.Click
        TimerDial.Enabled = False
        FreqMinus10000000()
        TimerDial.Enabled = True
    End Sub

    Private Sub PlusButton2_Click(sender As Object, e As EventArgs) Handles PlusButton2.Click
        TimerDial.Enabled = False
        FreqPlus1000000()
        TimerDial.Enabled = True

    End Sub

    Private Sub MinusButton2_Click(sender As Object, e As EventArgs) Handles MinusButton2.Click
        TimerDial.Enabled = False
        FreqMinus1000000()
        TimerDial.Enabled = True
    End Sub

    Private Sub PlusButton3_Click(sender As Object, e As EventArgs) Handles PlusButton3.Click
        TimerDial.Enabled = False
        FreqPlus100000()
        TimerDial.Enabled = True

    End Sub

    Private Sub MinusButton3_Click(sender As Object, e As EventArgs) Handles MinusButton3.Click
        TimerDial.Enabled = False
        FreqMinus100000()
        TimerDial.Enabled = True
    End Sub
    Private Sub PlusButton4_Click(sender As Object, e As EventArgs) Handles PlusButton4.Click
        TimerDial.Enabled = False
        FreqPlus10000()
        TimerDial.Enabled = True

    End Sub

    Private Sub MinusButton4_Click(sender As Object, e As EventArgs) Handles MinusButton4.Click
        TimerDial.Enabled = False
        FreqMinus10000()
        TimerDial.Enabled = True
    End Sub
    Private Sub PlusButton5_Click(sender As Object, e As EventArgs) Handles PlusButton5.Click
        TimerDial.Enabled = False
        FreqPlus1000()
        TimerDial.Enabled = True

    End Sub

    Private Sub MinusButton5_Click(sender As Object, e As EventArgs) Handles MinusButton5.Click
        TimerDial.Enabled = False
        FreqMinus1000()
        TimerDial.Enabled = True
    End Sub
    Private Sub PlusButton6_Click(sender As Object, e As EventArgs) Handles PlusButton6.Click
        TimerDial.Enabled = False
        FreqPlus100()
        TimerDial.Enabled = True

    End Sub

    Private Sub MinusButton6_Click(sender As Object, e As EventArgs) Handles MinusButton6.Click
        TimerDial.Enabled = False
        FreqMinus100()
        TimerDial.Enabled = True
    End Sub

    Private Sub PlusButton7_Click(sender As Object, e As EventArgs) Handles PlusButton7.Click
        TimerDial.Enabled = False
        FreqPlus10()
        TimerDial.Enabled = True
    End Sub

    Private Sub MinusButton7_Click(sender As Object, e As EventArgs) Handles MinusButton7.Click
        TimerDial.Enabled = False
        FreqMinus10()
        TimerDial.Enabled = True
    End Sub

    ''' <summary>
    ''' Holding any step button turns on TimerRepeat so TimerRepeat_Tick repeats the step; releasing
    ''' the button turns it off.
    ''' </summary>
    Private Sub PlusMinusButton_MouseDown(sender As Object, e As MouseEventArgs) Handles PlusButton1.MouseDown, PlusButton2.MouseDown, PlusButton3.MouseDown, PlusButton4.MouseDown, PlusButton5.MouseDown, PlusButton6.MouseDown, PlusButton7.MouseDown, MinusButton1.MouseDown, MinusButton2.MouseDown, MinusButton3.MouseDown, MinusButton4.MouseDown, MinusButton5.MouseDown, MinusButton6.MouseDown, MinusButton7.MouseDown
        TimerRepeat.Enabled = True
    End Sub

    Private Sub PlusMinusButton_MouseUp(sender As Object, e As MouseEventArgs) Handles PlusButton1.MouseUp, PlusButton2.MouseUp, PlusButton3.MouseUp, PlusButton4.MouseUp, PlusButton5.MouseUp, PlusButton6.MouseUp, PlusButton7.MouseUp, MinusButton1.MouseUp, MinusButton2.MouseUp, MinusButton3.MouseUp, MinusButton4.MouseUp, MinusButton5.MouseUp, MinusButton6.MouseUp, MinusButton7.MouseUp
        TimerRepeat.Enabled = False
    End Sub

    ''' <summary>
    ''' Picks the button to repeat by keyboard focus, not by sender, so it relies on the pressed
    ''' button having taken focus on mouse down. Only one control can have focus, so at most one
    ''' step runs per tick.
    ''' </summary>
    Private Sub TimerRepeat_Tick(sender As Object, e As EventArgs) Handles TimerRepeat.Tick
        If PlusButton1.Focused = True Then
            PlusButton1_Click(Nothing, Nothing)
        End If
        If PlusButton2.Focused = True Then
            PlusButton2_Click(Nothing, Nothing)
        End If
        If PlusButton3.Focused = True Then
            PlusButton3_Click(Nothing, Nothing)
        End If
        If PlusButton4.Focused = True Then
            PlusButton4_Click(Nothing, Nothing)
        End If
        If PlusButton5.Focused = True Then
            PlusButton5_Click(Nothing, Nothing)
        End If
        If PlusButton6.Focused = True Then
            PlusButton6_Click(Nothing, Nothing)
        End If
        If PlusButton7.Focused = True Then
            PlusButton7_Click(Nothing, Nothing)
        End If
        If MinusButton1.Focused = True Then
            MinusButton1_Click(Nothing, Nothing)
        End If
        If MinusButton2.Focused = True Then
            MinusButton2_Click(Nothing, Nothing)
        End If
        If MinusButton3.Focused = True Then
            MinusButton3_Click(Nothing, Nothing)
        End If
        If MinusButton4.Focused = True Then
            MinusButton4_Click(Nothing, Nothing)
        End If
        If MinusButton5.Focused = True Then
            MinusButton5_Click(Nothing, Nothing)
        End If
        If MinusButton6.Focused = True Then
            MinusButton6_Click(Nothing, Nothing)
        End If
        If MinusButton7.Focused = True Then
            MinusButton7_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' ButtonSpecAny1 and 2 move QsyIncDec's selection down or up by one, stopping at the first and
    ''' last item without wrapping; 3 and 4 do the same for Qsy2IncDec. With no selection (index
    ''' -1), a down button does nothing and an up button selects the first item.
    ''' </summary>
    Private Sub ButtonSpecAny1_Click(sender As Object, e As EventArgs) Handles ButtonSpecAny1.Click
        If QsyIncDec.SelectedIndex > 0 Then
            QsyIncDec.SelectedIndex -= 1
        End If
    End Sub

    Private Sub ButtonSpecAny2_Click(sender As Object, e As EventArgs) Handles ButtonSpecAny2.Click
        If QsyIncDec.SelectedIndex < QsyIncDec.Items.Count - 1 Then
            QsyIncDec.SelectedIndex += 1
        End If
    End Sub

    Private Sub ButtonSpecAny3_Click(sender As Object, e As EventArgs) Handles ButtonSpecAny3.Click
        If Qsy2IncDec.SelectedIndex > 0 Then
            Qsy2IncDec.SelectedIndex -= 1
        End If
    End Sub

    Private Sub ButtonSpecAny4_Click(sender As Object, e As EventArgs) Handles ButtonSpecAny4.Click
        If Qsy2IncDec.SelectedIndex < Qsy2IncDec.Items.Count - 1 Then
            Qsy2IncDec.SelectedIndex += 1
        End If

    End Sub
    'Main VFO mouse wheel
    Private Sub TuningTrackBar_MouseWheel(sender As Object, _
    e As MouseEventArgs) Handles TuningTrackBar.MouseWheel

        ' Each wheel event moves one notch whatever the size of e.Delta. Reaching Maximum wraps
        ' this bar to Minimum + 1 and carries one notch into TuneTrackBar, and reaching Minimum
        ' wraps to Maximum - 1 with a borrow, so the end values never stay selected. With Minimum
        ' 0 and Maximum 100, a step from 99 lands on 1 and adds 1 to TuneTrackBar.
        TimerDial.Enabled = False
        If e.Delta > 0 Then
            TuningTrackBar.Value += 1
            If TuningTrackBar.Value = TuningTrackBar.Maximum Then
                TuningTrackBar.Value = TuningTrackBar.Minimum + 1
                TuneTrackBar.Value += 1
            End If
            ' Setting Value in code does not raise Scroll, so the Scroll handler is called
            ' directly to act on the new position.
            TuningTrackBar_Scroll(Nothing, Nothing)
        Else
            TuningTrackBar.Value -= 1
            If TuningTrackBar.Value = TuningTrackBar.Minimum Then
                TuningTrackBar.Value = TuningTrackBar.Maximum - 1
                TuneTrackBar.Value -= 1
            End If
            TuningTrackBar_Scroll(Nothing, Nothing)
        End If
        TimerDial.Enabled = True
    End Sub

    'Sub VFO mouse wheel
    Private Sub TuneTrackBar_MouseWheel(sender As Object, _
    e As MouseEventArgs) Handles TuneTrackBar.MouseWheel

        ' Same one-notch wheel step for TuneTrackBar, with no wrap or carry.
        TimerDial.Enabled = False

        If e.Delta > 0 Then
            TuneTrackBar.Value += 1
            TuneTrackBar_Scroll(Nothing, Nothing)
        Else
            TuneTrackBar.Value -= 1
            TuneTrackBar_Scroll(Nothing, Nothing)
        End If
        TimerDial.Enabled = True
    End Sub

    ''' <summary>
    ''' The kHz start field counts 000 to 999 and wraps: 998 + 1 = 999, then 999 + 1 gives 000. Val
    ''' reads empty or non-numeric text as 0, so such a field becomes 001. The result is zero-padded
    ''' to three digits.
    ''' </summary>
    Private Sub CustBandKhzStartUp_Click(sender As Object, e As EventArgs) Handles CustBandKhzStartUp.Click
        Dim tnewfreq As Integer
        Dim twoanddigit As String
        tnewfreq = Val(Me.CustBandKhzStart.Text)
        tnewfreq += 1
        If tnewfreq = 1000 Then
            tnewfreq = 0
        End If
        twoanddigit = tnewfreq
        Me.CustBandKhzStart.Text = twoanddigit.PadLeft(3, "0")

    End Sub

    ''' <summary>
    ''' Counts down over the same 000 to 999 range, so 000 - 1 = -1 wraps to 999.
    ''' </summary>
    Private Sub CustBandKhzStartDown_Click(sender As Object, e As EventArgs) Handles CustBandKhzStartDown.Click
        Dim tnewfreq As Integer
        Dim twoanddigit As String
        tnewfreq = Val(Me.CustBandKhzStart.Text)
        tnewfreq -= 1
        If tnewfreq = -1 Then
            tnewfreq = 999
        End If
        twoanddigit = tnewfreq
        Me.CustBandKhzStart.Text = twoanddigit.PadLeft(3, "0")

    End Sub

    ''' <summary>
    ''' Same up and down stepping as the start field, applied to CustBandKhzStop.
    ''' </summary>
    Private Sub CustBandKhzStopUp_Click(sender As Object, e As EventArgs) Handles CustBandKhzStopUp.Click
        Dim tnewfreq As Integer
        Dim twoanddigit As String
        tnewfreq = Val(Me.CustBandKhzStop.Text)
        tnewfreq += 1
        If tnewfreq = 1000 Then
            tnewfreq = 0
        End If
        twoanddigit = tnewfreq
        Me.CustBandKhzStop.Text = twoanddigit.PadLeft(3, "0")

    End Sub

    Private Sub CustBandKhzStopDown_Click(sender As Object, e As EventArgs) Handles CustBandKhzStopDown.Click
        Dim tnewfreq As Integer
        Dim twoanddigit As String
        tnewfreq = Val(Me.CustBandKhzStop.Text)
        tnewfreq -= 1
        If tnewfreq = -1 Then
            tnewfreq = 999
        End If
        twoanddigit = tnewfreq
        Me.CustBandKhzStop.Text = twoanddigit.PadLeft(3, "0")
    End Sub

    ''' <summary>
    ''' The MHz field runs from 1 to 54 and wraps at both ends: 54 + 1 gives 01, and 01 - 1 gives
    ''' 54. Values are padded to two digits.
    ''' </summary>
    Private Sub CustBandMhzUp_Click(sender As Object, e As EventArgs) Handles CustBandMhzUp.Click
        Dim twoanddigit As String
        Dim tnewfreq As Integer

        tnewfreq = Val(Me.CustBandMhz.Text)
        tnewfreq += 1
        If tnewfreq = 55 Then
            tnewfreq = 1
        End If
        twoanddigit = tnewfreq
        Me.CustBandMhz.Text = twoanddigit.PadLeft(2, "0")

    End Sub

    Private Sub CustBandMhzDown_Click(sender As Object, e As EventArgs) Handles CustBandMhzDown.Click
        Dim twoanddigit As String
        Dim tnewfreq As Integer

        tnewfreq = Val(Me.CustBandMhz.Text)
        tnewfreq -= 1
        If tnewfreq = 0 Then
            tnewfreq = 54
        End If
        twoanddigit = tnewfreq
        Me.CustBandMhz.Text = twoanddigit.PadLeft(2, "0")
    End Sub

    ''' <summary>
    ''' Queries VFO A with FA and copies three characters from position 5 of the reply; for a reply
    ''' such as FA14250000; that is 250, the digits after the two MHz digits at positions 3 and 4. A
    ''' reply too short for that position yields fewer characters or an empty string rather than an
    ''' error.
    ''' </summary>
    Private Sub CustBandKhzStartGrab_Click(sender As Object, e As EventArgs) Handles CustBandKhzStartGrab.Click
        Dim currentfrequency As String
        Dim allfreq As String
        Dim khz As String

        RS232.WriteLine("FA")
        currentfrequency = RS232.ReadLine()

        allfreq = Mid(currentfrequency, 5, 3)

        khz = allfreq
        CustBandKhzStart.Text = khz
    End Sub

    ''' <summary>
    ''' Same three-character extraction from the FA reply, written into CustBandKhzStop.
    ''' </summary>
    Private Sub CustBandKhzStopGrab_Click(sender As Object, e As EventArgs) Handles CustBandKhzStopGrab.Click
        Dim currentfrequency As String
        Dim allfreq As String
        Dim khz As String

        RS232.WriteLine("FA")
        currentfrequency = RS232.ReadLine()

        allfreq = Mid(currentfrequency, 5, 3)

        khz = allfreq
        CustBandKhzStop.Text = khz
    End Sub

    ''' <summary>
    ''' Takes the two characters at positions 3 and 4 of the FA reply, so FA14250000; gives 14. The
    ''' text is copied unpadded and not range-checked, unlike the up and down buttons.
    ''' </summary>
    Private Sub CustBandMhzGrab_Click(sender As Object, e As EventArgs) Handles CustBandMhzGrab.Click
        Dim currentfrequency As String
        Dim allfreq As String
        Dim mhz As String

        RS232.WriteLine("FA")
        currentfrequency = RS232.ReadLine()

        allfreq = Mid(currentfrequency, 3, 2)

        mhz = allfreq

        CustBandMhz.Text = mhz

    End Sub


    ''' <summary>
    ''' Applies the scan limits first. When ScanB is checked, it compares the two-digit MHz part of
    ''' the VFO A and VFO B replies; a difference only warns, and answering No leaves before any
    ''' control is changed.
    ''' </summary>
    Private Sub BandScopeStartButton_Click(sender As Object, e As EventArgs) Handles BandScopeStartButton.Click
        Dim currentfrequency As String
        Dim allfreq As String
        Dim bandMhz As String
        Dim currentfrequencyvfo0 As String
        Dim allfreqvfo0 As String
        Dim bandMhzvfo0 As String

        SetBandScanLimits()

        If Me.ScanB.Checked = True Then
            RS232.WriteLine("FA")
            currentfrequency = RS232.ReadLine()
            allfreq = Mid(currentfrequency, 3, 2)
            bandMhz = allfreq

            RS232.WriteLine("FB")
            currentfrequencyvfo0 = RS232.ReadLine()
            allfreqvfo0 = Mid(currentfrequencyvfo0, 3, 2)
            bandMhzvfo0 = allfreqvfo0
            If bandMhz <> bandMhzvfo0 Then
                If MsgBox("VFO B is on a different band then VFO A. Are you sure you want to proceed ?", MsgBoxStyle.YesNo, "Warning : signals will be attenuated") = MsgBoxResult.No Then Exit Sub

            End If
        End If


        ' While the background scan runs, the settings boxes, the start button and the form's
        ' control box are disabled, so the scan cannot be changed or restarted and the form cannot
        ' be closed from its title bar; RunWorkerAsync throws if called while the worker is busy.
        ' Focus moves to the graph after the worker starts.
        BandSpeedGroupBox.Enabled = False
        ScanApparenceGroupBox.Enabled = False
        BandRangeGroupBox.Enabled = False
        CustomBandGroupBox.Enabled = False
        RxScanGroupBox.Enabled = False
        MyBase.ControlBox = False
        BandScopeStartButton.Enabled = False
        BandGraphControl.Enabled = True
        BKG_bandscan.RunWorkerAsync()
        BandGraphControl.Focus()
    End Sub

#End Region

End Class
