' Builds three-band equalizer settings as CAT text commands and writes them to the radio over the
' RS232 serial port. SendArrayToRtx reads the values saved in row 0 of Memory, and SendToRtx reads
' the values shown in the display controls. Both use the same tables: frequency becomes a
' two-digit step index, gain becomes a sign plus two digits, and bandwidth becomes two digits.
' Both then send nine commands with short pauses, followed by the passband command. The command
' prefixes are shared fields loaded by the SetCatConstant routines for the model in CurrentRtx.
' SendArrayToRtx may switch these prefixes for one send and switch them back afterwards, while
' SendToRtx uses whatever prefixes are loaded.
Option Explicit On

Imports System
Imports System.Windows.Forms
Imports System.Threading
Imports System.IO.Ports
Imports Microsoft.Office.Interop

Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Private Const MYKEYID10 As Integer = 10
    Private Const MYKEYID12 As Integer = 12

    'Equalizer Layout
    ''' <summary>
    ''' Each command is one of these prefixes followed by a two-digit code, and the SetCatConstant
    ''' routines set the prefixes per model and equalizer type.
    ''' </summary>
    Private CatFreqLow, CatFreqMid, CatFreqHig As String
    Private CatGainLow, CatGainMid, CatGainHig As String
    Private CatBndwLow, CatBndwMid, CatBndwHig As String
    ''' <summary>
    ''' Prefix of the passband command; the sends append the decimal digits of MyPassBand to it, so
    ''' a value of 3 goes out as the prefix followed by "3".
    ''' </summary>
    Private CatPassBnd As String
    ''' <summary>
    ''' Radio model name, matched as exact text such as "FT 950" or "FT 2000D PEP", to pick which
    ''' SetCatConstant routine loads the prefixes; a name outside those cases leaves the prefixes as
    ''' they are.
    ''' </summary>
    Private CurrentRtx As String
    ''' <summary>
    ''' Passband value sent after every equalizer send. For the FT 950 a 5 is overwritten with 0 in
    ''' this field itself, so it stays 0 for later sends too.
    ''' </summary>
    Private MyPassBand As Byte

    ''' <summary>
    ''' Sends the stored Mic or Proc settings from row 0 of Memory. Columns ColumnOffset+1 to ColumnOffset+3 hold the
    ''' low, mid and high frequency, ColumnOffset+4 to ColumnOffset+6 the gain, and ColumnOffset+7 to ColumnOffset+9 the bandwidth. ColumnOffset
    ''' is 0 for Mic and 12 for Proc, so any other type sends the Mic columns without changing the
    ''' prefixes.
    ''' </summary>
    Private Sub SendArrayToRtx(ByVal type As String)
        Dim ColumnOffset As Byte
        Dim It As Byte
        Dim EqToSend() As String
        ' These flags record that the prefixes were switched for this send, so the other set can
        ' be loaded back once the commands are written.
        Dim ToggleMicEnable As Boolean = False
        Dim ToggleProcEnable As Boolean = False

        ' SET THE CAT CONSTANT PARAMETERS FOR SELECTED EQ TYPE
        If type = "Mic" Then
            ColumnOffset = 0
            ' The shared prefixes are switched to the Equ set only when the Proc engage box is
            ' checked, and the Proc set is then flagged for reloading at the end; with the box
            ' clear, the prefixes already loaded are used unchanged.
            If (ProcEqualizerEngage.Checked) Then
                Select Case CurrentRtx
                    Case "FT 2000 PEP", "FT 2000D PEP" : SetCatConstantEquFt2000PEP()
                    Case "FT 2000", "FT 2000D" : SetCatConstantEquFt2000()
                    Case "FT 950" : SetCatConstantEquFt950()
                    Case "FT 9000" : SetCatConstantEquFt9000()
                End Select

                ToggleProcEnable = True
            End If
        End If
        If type = "Proc" Then
            ColumnOffset = 12
            ' Same swap in the other direction: with the Mic engage box checked, the Proc prefixes
            ' are loaded for this send and the Equ set is reloaded afterwards.
            If (MicEqualizerEngage.Checked) Then
                Select Case CurrentRtx
                    Case "FT 2000 PEP", "FT 2000D PEP" : SetCatConstantProcFt2000PEP()
                    Case "FT 2000", "FT 2000D" : SetCatConstantProcFt2000()
                    Case "FT 950" : SetCatConstantProcFt950()
                    Case "FT 9000" : SetCatConstantProcFt9000()
                End Select

                ToggleMicEnable = True
            End If
        End If

        ' Slot 0 is scratch space holding each gain text in turn; slots 1 to 9 hold the nine
        ' commands in send order, three per band as frequency, gain, bandwidth.
        ReDim EqToSend(9)
        EqToSend(0) = ""

        ' Low frequency becomes a step index in steps of 100, from 100 as 01 to 700 as 07, so 300
        ' sends the prefix followed by "03"; any other value sends 00.
        Select Case Memory(0, ColumnOffset + 1)
            Case 100 : EqToSend(1) = CatFreqLow + "01"
            Case 200 : EqToSend(1) = CatFreqLow + "02"
            Case 300 : EqToSend(1) = CatFreqLow + "03"
            Case 400 : EqToSend(1) = CatFreqLow + "04"
            Case 500 : EqToSend(1) = CatFreqLow + "05"
            Case 600 : EqToSend(1) = CatFreqLow + "06"
            Case 700 : EqToSend(1) = CatFreqLow + "07"
            Case Else : EqToSend(1) = CatFreqLow + "00"
        End Select

        EqToSend(0) = Memory(0, ColumnOffset + 4)

        ' Gain is a sign plus two digits: 10 becomes +10, 7 becomes +07 by putting +0 before the
        ' stored text, -4 becomes -04 from its absolute value, -15 is sent as stored, and values
        ' outside -20 to 10 send +00.
        Select Case Val(EqToSend(0))
            Case 10 : EqToSend(2) = CatGainLow + "+10"
            Case 0 To 9 : EqToSend(2) = CatGainLow + "+0" + EqToSend(0)
            Case -1, -2, -3, -4, -5, -6, -7, -8, -9 : EqToSend(2) = CatGainLow + "-0" + CStr(Math.Abs(Val(EqToSend(0))))
            Case -10, -11, -12, -13, -14, -15, -16, -17, -18, -19, -20 : EqToSend(2) = CatGainLow + EqToSend(0)
            Case Else : EqToSend(2) = CatGainLow + "+00"
        End Select


        ' Bandwidth is padded to two digits: 10 goes out as 10 and any other value gets a leading
        ' zero, so 3 becomes 03; the padding assumes every value other than 10 is a single digit.
        If Memory(0, ColumnOffset + 7) = "10" Then
            EqToSend(3) = CatBndwLow + "10" 'W
        Else
            EqToSend(3) = CatBndwLow + "0" & Memory(0, ColumnOffset + 7) 'W
        End If

        EqToSend(0) = ""

        ' Mid frequency steps from 700 as 01 to 1500 as 09, so 1000 sends 04; 700 and 1500 also
        ' appear in the low and high tables, where they map to other codes.
        Select Case Memory(0, ColumnOffset + 2)
            Case 700 : EqToSend(4) = CatFreqMid + "01"
            Case 800 : EqToSend(4) = CatFreqMid + "02"
            Case 900 : EqToSend(4) = CatFreqMid + "03"
            Case 1000 : EqToSend(4) = CatFreqMid + "04"
            Case 1100 : EqToSend(4) = CatFreqMid + "05"
            Case 1200 : EqToSend(4) = CatFreqMid + "06"
            Case 1300 : EqToSend(4) = CatFreqMid + "07"
            Case 1400 : EqToSend(4) = CatFreqMid + "08"
            Case 1500 : EqToSend(4) = CatFreqMid + "09"
            Case Else : EqToSend(4) = CatFreqMid + "00"
        End Select

        EqToSend(0) = Memory(0, ColumnOffset + 5)

        ' Same gain encoding as the low band, stored in slot 5.
        Select Case Val(EqToSend(0))
            Case 10 : EqToSend(5) = CatGainMid + "+10"
            Case 0 To 9 : EqToSend(5) = CatGainMid + "+0" + EqToSend(0)
            Case -1, -2, -3, -4, -5, -6, -7, -8, -9 : EqToSend(5) = CatGainMid + "-0" + CStr(Math.Abs(Val(EqToSend(0))))
            Case -10, -11, -12, -13, -14, -15, -16, -17, -18, -19, -20 : EqToSend(5) = CatGainMid + EqToSend(0)
            Case Else : EqToSend(5) = CatGainMid + "+00"
        End Select


        If Memory(0, ColumnOffset + 8) = "10" Then
            EqToSend(6) = CatBndwMid + "10" 'W
        Else
            EqToSend(6) = CatBndwMid + "0" & Memory(0, ColumnOffset + 8) 'W
        End If

        EqToSend(0) = ""

        ' High frequency steps from 1500 as 01 to 3200 as 18, each 100 adding one, so 2400 sends
        ' 10.
        Select Case Memory(0, ColumnOffset + 3)
            Case 1500 : EqToSend(7) = CatFreqHig + "01"
            Case 1600 : EqToSend(7) = CatFreqHig + "02"
            Case 1700 : EqToSend(7) = CatFreqHig + "03"
            Case 1800 : EqToSend(7) = CatFreqHig + "04"
            Case 1900 : EqToSend(7) = CatFreqHig + "05"
            Case 2000 : EqToSend(7) = CatFreqHig + "06"
            Case 2100 : EqToSend(7) = CatFreqHig + "07"
            Case 2200 : EqToSend(7) = CatFreqHig + "08"
            Case 2300 : EqToSend(7) = CatFreqHig + "09"
            Case 2400 : EqToSend(7) = CatFreqHig + "10"
            Case 2500 : EqToSend(7) = CatFreqHig + "11"
            Case 2600 : EqToSend(7) = CatFreqHig + "12"
            Case 2700 : EqToSend(7) = CatFreqHig + "13"
            Case 2800 : EqToSend(7) = CatFreqHig + "14"
            Case 2900 : EqToSend(7) = CatFreqHig + "15"
            Case 3000 : EqToSend(7) = CatFreqHig + "16"
            Case 3100 : EqToSend(7) = CatFreqHig + "17"
            Case 3200 : EqToSend(7) = CatFreqHig + "18"
            Case Else : EqToSend(7) = CatFreqHig + "00"
        End Select
        EqToSend(0) = Memory(0, ColumnOffset + 6)

        Select Case Val(EqToSend(0))
            Case 10 : EqToSend(8) = CatGainHig + "+10"
            Case 0 To 9 : EqToSend(8) = CatGainHig + "+0" + EqToSend(0)
            Case -1, -2, -3, -4, -5, -6, -7, -8, -9 : EqToSend(8) = CatGainHig + "-0" + CStr(Math.Abs(Val(EqToSend(0))))
            Case -10, -11, -12, -13, -14, -15, -16, -17, -18, -19, -20 : EqToSend(8) = CatGainHig + EqToSend(0)
            Case Else : EqToSend(8) = CatGainHig + "+00" 'W
        End Select


        If Memory(0, ColumnOffset + 9) = "10" Then
            EqToSend(9) = CatBndwHig + "10" 'W
        Else
            EqToSend(9) = CatBndwHig + "0" & Memory(0, ColumnOffset + 9) 'W
        End If

        ' The nine commands go out in order low, mid, high, each band as frequency, gain,
        ' bandwidth, with a 5 ms pause after each write.
        For It = 1 To 9
            RS232.WriteLine(EqToSend(It))
            Thread.Sleep(5)
        Next

        'Force 2. esm wide on contour Xeq
        If (CurrentRtx = "FT 950") And (MyPassBand = 5) Then MyPassBand = 0
        ' The passband command always follows the nine band commands and uses the value left in
        ' MyPassBand after the FT 950 check.
        RS232.WriteLine(CatPassBnd & MyPassBand)

        ' Reloads the prefix set that was replaced at the start, so SendToRtx and later calls see
        ' the same prefixes as before this call. ToggleMicEnable can only be set by a Proc send,
        ' and ToggleProcEnable only by a Mic send.
        If ToggleMicEnable Then
            Select Case CurrentRtx
                Case "FT 2000 PEP", "FT 2000D PEP" : SetCatConstantEquFt2000PEP()
                Case "FT 2000", "FT 2000D" : SetCatConstantEquFt2000()
                Case "FT 950" : SetCatConstantEquFt950()
                Case "FT 9000" : SetCatConstantEquFt9000()
            End Select
        End If

        If ToggleProcEnable Then
            Select Case CurrentRtx
                Case "FT 2000 PEP", "FT 2000D PEP" : SetCatConstantProcFt2000PEP()
                Case "FT 2000", "FT 2000D" : SetCatConstantProcFt2000()
                Case "FT 950" : SetCatConstantProcFt950()
                Case "FT 9000" : SetCatConstantProcFt9000()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Encodes the values currently shown in the display controls with the same tables as
    ''' SendArrayToRtx and sends them with the prefixes already loaded, with no swap and a 4 ms
    ''' pause between writes.
    ''' </summary>
    Private Sub SendToRtx()
        Dim It As Byte
        Dim EqToSend(9) As String

        EqToSend(0) = ""

        ' The control text is compared against numeric cases, so the text "300" matches 300 and
        ' sends 03.
        Select Case DisplayLowFreq.Text
            Case 100 : EqToSend(1) = CatFreqLow + "01"
            Case 200 : EqToSend(1) = CatFreqLow + "02"
            Case 300 : EqToSend(1) = CatFreqLow + "03"
            Case 400 : EqToSend(1) = CatFreqLow + "04"
            Case 500 : EqToSend(1) = CatFreqLow + "05"
            Case 600 : EqToSend(1) = CatFreqLow + "06"
            Case 700 : EqToSend(1) = CatFreqLow + "07"
            Case Else : EqToSend(1) = CatFreqLow + "00"
        End Select


        EqToSend(0) = DisplayLowGain.Text

        Select Case Val(EqToSend(0))
            Case 10 : EqToSend(2) = CatGainLow + "+10"
            ' The +0 is joined to the raw control text, so that text must be a single digit, as in
            ' "7" giving +07.
            Case 0 To 9 : EqToSend(2) = CatGainLow + "+0" + EqToSend(0)
            Case -1, -2, -3, -4, -5, -6, -7, -8, -9 : EqToSend(2) = CatGainLow + "-0" + CStr(Math.Abs(Val(EqToSend(0))))
            Case -10, -11, -12, -13, -14, -15, -16, -17, -18, -19, -20 : EqToSend(2) = CatGainLow + EqToSend(0)
            Case Else : EqToSend(2) = CatGainLow + "+00"
        End Select


        If DisplayLowQ.Text = "10" Then
            EqToSend(3) = CatBndwLow + "10" 'W
        Else
            ' The leading zero is joined to the raw control text, so "4" becomes 04.
            EqToSend(3) = CatBndwLow + "0" + DisplayLowQ.Text 'W
        End If

        EqToSend(0) = ""

        Select Case DisplayMidFreq.Text
            Case 700 : EqToSend(4) = CatFreqMid + "01"
            Case 800 : EqToSend(4) = CatFreqMid + "02"
            Case 900 : EqToSend(4) = CatFreqMid + "03"
            Case 1000 : EqToSend(4) = CatFreqMid + "04"
            Case 1100 : EqToSend(4) = CatFreqMid + "05"
            Case 1200 : EqToSend(4) = CatFreqMid + "06"
            Case 1300 : EqToSend(4) = CatFreqMid + "07"
            Case 1400 : EqToSend(4) = CatFreqMid + "08"
            Case 1500 : EqToSend(4) = CatFreqMid + "09"
            Case Else : EqToSend(4) = CatFreqMid + "00"
        End Select

        EqToSend(0) = DisplayMidGain.Text

        Select Case Val(EqToSend(0))
            Case 10 : EqToSend(5) = CatGainMid + "+10"
            Case 0 To 9 : EqToSend(5) = CatGainMid + "+0" + EqToSend(0)
            Case -1, -2, -3, -4, -5, -6, -7, -8, -9 : EqToSend(5) = CatGainMid + "-0" + CStr(Math.Abs(Val(EqToSend(0))))
            Case -10, -11, -12, -13, -14, -15, -16, -17, -18, -19, -20 : EqToSend(5) = CatGainMid + EqToSend(0)
            Case Else : EqToSend(5) = CatGainMid + "+00"
        End Select


        If DisplayMidQ.Text = "10" Then
            EqToSend(6) = CatBndwMid + "10" 'W
        Else
            EqToSend(6) = CatBndwMid + "0" + DisplayMidQ.Text 'W
        End If

        EqToSend(0) = ""

        Select Case DisplayHighFreq.Text
            Case 1500 : EqToSend(7) = CatFreqHig + "01"
            Case 1600 : EqToSend(7) = CatFreqHig + "02"
            Case 1700 : EqToSend(7) = CatFreqHig + "03"
            Case 1800 : EqToSend(7) = CatFreqHig + "04"
            Case 1900 : EqToSend(7) = CatFreqHig + "05"
            Case 2000 : EqToSend(7) = CatFreqHig + "06"
            Case 2100 : EqToSend(7) = CatFreqHig + "07"
            Case 2200 : EqToSend(7) = CatFreqHig + "08"
            Case 2300 : EqToSend(7) = CatFreqHig + "09"
            Case 2400 : EqToSend(7) = CatFreqHig + "10"
            Case 2500 : EqToSend(7) = CatFreqHig + "11"
            Case 2600 : EqToSend(7) = CatFreqHig + "12"
            Case 2700 : EqToSend(7) = CatFreqHig + "13"
            Case 2800 : EqToSend(7) = CatFreqHig + "14"
            Case 2900 : EqToSend(7) = CatFreqHig + "15"
            Case 3000 : EqToSend(7) = CatFreqHig + "16"
            Case 3100 : EqToSend(7) = CatFreqHig + "17"
            Case 3200 : EqToSend(7) = CatFreqHig + "18"
            Case Else : EqToSend(7) = CatFreqHig + "00"
        End Select

        EqToSend(0) = DisplayHighGain.Text

        Select Case Val(EqToSend(0))
            Case 10 : EqToSend(8) = CatGainHig + "+10"
            Case 0 To 9 : EqToSend(8) = CatGainHig + "+0" + EqToSend(0)
            Case -1, -2, -3, -4, -5, -6, -7, -8, -9 : EqToSend(8) = CatGainHig + "-0" + CStr(Math.Abs(Val(EqToSend(0))))
            Case -10, -11, -12, -13, -14, -15, -16, -17, -18, -19, -20 : EqToSend(8) = CatGainHig + EqToSend(0)
            Case Else : EqToSend(8) = CatGainHig + "+00" 'W
        End Select

        If DisplayHighQ.Text = "10" Then
            EqToSend(9) = CatBndwHig + "10" 'W
        Else
            EqToSend(9) = CatBndwHig + "0" + DisplayHighQ.Text 'W
        End If

        ' Same nine-command order as SendArrayToRtx.
        For It = 1 To 9
            RS232.WriteLine(EqToSend(It))
            Thread.Sleep(4)
        Next

        'Force 2. esm wide on contour Xeq
        If (CurrentRtx = "FT 950") And (MyPassBand = 5) Then MyPassBand = 0
        ' As in SendArrayToRtx, the FT 950 check above rewrites the stored field before the
        ' passband command is sent.
        RS232.WriteLine(CatPassBnd & MyPassBand)
    End Sub

End Class
